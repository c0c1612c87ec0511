' Totals the amounts shown in eight result lists and flags the large ones, after first adding the
' single-digit rows of the shared data table into the two run lists. LoadRunUp and LoadRunDown
' read LottoModule.data_local, add each qualifying row's rate to the list item whose index equals
' the played digit, and then sort that list. SumALL reads the amounts back from column 1 of every
' list, so its totals include the run rows only if the loaders ran first. SumALL only ever sets
' the highlight colour, so ResetColor, which paints every row LimeGreen, is the only code here
' that clears it. PanelEx1 shows which stage is running.
Partial Public Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds rates into LrunUp in place, adding to whatever amount each item already holds rather
    ''' than replacing it, so running it twice without resetting the list counts each row twice.
    ''' </summary>
    Sub LoadRunUp()
        PanelEx1.Text = "กำลังคำนวณ : โต๊ด บน"
        Dim NumL2 As String
        Dim Call_Status As String
        Dim Rate As Decimal
        Dim R1 As Decimal
        With LottoModule.data_local
            For I = 0 To .Tables("data").Rows.Count - 1
                NumL2 = .Tables("data").Rows.Item(I).Item("played_number")
                Call_Status = ""
                Rate = 0
                R1 = 0
                ' An empty rate cell leaves Rate at 0, so the row adds nothing; any other value is
                ' converted implicitly to Decimal and fails if the text is not a number.
                If .Tables("data").Rows.Item(I).Item("rate").ToString <> "" Then
                    Rate = .Tables("data").Rows.Item(I).Item("rate")

                End If
                ' Only one-character played numbers count, and among those only rows whose
                ' played_1_digit is exactly the text "ไม่เอา"; every other row is skipped by
                ' Continue For.
                If .Tables("data").Rows.Item(I).Item("played_number").ToString.Length = 1 Then
                    If .Tables("data").Rows.Item(I).Item("played_1_digit").ToString <> "ไม่เอา" Then Continue For
                    ' The digit is used as the item index, so item n must hold digit n while the
                    ' loop runs. For example, a row with played_number "7" and rate 50 turns item
                    ' 7's amount "120" into 170.
                    If IsNumeric(NumL2) Then LrunUp.Items(CInt(NumL2)).SubItems(1).Text = CDec(LrunUp.Items(CInt(NumL2)).SubItems(1).Text) + Rate 'อัพเดตยอดวิ่ง
                End If
            Next
            ' Sorting happens once, after every row has been added, so the digit-to-index lookup
            ' above is never made against a reordered list within this pass.
            Sort(LrunUp)
        End With
    End Sub
    ''' <summary>
    ''' Uses the same table, the same filter and the same rate as LoadRunUp and differs only in the
    ''' target list, so each qualifying row's rate goes into both LrunUp and LrunDown.
    ''' </summary>
    Sub LoadRunDown()
        PanelEx1.Text = "กำลังคำนวณ : โต๊ด ล่าง"
        Dim NumL2 As String
        Dim Call_Status As String
        Dim Rate As Decimal
        Dim R1 As Decimal
        With LottoModule.data_local
            For I = 0 To .Tables("data").Rows.Count - 1
                NumL2 = .Tables("data").Rows.Item(I).Item("played_number")
                Call_Status = ""
                Rate = 0
                R1 = 0
                If .Tables("data").Rows.Item(I).Item("rate").ToString <> "" Then
                    Rate = .Tables("data").Rows.Item(I).Item("rate")

                End If
                If .Tables("data").Rows.Item(I).Item("played_number").ToString.Length = 1 Then
                    If .Tables("data").Rows.Item(I).Item("played_1_digit").ToString <> "ไม่เอา" Then Continue For
                    If IsNumeric(NumL2) Then LrunDown.Items(CInt(NumL2)).SubItems(1).Text = CDec(LrunDown.Items(CInt(NumL2)).SubItems(1).Text) + Rate 'อัพเดตยอดวิ่ง
                End If
            Next
            Sort(LrunDown)
        End With

    End Sub
    ''' <summary>
    ''' Runs the same loop over each of the eight lists. Each loop adds up the list's amounts,
    ''' colours the rows that are above that list's Keep box, and leaves the eight subtotals and two
    ''' grand totals in the text boxes.
    ''' </summary>
    Sub SumALL()
        PanelEx1.Text = "กำลังคำนวณ : ยอดรวม"
        Dim ANS As Decimal
        Dim ANS2 As Decimal
        Dim AN3 As Decimal
        Dim AN4 As Decimal
        Dim ANS2tod As Decimal
        Dim AN3tod As Decimal
        Dim ANSRunUp As Decimal
        Dim ANSRunDown As Decimal


        For I = 0 To L2up.Items.Count - 1
            ' Rows with a blank number column are left out of both the total and the highlight
            ' check.
            If L2up.Items(I).SubItems(0).Text <> "" Then
                ' CDec adds each amount with its decimals, as the cell text holds them.
                ANS += CDec(L2up.Items(I).SubItems(1).Text)
                ' The amount is rounded by CInt, which rounds to the nearest whole number and
                ' sends halves to the even one, before the comparison. With Keep2Up set to "100",
                ' an amount of "100.4" becomes 100 and is not flagged, while "100.6" becomes 101
                ' and is flagged.
                If CInt(L2up.Items(I).SubItems(1).Text) > CDec(Keep2Up.Text) Then
                    ' CByte throws an OverflowException if Color2_R, Color2_G or Color2_B is
                    ' outside 0–255, and that stops SumALL before any total is written.
                    L2up.Items(I).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2up.Items(I).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))

                End If
            End If
        Next
        For I = 0 To L2down.Items.Count - 1
            If L2down.Items(I).SubItems(0).Text <> "" Then
                ANS2 += CDec(L2down.Items(I).SubItems(1).Text)
                If CInt(L2down.Items(I).SubItems(1).Text) > CDec(Keep2Down.Text) Then
                    L2down.Items(I).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2down.Items(I).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))

                End If
            End If
        Next
        For I = 0 To L3up.Items.Count - 1
            If L3up.Items(I).SubItems(0).Text <> "" Then
                AN3 += CDec(L3up.Items(I).SubItems(1).Text)
                If CInt(L3up.Items(I).SubItems(1).Text) > CDec(Keep3Up.Text) Then
                    L3up.Items(I).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3up.Items(I).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))

                End If
            End If
        Next
        For I = 0 To L3down.Items.Count - 1
            If L3down.Items(I).SubItems(0).Text <> "" Then
                AN4 += CDec(L3down.Items(I).SubItems(1).Text)
                If CInt(L3down.Items(I).SubItems(1).Text) > CDec(Keep3Down.Text) Then
                    L3down.Items(I).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3down.Items(I).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))

                End If
            End If
        Next
        For I = 0 To L2tod.Items.Count - 1
            If L2tod.Items(I).SubItems(0).Text <> "" Then
                ANS2tod += CDec(L2tod.Items(I).SubItems(1).Text)
                If CInt(L2tod.Items(I).SubItems(1).Text) > CDec(Keep2tod.Text) Then
                    L2tod.Items(I).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2tod.Items(I).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))

                End If
            End If
        Next
        For I = 0 To L3tod.Items.Count - 1
            If L3tod.Items(I).SubItems(0).Text <> "" Then
                AN3tod += CDec(L3tod.Items(I).SubItems(1).Text)
                If CInt(L3tod.Items(I).SubItems(1).Text) > CDec(Keep3tod.Text) Then
                    L3tod.Items(I).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3tod.Items(I).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))

                End If
            End If
        Next
        For I = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(I).SubItems(0).Text <> "" Then
                ANSRunUp += CDec(LrunUp.Items(I).SubItems(1).Text)
                If CInt(LrunUp.Items(I).SubItems(1).Text) > CDec(KeepRunUp.Text) Then
                    LrunUp.Items(I).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunUp.Items(I).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))

                End If
            End If
        Next
        For I = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(I).SubItems(0).Text <> "" Then
                ANSRunDown += CDec(LrunDown.Items(I).SubItems(1).Text)
                If CInt(LrunDown.Items(I).SubItems(1).Text) > CDec(KeepRunDown.Text) Then
                    LrunDown.Items(I).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunDown.Items(I).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))

                End If
            End If
        Next

        ' These eight boxes get the raw Decimal converted to text with no number format, unlike T1
        ' and TRUN below.
        T2Up.Text = ANS
        T2Down.Text = ANS2
        T3Up.Text = AN3
        T3Down.Text = AN4
        T2tod.Text = ANS2tod
        T3tod.Text = AN3tod
        TrunUp.Text = ANSRunUp
        TrunDown.Text = ANSRunDown
        ' T1 leaves out both run totals, which go only into TRUN. For example, subtotals summing
        ' to 1334.5 show as "1,334.50".
        T1.Text = Format(ANS + ANS2 + AN3 + AN4 + ANS2tod + AN3tod, "#,##0.00")
        TRUN.Text = Format(ANSRunUp + ANSRunDown, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Covers every item in all eight lists, including blank rows. Call it before SumALL so that
    ''' rows which have dropped below their Keep value lose an old highlight.
    ''' </summary>
    Sub ResetColor()
        Dim i, II, III As Integer
        For i = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For II = 0 To L2down.Items.Count - 1
            L2down.Items(II).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(II).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For II = 0 To L3down.Items.Count - 1
            L3down.Items(II).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(II).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For II = 0 To L2tod.Items.Count - 1
            L2tod.Items(II).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(II).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For II = 0 To L3tod.Items.Count - 1
            L3tod.Items(II).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(II).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For III = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(III).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(III).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For III = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(III).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(III).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub

End Class
