' Reads one result row through connect and derives keys from its threewin, threewin2, threetodwin
' and pair columns: whole numbers, two-digit pairs and single digits. Each key is used as an item
' position in one of eight bet lists. In every list the items at the key positions are painted
' yellow and every other item is removed, so only the matching rows stay. The stake column of the
' surviving rows is then added up per list, shown in one text box per list, and rolled into two
' grand totals: T1 for the six number lists and TRUN for the two run lists. Positions are item
' indexes, so each list must hold one row per number in ascending order from zero. After a call
' the lists are already filtered, and the same keys would then point at different rows.
Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Returns its own name, "check", which SumALL passes to connect as its only argument.
    ''' </summary>
    Private Function check() As String
        Return NameOf(check)
    End Function

    ''' <summary>
    ''' Row 0 of table 0 must exist, threewin must have at least three characters and threewin2 at
    ''' least two, or the character indexing below throws.
    ''' </summary>
    Sub SumALL()
        Dim ds As DataSet = connect(check())
        Dim result As String
        Dim i, j, k As Integer
        Dim three_up1, three_down1, three_up2, three_down2, three_tod1, three_tod2 As String
        Dim two_Up, two_down, three_up, three_down, three_todUp, three_todDown, runUP2, runDown2 As String
        Dim three_perm1, three_perm2, three_perm3, three_perm4, three_perm5, three_perm6 As String
        Dim runUP3, runBottom1, runBottom2 As String

        ' Takes the last two digits of threewin; for "582" this is "82", which selects item 82 of
        ' L2up.
        result = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2))

        three_up1 = Trim(ds.Tables(0).Rows(0)("threewin"))
        three_up2 = Trim(ds.Tables(0).Rows(0)("threewin2"))
        three_tod1 = Trim(ds.Tables(0).Rows(0)("threetodwin"))
        three_tod2 = Trim(ds.Tables(0).Rows(0)("threetodwin2"))

        ' An empty string marks that pair is not set, and it is tested before the two extra L3down
        ' marks.
        three_down1 = ""
        three_down2 = ""
        If ds.Tables(0).Rows(0)("pair") = True Then
            three_down1 = Trim(ds.Tables(0).Rows(0)("pairwin1"))
            three_down2 = Trim(ds.Tables(0).Rows(0)("pairwin2"))
        End If
        two_Up = Trim(ds.Tables(0).Rows(0)("pairwin1"))
        two_down = Trim(ds.Tables(0).Rows(0)("pairwin2"))

        ' These are the six ordered pairs of distinct positions in threewin; for "582" they are
        ' 58, 52, 82, 25, 28 and 85, all marked in L2tod.
        two_Up = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1))
        two_down = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2))
        three_up = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2))

        three_down = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0))
        three_todUp = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1))
        three_todDown = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0))

        ' These are all six orderings of threewin's digits; "582" gives 582, 528, 852, 825, 258
        ' and 285. Repeated digits produce repeated keys, which mark the same item again and so
        ' leave fewer survivors.
        three_perm1 = Trim(ds.Tables(0).Rows(0)("threewin"))
        three_perm2 = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1))
        three_perm3 = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2))
        three_perm4 = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0))
        three_perm5 = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1))
        three_perm6 = CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(2)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(1)) & CStr(Trim(ds.Tables(0).Rows(0)("threewin"))(0))

        ' Single digits: the three digits of threewin feed LrunUp, and the first two digits of
        ' threewin2 feed LrunDown.
        runUP2 = Trim(ds.Tables(0).Rows(0)("threewin"))(0)
        runDown2 = Trim(ds.Tables(0).Rows(0)("threewin"))(1)
        runUP3 = Trim(ds.Tables(0).Rows(0)("threewin"))(2)
        runBottom1 = Trim(ds.Tables(0).Rows(0)("threewin2"))(0)
        runBottom2 = Trim(ds.Tables(0).Rows(0)("threewin2"))(1)

        i = 0

        ' CInt turns the key into an item index, so "82" and "082" both pick item 82; a key at or
        ' beyond Items.Count throws.
        L2up.Items(CInt(result)).ForeColor = Color.Yellow

        i = 0

        ' j only counts the starting number of items, because the For bound is evaluated once,
        ' while i is the slot being checked. A removal shifts the next item into slot i, so i
        ' moves on only past a kept item. For example, with A, yellow Y and B: A is removed, Y is
        ' kept and i becomes 1, then B is removed, leaving only Y. Any item that was already
        ' yellow before this call also survives.
        For j = 0 To L2up.Items.Count - 1
            If L2up.Items(i).ForeColor <> Color.Yellow Then
                L2up.Items(i).Remove()
            Else
                i = i + 1
            End If
        Next j

        ' The whole threewin value selects one L3up row; "582" keeps item 582.
        L3up.Items(CInt(three_up1)).ForeColor = Color.Yellow

        i = 0
        For j = 0 To L3up.Items.Count - 1
            If L3up.Items(i).ForeColor <> Color.Yellow Then
                L3up.Items(i).Remove()
            Else
                i = i + 1
            End If
        Next j


        ' L2down is keyed by the whole threewin2 value, not by its digits.
        L2down.Items(CInt(three_up2)).ForeColor = Color.Yellow

        i = 0
        For j = 0 To L2down.Items.Count - 1
            If L2down.Items(i).ForeColor <> Color.Yellow Then
                L2down.Items(i).Remove()
            Else
                i = i + 1
            End If
        Next j


        ' Up to four rows survive in L3down: both threetodwin values, plus pairwin1 and pairwin2
        ' when pair is set.
        L3down.Items(CInt(three_tod1)).ForeColor = Color.Yellow
        L3down.Items(CInt(three_tod2)).ForeColor = Color.Yellow

        If three_down1 <> "" Then

            L3down.Items(CInt(three_down1)).ForeColor = Color.Yellow
            L3down.Items(CInt(three_down2)).ForeColor = Color.Yellow
        End If

        i = 0
        For j = 0 To L3down.Items.Count - 1
            If L3down.Items(i).ForeColor <> Color.Yellow Then
                L3down.Items(i).Remove()
            Else
                i = i + 1
            End If
        Next j

        L2tod.Items(CInt(two_Up)).ForeColor = Color.Yellow
        L2tod.Items(CInt(two_down)).ForeColor = Color.Yellow
        L2tod.Items(CInt(three_up)).ForeColor = Color.Yellow
        L2tod.Items(CInt(three_down)).ForeColor = Color.Yellow
        L2tod.Items(CInt(three_todUp)).ForeColor = Color.Yellow
        L2tod.Items(CInt(three_todDown)).ForeColor = Color.Yellow

        i = 0
        For j = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).ForeColor <> Color.Yellow Then
                L2tod.Items(i).Remove()
            Else
                i = i + 1
            End If
        Next j

        L3tod.Items(CInt(three_perm1)).ForeColor = Color.Yellow
        L3tod.Items(CInt(three_perm2)).ForeColor = Color.Yellow
        L3tod.Items(CInt(three_perm3)).ForeColor = Color.Yellow
        L3tod.Items(CInt(three_perm4)).ForeColor = Color.Yellow
        L3tod.Items(CInt(three_perm5)).ForeColor = Color.Yellow
        L3tod.Items(CInt(three_perm6)).ForeColor = Color.Yellow

        i = 0
        For j = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).ForeColor <> Color.Yellow Then
                L3tod.Items(i).Remove()
            Else
                i = i + 1
            End If
        Next j


        ' LrunUp keeps at most three rows, one per digit of threewin.
        LrunUp.Items(CInt(runUP2)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(runDown2)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(runUP3)).ForeColor = Color.Yellow

        i = 0
        For j = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).ForeColor <> Color.Yellow Then
                LrunUp.Items(i).Remove()
            Else
                i = i + 1
            End If
        Next j

        ' LrunDown keeps at most two rows, one per leading digit of threewin2.
        LrunDown.Items(CInt(runBottom1)).ForeColor = Color.Yellow
        LrunDown.Items(CInt(runBottom2)).ForeColor = Color.Yellow

        i = 0
        For j = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).ForeColor <> Color.Yellow Then
                LrunDown.Items(i).Remove()
            Else
                i = i + 1
            End If
        Next j

        ' Shows the second digit of threewin, then the first, separated by " -- ".
        PanelEx1.Text = Str(runDown2) + " -- " + Str(runUP2)

        ' Each total is taken after filtering, so it covers only the yellow rows left in its list.
        ' Decimal keeps the added stakes exact.
        Dim sumTwoUp, sumTwoDown, sumThreeUp, sumThreeDown, sumRunUp, sumRunDown, sumThreeTodUp, sumThreeTodDown As Decimal
        sumTwoUp = 0
        sumTwoDown = 0
        sumThreeUp = 0
        sumThreeDown = 0
        sumThreeTodUp = 0
        sumThreeTodDown = 0
        sumRunUp = 0
        sumRunDown = 0

        For k = 0 To L2up.Items.Count - 1
            ' Column 0 is the bet number and rows with a blank number are skipped. Column 1 is the
            ' stake and must parse as a number, or CDec throws.
            If L2up.Items(k).SubItems(0).Text <> "" Then
                sumTwoUp = CDec(sumTwoUp) + CDec(L2up.Items(k).SubItems(1).Text)
            End If
        Next k

        For k = 0 To L2down.Items.Count - 1
            If L2down.Items(k).SubItems(0).Text <> "" Then
                sumTwoDown = CDec(sumTwoDown) + CDec(L2down.Items(k).SubItems(1).Text)
            End If
        Next k

        For k = 0 To L3up.Items.Count - 1
            If L3up.Items(k).SubItems(0).Text <> "" Then
                sumThreeUp = CDec(sumThreeUp) + CDec(L3up.Items(k).SubItems(1).Text)
            End If
        Next k

        For k = 0 To L3down.Items.Count - 1
            If L3down.Items(k).SubItems(0).Text <> "" Then
                sumThreeDown = CDec(sumThreeDown) + CDec(L3down.Items(k).SubItems(1).Text)
            End If
        Next k

        ' L2tod adds into sumThreeTodUp and L3tod into sumThreeTodDown; these are shown in T2tod
        ' and T3tod.
        For k = 0 To L2tod.Items.Count - 1
            If L2tod.Items(k).SubItems(0).Text <> "" Then
                sumThreeTodUp = CDec(sumThreeTodUp) + CDec(L2tod.Items(k).SubItems(1).Text)
            End If
        Next k

        For k = 0 To L3tod.Items.Count - 1
            If L3tod.Items(k).SubItems(0).Text <> "" Then
                sumThreeTodDown = CDec(sumThreeTodDown) + CDec(L3tod.Items(k).SubItems(1).Text)
            End If
        Next k

        For k = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(k).SubItems(0).Text <> "" Then
                sumRunUp = CDec(sumRunUp) + CDec(LrunUp.Items(k).SubItems(1).Text)
            End If
        Next k

        For k = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(k).SubItems(0).Text <> "" Then
                sumRunDown = CDec(sumRunDown) + CDec(LrunDown.Items(k).SubItems(1).Text)
            End If
        Next k

        ' Assigning the Decimal directly gives plain text without thousands separators, unlike the
        ' two grand totals below.
        T2Up.Text = sumTwoUp
        T2Down.Text = sumTwoDown
        T3Up.Text = sumThreeUp
        T3Down.Text = sumThreeDown
        T2tod.Text = sumThreeTodUp
        T3tod.Text = sumThreeTodDown
        TrunUp.Text = sumRunUp
        TrunDown.Text = sumRunDown

        ' "#,###" groups thousands, so 12500 becomes "12,500" with a comma group separator. A zero
        ' total yields an empty string, because the pattern has no required digit.
        T1.Text = Format((CDec(sumTwoUp) + CDec(sumTwoDown) + CDec(sumThreeUp) + CDec(sumThreeDown) + CDec(sumThreeTodUp) + CDec(sumThreeTodDown)), "#,###")
        ' TRUN totals only the two run lists, which T1 leaves out.
        TRUN.Text = Format((CDec(sumRunUp) + CDec(sumRunDown)), "#,###")

    End Sub

End Class
