' Splits the amounts in column 1 of L3tod, L2up and L2tod against caps held in column 3 of
' L3up_KEEP. Each result becomes a new row in the matching _KEEP list, and the source amount is
' set to 0. The methods run as one chain: เก็บ3ตัวโต๊ด, then ตัด2ตัวทิ้ง2, then
' เก็บ2ตัวบนที่เหลือ, then either เก็บคู่โต๊ด or straight to sumKeeppp, depending on CheckBox1 of
' Form_ศุ้รวมตั้งค่า. Column 3 of L3up_KEEP is shared running state that each stage lowers, so
' earlier stages use up capacity before later ones. Every stage shows PanelEx1 with a status text
' and a wait cursor, and calls Application.DoEvents so the panel repaints during the loop.
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' For each L3tod row with a positive amount, finds the smallest cap among L3up_KEEP rows whose
    ''' SortString of column 0 equals the number. It then writes an L3tod_KEEP row with the covered
    ''' part in column 1 and the uncovered part in column 2. Light blue means nothing covered, light
    ''' green fully covered and light pink partly covered.
    ''' </summary>
    Public Sub เก็บ3ตัวโต๊ด()
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Visible = True
        PanelEx1.Text = "เก็บ 3 ตัวโต๊ด.."
        Application.DoEvents()
        Dim i, i3up As Integer
        For i = 0 To L3tod.Items.Count - 1
            i3up = -1
            ' Removes the "()" and "(เด่น)" substrings so the number text can be compared with the
            ' other lists.
            Dim N3 As String = L3tod.Items(i).SubItems(0).Text.Replace("()", "").Replace("(เด่น)", "")
            ' Keep is read again from Keep3tod on every row, so changing the text box mid-run is
            ' not a concern. M4 is the cap needed to cover the whole amount; for example, amount
            ' 10 with Keep 500 needs 5000.
            Dim Keep As Decimal = Cdec2(Keep3tod.Text, False)
            Dim Dc As Decimal = Cdec2(L3tod.Items(i).SubItems(1).Text, False)
            Dim M4 As Decimal = Cdec2(L3tod.Items(i).SubItems(1).Text, False) * Keep
            If Cdec2(L3tod.Items(i).SubItems(1).Text, False) > 0 Then
                ' 99999999 is the starting minimum. A matching row whose cap is larger never
                ' equals the running minimum, so it leaves i3up at -1 and is handled as no match.
                Dim min3up As Decimal = 99999999
                Dim j As Integer
                For j = 0 To L3up_KEEP.Items.Count - 1
                    Dim N3Up As String = SortString(L3up_KEEP.Items(j).SubItems(0).Text)
                    If N3Up = N3 Then
                        min3up = Math.Min(min3up, Cdec2(L3up_KEEP.Items(j).SubItems(3).Text, False))
                        ' Checked after the minimum is updated, so i3up ends on the last row
                        ' holding the final minimum, and that row's cap is the one charged below.
                        If Cdec2(L3up_KEEP.Items(j).SubItems(3).Text, False) = min3up Then i3up = j
                    End If
                Next
                ' No matching row, or the smallest matching cap is already 0. The whole amount
                ' goes to column 2 as uncovered.
                If min3up = 0 OrElse i3up < 0 Then
                    L3tod_KEEP.Items.Add(N3)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(0)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(Dc)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(0)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).BackColor = Color.LightBlue
                    ' Setting the source amount to 0 in every branch means a rerun skips this row
                    ' through the positive-amount test.
                    L3tod.Items(i).SubItems(1).Text = 0
                    If i3up >= 0 Then L3up_KEEP.Items(i3up).SubItems(3).Text = 0
                ElseIf min3up >= M4 Then
                    L3tod_KEEP.Items.Add(N3)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(Dc)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(0)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(0)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).BackColor = Color.LightGreen
                    L3tod.Items(i).SubItems(1).Text = 0
                    L3up_KEEP.Items(i3up).SubItems(3).Text = min3up - M4
                    'ชนไม่พอ
                Else
                    ' The cap covers only part of the amount, counted in whole units. For example,
                    ' cap 3200 with Keep 500 covers Floor(6.4) = 6 of amount 10, leaving 4
                    ' uncovered. The cap then drops to 0 even though 200 of it was unused.
                    L3tod_KEEP.Items.Add(N3)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(Math.Floor(min3up / Keep))
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(Dc - Math.Floor(min3up / Keep))
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(0)
                    L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).BackColor = Color.LightPink
                    L3tod.Items(i).SubItems(1).Text = 0
                    L3up_KEEP.Items(i3up).SubItems(3).Text = 0
                End If
            End If
        Next
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        ตัด2ตัวทิ้ง2()
    End Sub
    ''' <summary>
    ''' Runs after เก็บ3ตัวโต๊ด has left some caps at 0. For every L3up_KEEP row with a zero cap,
    ''' any positive L2up amount whose number equals that row's last two characters is moved whole
    ''' into column 2 of L2UP_KEEP, zeroed in L2up and shown in white.
    ''' </summary>
    Public Sub ตัด2ตัวทิ้ง2()
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Visible = True
        PanelEx1.Text = "ตัด 2 ตัวทิ้ง.."
        Application.DoEvents()
        Dim i As Integer
        For i = 0 To L3up_KEEP.Items.Count - 1
            Dim N2 As String
            If Cdec2(L3up_KEEP.Items(i).SubItems(3).Text, False) = 0 Then
                ' Substring(1, 2) takes characters 1 and 2, so "123" gives "23". Column 0 needs at
                ' least three characters here.
                N2 = L3up_KEEP.Items(i).SubItems(0).Text.Substring(1, 2)
                Dim k As Integer
                For k = 0 To L2up.Items.Count - 1
                    ' A second zero-cap row with the same last two characters finds the L2up
                    ' amount already at 0, so no duplicate L2UP_KEEP row is added.
                    If L2up.Items(k).SubItems(0).Text.ToString.Replace("()", "").Replace("(เด่น)", "") = N2 And Cdec2(L2up.Items(k).SubItems(1).Text, False) > 0 Then
                        L2UP_KEEP.Items.Add(N2)
                        L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)
                        L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(Cdec2(L2up.Items(k).SubItems(1).Text, False))
                        L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)
                        L2up.Items(k).SubItems(1).Text = 0
                        L2up.Items(k).ForeColor = Color.White 'ย้อมให้ตัดทิ้ง
                    End If
                Next
            End If
        Next
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        เก็บ2ตัวบนที่เหลือ()
    End Sub
    ''' <summary>
    ''' Applies the same three-way split as เก็บ3ตัวโต๊ด to the L2up amounts still left, using
    ''' Keep2Up as the multiplier. L3up_KEEP rows are matched by their last two characters, without
    ''' SortString, and results go to L2UP_KEEP.
    ''' </summary>
    Public Sub เก็บ2ตัวบนที่เหลือ()
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Visible = True
        PanelEx1.Text = "เก็บเลข2ตัวบน ที่เหลือ..."
        Application.DoEvents()
        Dim i, i2up As Integer
        For i = 0 To L2up.Items.Count - 1
            i2up = -1
            Dim N2 As String = L2up.Items(i).SubItems(0).Text.Replace("()", "").Replace("(เด่น)", "")
            Dim Keep As Decimal = Cdec2(Keep2Up.Text, False)
            Dim Dc As Decimal = Cdec2(L2up.Items(i).SubItems(1).Text, False)
            Dim M4 As Decimal = Cdec2(L2up.Items(i).SubItems(1).Text, False) * Keep 'หาค่าเล่น
            ' Amounts already moved by ตัด2ตัวทิ้ง2 are 0 by now and are skipped.
            If Dc > 0 Then
                Dim min3up As Decimal = 99999999
                Dim j As Integer
                For j = 0 To L3up_KEEP.Items.Count - 1
                    ' Several 3-character rows can share this ending; only the one with the
                    ' smallest cap is charged.
                    Dim N3Up As String = L3up_KEEP.Items(j).SubItems(0).Text.Substring(1, 2)
                    If N3Up = N2 Then
                        min3up = Math.Min(min3up, Cdec2(L3up_KEEP.Items(j).SubItems(3).Text, False))
                        If Cdec2(L3up_KEEP.Items(j).SubItems(3).Text, False) = min3up Then i2up = j
                    End If
                Next
                If min3up = 0 OrElse i2up < 0 Then  'ไม่พอทั้งเก็บ
                    L2UP_KEEP.Items.Add(N2)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(Dc)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).BackColor = Color.LightBlue
                    L2up.Items(i).SubItems(1).Text = 0
                    If i2up >= 0 Then L3up_KEEP.Items(i2up).SubItems(3).Text = 0
                ElseIf min3up >= M4 Then
                    L2UP_KEEP.Items.Add(N2)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(Dc)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).BackColor = Color.LightGreen
                    L2up.Items(i).SubItems(1).Text = 0
                    ' These are the same cap cells that เก็บ3ตัวโต๊ด already lowered, so one
                    ' remaining cap serves both the 3-digit and the 2-digit amounts.
                    L3up_KEEP.Items(i2up).SubItems(3).Text = min3up - M4
                    'ชนไม่พอ
                Else
                    L2UP_KEEP.Items.Add(N2)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(Math.Floor(min3up / Keep))
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(Dc - Math.Floor(min3up / Keep))
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).BackColor = Color.LightPink
                    L2up.Items(i).SubItems(1).Text = 0
                    L3up_KEEP.Items(i2up).SubItems(3).Text = 0
                End If
            End If
        Next
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        ' Both paths end in sumKeeppp; the checkbox only decides whether the L2tod stage runs
        ' first.
        If Form_ศุ้รวมตั้งค่า.CheckBox1.Checked = True Then
            เก็บคู่โต๊ด()
        Else
            sumKeeppp()
        End If
    End Sub
    ''' <summary>
    ''' For each positive L2tod amount, builds every three-character string that holds the pair in
    ''' order with one extra digit before, between or after it. When the two digits differ, it does
    ''' the same for the reversed pair. It then charges the smallest cap found among L3up_KEEP rows
    ''' matching any of these strings, and writes the split to L2TOD_KEEP.
    ''' </summary>
    Public Sub เก็บคู่โต๊ด()
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Visible = True
        PanelEx1.Text = "เก็บ 2-3ตัวโต๊ด.."
        Application.DoEvents()
        Dim i, i2up As Integer
        For i = 0 To L2tod.Items.Count - 1
            i2up = -1
            ' arrList is rebuilt for every row, so candidates from one pair never carry over to
            ' the next.
            Dim arrList As New ArrayList
            Dim N2 As String = L2tod.Items(i).SubItems(0).Text.Replace("()", "").Replace("(เด่น)", "")
            Dim Keep As Decimal = Cdec2(Keep2tod.Text, False)
            Dim Dc As Decimal = Cdec2(L2tod.Items(i).SubItems(1).Text, False)
            Dim M4 As Decimal = Cdec2(L2tod.Items(i).SubItems(1).Text, False) * Keep
            If Dc > 0 Then
                arrList.Clear()
                Dim NX As String = N2
                ' A doubled pair such as "55" reads the same reversed, so only one set of
                ' placements is built.
                If NX(0) = NX(1) Then
                    For j = 0 To 9
                        ' The prefix loop needs no duplicate check because the ten values of j
                        ' give ten different strings.
                        arrList.Add(j & NX)
                    Next
                    For c1 As Integer = 0 To 9
                        Dim AriClick As Boolean = False
                        ' A linear scan keeps arrList free of repeats. For example, with "12" the
                        ' middle digit 1 gives "112", which the prefix loop already added, so it
                        ' is skipped.
                        For cc As Integer = 0 To arrList.Count - 1
                            If arrList(cc) = NX(0) & c1 & NX(1) Then
                                AriClick = True
                            End If
                        Next
                        If AriClick = False Then arrList.Add(NX(0) & c1 & NX(1))
                    Next
                    For e1 = 0 To 9
                        Dim AriClick2 As Boolean = False
                        For j2 = 0 To arrList.Count - 1
                            If arrList(j2) = NX & e1 Then
                                AriClick2 = True
                            End If
                        Next
                        If AriClick2 = False Then arrList.Add(NX & e1)
                    Next
                Else
                    For j = 0 To 9
                        arrList.Add(j & NX)
                    Next
                    For c2 = 0 To 9
                        Dim AriClick As Boolean = False
                        For cc As Integer = 0 To arrList.Count - 1
                            If arrList(cc) = NX(0) & c2 & NX(1) Then
                                AriClick = True
                            End If
                        Next
                        If AriClick = False Then arrList.Add(NX(0) & c2 & NX(1))
                    Next
                    For e2 = 0 To 9
                        Dim AriClick2 As Boolean = False
                        For j2 = 0 To arrList.Count - 1
                            If arrList(j2) = NX & e2 Then
                                AriClick2 = True
                            End If
                        Next
                        If AriClick2 = False Then arrList.Add(NX & e2)
                    Next
                    ' Swaps the two characters, so "12" becomes "21". The three placements are
                    ' then repeated, each checked against everything added so far.
                    NX = NX(1) & NX(0)
                    For j = 0 To 9
                        Dim AriClick3 As Boolean = False
                        For j3 = 0 To arrList.Count - 1
                            If arrList(j3) = j & NX Then
                                AriClick3 = True
                            End If
                        Next
                        If AriClick3 = False Then arrList.Add(j & NX)
                    Next
                    For c3 = 0 To 9
                        Dim AriClick As Boolean = False
                        For cc As Integer = 0 To arrList.Count - 1
                            If arrList(cc) = NX(0) & c3 & NX(1) Then
                                AriClick = True
                            End If
                        Next
                        If AriClick = False Then arrList.Add(NX(0) & c3 & NX(1))
                    Next
                    For e3 = 0 To 9
                        Dim AriClick2 As Boolean = False
                        For j2 = 0 To arrList.Count - 1
                            If arrList(j2) = NX & e3 Then
                                AriClick2 = True
                            End If
                        Next
                        If AriClick2 = False Then arrList.Add(NX & e3)
                    Next
                End If
                Dim min3up As Decimal = 99999999
                Dim j1, jj As Integer
                For j1 = 0 To arrList.Count - 1
                    ' Exit For leaves only this inner loop, so each candidate is charged against
                    ' its first matching L3up_KEEP row, and the outer loop moves on to the next
                    ' candidate.
                    For jj = 0 To L3up_KEEP.Items.Count - 1
                        If SortString(L3up_KEEP.Items(jj).SubItems(0).Text) = arrList(j1) Then
                            min3up = Math.Min(min3up, Cdec2(L3up_KEEP.Items(jj).SubItems(3).Text, False))
                            ' As in the other stages, i2up ends on the last considered row that
                            ' holds the overall minimum.
                            If Cdec2(L3up_KEEP.Items(jj).SubItems(3).Text, False) = min3up Then i2up = jj
                            Exit For
                        End If
                    Next
                Next
                ' This branch sets no BackColor, so these rows keep the list's default colour.
                If min3up = 0 OrElse i2up < 0 Then
                    L2TOD_KEEP.Items.Add(N2)
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(Dc)
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2tod.Items(i).SubItems(1).Text = 0
                    If i2up >= 0 Then L3up_KEEP.Items(i2up).SubItems(3).Text = 0
                ElseIf min3up >= M4 Then
                    L2TOD_KEEP.Items.Add(N2)
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(Dc)
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).BackColor = Color.LightGreen
                    L2tod.Items(i).SubItems(1).Text = 0
                    L3up_KEEP.Items(i2up).SubItems(3).Text = min3up - M4
                    'ชนไม่พอ
                Else
                    L2TOD_KEEP.Items.Add(N2)
                    ' Covered units are whole multiples of Keep. For example, cap 900 with Keep
                    ' 200 against amount 7 (M4 1400) covers Floor(4.5) = 4 and leaves 3 uncovered.
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(Math.Floor(min3up / Keep))
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(Dc - Math.Floor(min3up / Keep))
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).SubItems.Add(0)
                    L2TOD_KEEP.Items(L2TOD_KEEP.Items.Count - 1).BackColor = Color.LightPink
                    L2tod.Items(i).SubItems(1).Text = 0
                    L3up_KEEP.Items(i2up).SubItems(3).Text = 0
                End If
            End If
        Next
        Me.Cursor = Cursors.Default
        ' The chain ends here after all three kinds of amount have been split.
        sumKeeppp()
    End Sub

End Class
