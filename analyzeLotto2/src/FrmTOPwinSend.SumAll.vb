' Filters the form's eight bet list views down to the entries that match one drawn result, then
' totals what those entries pay. SumALL reads the first row of lotto.savepriceradio. From its top
' number and bottom number it derives every winning key for each bet type, colours the list item
' at that numeric index yellow, and deletes every item that is not yellow. It then sums the stake
' column of each filtered list and multiplies each sum by the rate typed into the matching P text
' box. Per-type totals and the two grand totals go to the T, To, T1 and TRUN boxes.
Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Precondition: each list view must still hold its full set in order, so that item N is the
    ''' entry for number N (for example L3up items 0 to 999 and LrunUp items 0 to 9). Keys are
    ''' turned straight into indexes, and this method deletes items, so after a previous call the
    ''' same index points at a different row.
    ''' </summary>
    Public Sub SumALL()
        Dim strX1 As String
        Dim countlist As Integer
        Dim ds1 As DataSet
        ' Only row 0 is used, and an empty table makes Rows(0) throw. D01 must have at least three
        ' characters and D02 at least two, because single characters are picked out by position.
        ds1 = connect("SELECT * FROM lotto.savepriceradio")
        ' strX1 holds the last two digits of the top number, so D01 "123" gives "23".
        strX1 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(1) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(2)

        Dim str2Down, str3Down3, str3Down4, stD03, stS03 As String
        Dim str2Tod1, str2Tod2, str2Tod3, str2Tod4, str2Tod5, str2Tod6 As String
        Dim str3Tod1, str3Tod2, str3Tod3, str3Tod4, str3Tod5, str3Tod6 As String
        Dim strRunUp1, strRunUp2, strRunUp3, strRunDown1, strRunDown2 As String
        Dim str3Up As String = Trim(ds1.Tables(0).Rows(0).Item("D01"))
        str2Down = Trim(ds1.Tables(0).Rows(0).Item("D02"))
        Dim str3Down1 As String = Trim(ds1.Tables(0).Rows(0).Item("D03"))
        Dim str3Down2 As String = Trim(ds1.Tables(0).Rows(0).Item("D04"))
        str3Down3 = ""
        str3Down4 = ""
        ' The two extra bottom three-digit numbers count only when the D05 flag is set. Otherwise
        ' they stay empty and are skipped when L3down is marked.
        If ds1.Tables(0).Rows(0).Item("D05") = True Then
            str3Down3 = Trim(ds1.Tables(0).Rows(0).Item("D05t1"))
            str3Down4 = Trim(ds1.Tables(0).Rows(0).Item("D05t2"))
        End If

        stD03 = Trim(ds1.Tables(0).Rows(0).Item("D05t1"))
        stS03 = Trim(ds1.Tables(0).Rows(0).Item("D05t2"))
        ' Two-digit tod keys are every ordered pair of distinct digit positions in the top number:
        ' "123" gives 12, 13, 23, 31, 32 and 21. Repeated digits give duplicate keys, which just
        ' mark the same item twice.
        str2Tod1 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(0) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(1)
        str2Tod2 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(0) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(2)
        str2Tod3 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(1) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(2)
        str2Tod4 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(2) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(0)
        str2Tod5 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(2) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(1)
        str2Tod6 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(1) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(0)
        ' Three-digit tod keys are the six permutations of the top number: "123" gives 123, 132,
        ' 213, 231, 312 and 321.
        str3Tod1 = Trim(ds1.Tables(0).Rows(0).Item("D01"))
        str3Tod2 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(0) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(2) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(1)
        str3Tod3 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(1) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(0) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(2)
        str3Tod4 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(1) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(2) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(0)
        str3Tod5 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(2) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(0) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(1)
        str3Tod6 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(2) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(1) & Trim(ds1.Tables(0).Rows(0).Item("D01"))(0)

        ' Run keys are single digits: D01 "123" gives 1, 2 and 3 for the top, and D02 "45" gives 4
        ' and 5 for the bottom.
        strRunUp1 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(0)
        strRunUp2 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(1)
        strRunUp3 = Trim(ds1.Tables(0).Rows(0).Item("D01"))(2)
        strRunDown1 = Trim(ds1.Tables(0).Rows(0).Item("D02"))(0)
        strRunDown2 = Trim(ds1.Tables(0).Rows(0).Item("D02"))(1)

        countlist = 0
        ' CInt turns the key text into the item index, so leading zeros drop out: "05" marks item
        ' 5.
        L2up.Items(CInt(strX1)).ForeColor = Color.Yellow

        countlist = 0
        ' The loop bound is fixed on entry, so the loop runs once per original item. Removing an
        ' item shifts the next one into the same index, so countlist moves forward only past kept
        ' items. Every item is therefore checked exactly once, and any item that was already
        ' yellow is kept as well.
        For cn = 0 To L2up.Items.Count - 1
            If L2up.Items(countlist).ForeColor <> Color.Yellow Then
                L2up.Items(countlist).Remove()
            Else
                countlist = countlist + 1
            End If
        Next

        ' The whole top number indexes L3up directly, so "123" marks item 123.
        L3up.Items(CInt(str3Up)).ForeColor = Color.Yellow
        countlist = 0
        For cn = 0 To L3up.Items.Count - 1
            If L3up.Items(countlist).ForeColor <> Color.Yellow Then
                L3up.Items(countlist).Remove()
            Else
                countlist = countlist + 1
            End If
        Next

        L2down.Items(CInt(str2Down)).ForeColor = Color.Yellow
        countlist = 0
        For cn = 0 To L2down.Items.Count - 1
            If L2down.Items(countlist).ForeColor <> Color.Yellow Then
                L2down.Items(countlist).Remove()
            Else
                countlist = countlist + 1
            End If
        Next

        ' Up to four bottom three-digit numbers are marked. If two of them are equal, the same
        ' item is marked again and is still kept only once.
        L3down.Items(CInt(str3Down1)).ForeColor = Color.Yellow
        L3down.Items(CInt(str3Down2)).ForeColor = Color.Yellow
        ' Only str3Down3 is tested because str3Down3 and str3Down4 are filled together under the
        ' D05 flag.
        If str3Down3 <> "" Then
            L3down.Items(CInt(str3Down3)).ForeColor = Color.Yellow
            L3down.Items(CInt(str3Down4)).ForeColor = Color.Yellow
        End If
        countlist = 0
        For cn = 0 To L3down.Items.Count - 1
            If L3down.Items(countlist).ForeColor <> Color.Yellow Then
                L3down.Items(countlist).Remove()
            Else
                countlist = countlist + 1
            End If
        Next

        L2tod.Items(CInt(str2Tod1)).ForeColor = Color.Yellow
        L2tod.Items(CInt(str2Tod2)).ForeColor = Color.Yellow
        L2tod.Items(CInt(str2Tod3)).ForeColor = Color.Yellow
        L2tod.Items(CInt(str2Tod4)).ForeColor = Color.Yellow
        L2tod.Items(CInt(str2Tod5)).ForeColor = Color.Yellow
        L2tod.Items(CInt(str2Tod6)).ForeColor = Color.Yellow
        countlist = 0
        For cn = 0 To L2tod.Items.Count - 1
            If L2tod.Items(countlist).ForeColor <> Color.Yellow Then
                L2tod.Items(countlist).Remove()
            Else
                countlist = countlist + 1
            End If
        Next

        L3tod.Items(CInt(str3Tod1)).ForeColor = Color.Yellow
        L3tod.Items(CInt(str3Tod2)).ForeColor = Color.Yellow
        L3tod.Items(CInt(str3Tod3)).ForeColor = Color.Yellow
        L3tod.Items(CInt(str3Tod4)).ForeColor = Color.Yellow
        L3tod.Items(CInt(str3Tod5)).ForeColor = Color.Yellow
        L3tod.Items(CInt(str3Tod6)).ForeColor = Color.Yellow
        countlist = 0
        For cn = 0 To L3tod.Items.Count - 1
            If L3tod.Items(countlist).ForeColor <> Color.Yellow Then
                L3tod.Items(countlist).Remove()
            Else
                countlist = countlist + 1
            End If
        Next

        LrunUp.Items(CInt(strRunUp1)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(strRunUp2)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(strRunUp3)).ForeColor = Color.Yellow
        countlist = 0
        For cn = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(countlist).ForeColor <> Color.Yellow Then
                LrunUp.Items(countlist).Remove()
            Else
                countlist = countlist + 1
            End If
        Next

        LrunDown.Items(CInt(strRunDown1)).ForeColor = Color.Yellow
        LrunDown.Items(CInt(strRunDown2)).ForeColor = Color.Yellow
        countlist = 0
        For cn = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(countlist).ForeColor <> Color.Yellow Then
                LrunDown.Items(countlist).Remove()
            Else
                countlist = countlist + 1
            End If
        Next

        PanelEx1.Text = "รวมเงิน กลับ/โต๊ด  บน/ล่าง  3 2 ตัR"

        Dim s2Up, s2Down, s3Up, s3Down, s2Tod, s3Tod, sRunUp, sRunDown As Decimal
        s2Up = 0
        s2Down = 0
        s3Up = 0
        s3Down = 0
        s2Tod = 0
        s3Tod = 0
        sRunUp = 0
        sRunDown = 0
        ' Rows with an empty first column are skipped. The stake is read from the second column,
        ' which must be numeric text. CDec keeps any fraction.
        For i1 = 0 To L2up.Items.Count - 1
            If L2up.Items(i1).SubItems(0).Text <> "" Then
                s2Up = s2Up + CDec(L2up.Items(i1).SubItems(1).Text)
            End If
        Next

        For i2 = 0 To L2down.Items.Count - 1
            If L2down.Items(i2).SubItems(0).Text <> "" Then
                s2Down = s2Down + CDec(L2down.Items(i2).SubItems(1).Text)
            End If
        Next

        For i3 = 0 To L3up.Items.Count - 1
            If L3up.Items(i3).SubItems(0).Text <> "" Then
                s3Up = s3Up + CDec(L3up.Items(i3).SubItems(1).Text)
            End If
        Next

        For i4 = 0 To L3down.Items.Count - 1
            If L3down.Items(i4).SubItems(0).Text <> "" Then
                s3Down = s3Down + CDec(L3down.Items(i4).SubItems(1).Text)
            End If
        Next

        For i5 = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i5).SubItems(0).Text <> "" Then
                s2Tod = s2Tod + CDec(L2tod.Items(i5).SubItems(1).Text)
            End If
        Next

        For i6 = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i6).SubItems(0).Text <> "" Then
                s3Tod = s3Tod + CDec(L3tod.Items(i6).SubItems(1).Text)
            End If
        Next

        For i7 = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i7).SubItems(0).Text <> "" Then
                sRunUp = sRunUp + CDec(LrunUp.Items(i7).SubItems(1).Text)
            End If
        Next

        For i8 = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i8).SubItems(0).Text <> "" Then
                sRunDown = sRunDown + CDec(LrunDown.Items(i8).SubItems(1).Text)
            End If
        Next
        ' The sums reach the text boxes through implicit Decimal-to-String conversion, so they
        ' appear without fixed formatting.
        T2Up.Text = s2Up
        T2Down.Text = s2Down
        T3Up.Text = s3Up
        T3Down.Text = s3Down
        T2tod.Text = s2Tod
        T3tod.Text = s3Tod
        TrunUp.Text = sRunUp
        TrunDown.Text = sRunDown

        ' Each payout is the stake sum times the rate in the matching P box: 150 staked at rate 90
        ' gives 13500. A blank or non-numeric rate makes CDec throw.
        To2Up.Text = s2Up * CDec(P2Up.Text)
        To2Down.Text = s2Down * CDec(P2Down.Text)
        To3Up.Text = s3Up * CDec(P3Up.Text)
        To3Down.Text = s3Down * CDec(P3Down.Text)
        To2tod.Text = s2Tod * CDec(P2tod.Text)
        To3tod.Text = s3Tod * CDec(P3tod.Text)
        TorunUp.Text = sRunUp * CDec(PrunUp.Text)
        TorunDown.Text = sRunDown * CDec(PrunDown.Text)

        ' T1 adds up the six two-digit and three-digit payouts, and TRUN adds up the two run
        ' payouts, both read back from the To boxes' text. The format pads to five integer digits,
        ' adds a group separator and ends with a space, so 1234.5 becomes "01,234.50 ".
        T1.Text = Format((CDec(To2Up.Text) + CDec(To2Down.Text) + CDec(To3Up.Text) + CDec(To3Down.Text) + CDec(To2tod.Text) + CDec(To3tod.Text)), "00,000.00 ")
        TRUN.Text = Format((CDec(TorunUp.Text) + CDec(TorunDown.Text)), "00,000.00 ")

    End Sub

End Class
