' Builds a profit-and-loss summary on the form from its text boxes, its eight number lists and one
' result row read through LottoModule.connect. Each purchase amount is first reduced by its
' percentage. The result row's digits then pick which list items to keep, and every other item is
' removed. The amounts on the kept items are summed and multiplied by each list's rate. Each rate
' result is set against the reduced purchase, giving a green or red balance per category and an
' overall signed total, which is then adjusted by the export box.
Imports System.Data
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Drawing.Color
Imports System.Math
Imports DevComponents.DotNetBar
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Holds its own name as text and is the only argument handed to LottoModule.connect when
    ''' SumALL fetches the result row.
    ''' </summary>
    Private ReadOnly Sql_check As String = NameOf(Sql_check)

    ''' <summary>
    ''' Runs in a fixed order: the DISPER boxes must be filled before the per-category balances at
    ''' the end read them, and the lists must be filtered before they are summed. Every Buy, PER and
    ''' P box must hold numeric text, or CDec throws. The filtering removes list items, so the
    ''' lists' contents are changed by each call.
    ''' </summary>
    Sub SumALL()
        ' Reduced amount = Buy - Convert.ToInt32(Buy * percent / 100), with the "%" stripped
        ' first. Buy 1000 and "25%" give 1000 - 250 = 750. Convert.ToInt32 rounds halves to even,
        ' so Buy 125 at 10% gives 12.5 -> 12 and a result of 113.
        DISPER2Up.Text = CDec(Buy2Up.Text) - Convert.ToInt32((CDec(Buy2Up.Text) * (CDec(PER2Up.Text.Replace("%", ""))) / 100))

        DISPER2Down.Text = CDec(Buy2Down.Text) - Convert.ToInt32((CDec(Buy2Down.Text) * (CDec(PER2Down.Text.Replace("%", ""))) / 100))
        DISPER3Up.Text = CDec(Buy3Up.Text) - Convert.ToInt32((CDec(Buy3Up.Text) * (CDec(PER3Up.Text.Replace("%", ""))) / 100))
        DISPER3Down.Text = CDec(Buy3Down.Text) - Convert.ToInt32((CDec(Buy3Down.Text) * (CDec(PER3Down.Text.Replace("%", ""))) / 100))
        DISPER2tod.Text = CDec(Buy2tod.Text) - Convert.ToInt32((CDec(Buy2tod.Text) * (CDec(PER2tod.Text.Replace("%", ""))) / 100))
        DISPER3tod.Text = CDec(Buy3tod.Text) - Convert.ToInt32((CDec(Buy3tod.Text) * (CDec(PER3tod.Text.Replace("%", ""))) / 100))

        DISPERrunUp.Text = CDec(BuyrunUp.Text) - Convert.ToInt32((CDec(BuyrunUp.Text) * (CDec(PERrunUp.Text.Replace("%", ""))) / 100))
        DISPERrunDown.Text = CDec(BuyrunDown.Text) - Convert.ToInt32((CDec(BuyrunDown.Text) * (CDec(PERrunDown.Text.Replace("%", ""))) / 100))
        'เช็คการ1ขึ้น-เบิ้ล========================================
        Dim dt As DataSet = LottoModule.connect(Sql_check)
        ' Only row 0 of table 0 is read, so the DataSet must hold at least one row. The x3up value
        ' must trim to at least three characters and x2downTOP to at least two, or Chars throws.
        Dim numtemp As Integer
        Dim x2upTOPtemp, x2downTOPtemp, x3upTOPtemp As String
        ' Takes the last two characters of x3up, so "123" gives "23".
        x2upTOPtemp = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2)
        x3upTOPtemp = Trim(dt.Tables(0).Rows(0).Item("x3up"))
        x2downTOPtemp = Trim(dt.Tables(0).Rows(0).Item("x2downTOP"))
        Dim r3d1, r3d2 As String
        r3d1 = Trim(dt.Tables(0).Rows(0).Item("x3down_doble"))
        r3d2 = Trim(dt.Tables(0).Rows(0).Item("x3down_S2"))
        Dim mun1Doub As String = ""
        Dim mun2Doub As String = ""
        Dim munDoub01, munDoub02 As String
        Dim x2tod1, x2tod2, x2tod3, x2tod4, x2tod5, x2tod6, x3tod1, x3tod2, x3tod3, x3tod4, x3tod5, x3tod6, x3runUp1, x3runUp2, x3runUp3, x3runDown1, x3runDown2 As String
        ' The two double values feed mun1Doub and mun2Doub only when the x3down_chkdoub flag is
        ' True. Otherwise both stay empty, and the check before the L3down marking skips them.
        If dt.Tables(0).Rows(0).Item("x3down_chkdoub") = True Then
            mun1Doub = Trim(dt.Tables(0).Rows(0).Item("x3down_doub1"))
            mun2Doub = Trim(dt.Tables(0).Rows(0).Item("x3down_doub2"))
        End If
        munDoub01 = Trim(dt.Tables(0).Rows(0).Item("x3down_doub1"))
        munDoub02 = Trim(dt.Tables(0).Rows(0).Item("x3down_doub2"))
        ' Builds the six ordered two-digit pairs from x3up's digits. For "123" they are 12, 13,
        ' 23, 31, 32 and 21. Repeated digits yield duplicate pairs, which only mark the same item
        ' twice.
        x2tod1 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1)
        x2tod2 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2)
        x2tod3 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2)
        x2tod4 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0)
        x2tod5 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1)
        x2tod6 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0)
        x3tod1 = Trim(dt.Tables(0).Rows(0).Item("x3up"))
        ' Together with x3tod1, these cover all six orderings of x3up. For "123" they are 123,
        ' 132, 213, 231, 312 and 321.
        x3tod2 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1)
        x3tod3 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2)
        x3tod4 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0)
        x3tod5 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1)
        x3tod6 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1) & Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0)
        ' Each single digit of x3up, and below each of the first two of x2downTOP, is kept
        ' separately for the run lists.
        x3runUp1 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(0)
        x3runUp2 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(1)
        x3runUp3 = Trim(dt.Tables(0).Rows(0).Item("x3up")).Chars(2)
        x3runDown1 = Trim(dt.Tables(0).Rows(0).Item("x2downTOP")).Chars(0)
        x3runDown2 = Trim(dt.Tables(0).Rows(0).Item("x2downTOP")).Chars(1)
        '========================================
        'ลบตัว1forecolor=0======================
        numtemp = 0
        ' CInt turns the digit string into a list index, so the code needs item n to sit at index
        ' n. For example, "23" must select the item for 23. Only items coloured Yellow survive the
        ' loop below.
        L2up.Items(CInt(x2upTOPtemp)).ForeColor = Yellow
        numtemp = 0
        ' Count is read once when the loop starts, so the loop runs once per original item.
        ' numtemp advances only when an item is kept, because Remove shifts later items down into
        ' the same index. With [A yellow, B, C yellow], the steps are: keep A (numtemp 1), remove
        ' B so C moves to index 1, then keep C.
        For j = 0 To L2up.Items.Count - 1
            If L2up.Items(numtemp).ForeColor <> Yellow Then
                L2up.Items(numtemp).Remove()
            Else : numtemp = numtemp + 1
            End If
        Next
        'L3up=================================
        L3up.Items(CInt(x3upTOPtemp)).ForeColor = Yellow
        ' Same keep-only-Yellow pass as for L2up, applied to L3up.
        numtemp = 0
        For j = 0 To L3up.Items.Count - 1
            If L3up.Items(numtemp).ForeColor <> Yellow Then
                L3up.Items(numtemp).Remove()
            Else : numtemp = numtemp + 1
            End If
        Next
        'L2down===============================
        L2down.Items(CInt(x2downTOPtemp)).ForeColor = Yellow
        ' Same filtering pass for L2down.
        numtemp = 0
        For j = 0 To L2down.Items.Count - 1
            If L2down.Items(numtemp).ForeColor <> Yellow Then
                L2down.Items(numtemp).Remove()
            Else : numtemp = numtemp + 1
            End If
        Next
        'L3down================================
        L3down.Items(CInt(r3d1)).ForeColor = Yellow
        ' L3down keeps the two items from x3down_doble and x3down_S2. It keeps the two double
        ' items as well only when the flag filled mun1Doub.
        L3down.Items(CInt(r3d2)).ForeColor = Yellow
        If mun1Doub <> "" Then
            L3down.Items(CInt(mun1Doub)).ForeColor = Yellow
            L3down.Items(CInt(mun2Doub)).ForeColor = Yellow
        End If
        ' Same filtering pass for L3down, after all its marks are set.
        numtemp = 0
        For j = 0 To L3down.Items.Count - 1
            If L3down.Items(numtemp).ForeColor <> Yellow Then
                L3down.Items(numtemp).Remove()
            Else : numtemp = numtemp + 1
            End If
        Next
        'L2tod=================================
        L2tod.Items(CInt(x2tod1)).ForeColor = Yellow
        ' All six pair orderings are marked, so any item matching one of them stays in L2tod.
        L2tod.Items(CInt(x2tod2)).ForeColor = Yellow
        L2tod.Items(CInt(x2tod3)).ForeColor = Yellow
        L2tod.Items(CInt(x2tod4)).ForeColor = Yellow
        L2tod.Items(CInt(x2tod5)).ForeColor = Yellow
        L2tod.Items(CInt(x2tod6)).ForeColor = Yellow
        ' Same filtering pass for L2tod.
        numtemp = 0
        For j = 0 To L2tod.Items.Count - 1
            If L2tod.Items(numtemp).ForeColor <> Yellow Then
                L2tod.Items(numtemp).Remove()
            Else : numtemp = numtemp + 1
            End If
        Next
        'L3tod=================================
        L3tod.Items(CInt(x3tod1)).ForeColor = Yellow
        ' All six three-digit orderings are marked in L3tod.
        L3tod.Items(CInt(x3tod2)).ForeColor = Yellow
        L3tod.Items(CInt(x3tod3)).ForeColor = Yellow
        L3tod.Items(CInt(x3tod4)).ForeColor = Yellow
        L3tod.Items(CInt(x3tod5)).ForeColor = Yellow
        L3tod.Items(CInt(x3tod6)).ForeColor = Yellow
        ' Same filtering pass for L3tod.
        numtemp = 0
        For j = 0 To L3tod.Items.Count - 1
            If L3tod.Items(numtemp).ForeColor <> Yellow Then
                L3tod.Items(numtemp).Remove()
            Else : numtemp = numtemp + 1
            End If
        Next
        'LRunUp=====================================
        LrunUp.Items(CInt(x3runUp1)).ForeColor = Yellow
        ' Each of the three x3up digits indexes LrunUp, which is expected to hold the digits 0 to
        ' 9 at their own positions.
        LrunUp.Items(CInt(x3runUp2)).ForeColor = Yellow
        LrunUp.Items(CInt(x3runUp3)).ForeColor = Yellow
        ' Same filtering pass for LrunUp.
        numtemp = 0
        For j = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(numtemp).ForeColor <> Yellow Then
                LrunUp.Items(numtemp).Remove()
            Else : numtemp = numtemp + 1
            End If
        Next
        'LRunDown=====================================
        LrunDown.Items(CInt(x3runDown1)).ForeColor = Yellow
        ' Each of the two x2downTOP digits indexes LrunDown.
        LrunDown.Items(CInt(x3runDown2)).ForeColor = Yellow
        ' Same filtering pass for LrunDown.
        numtemp = 0
        For j = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(numtemp).ForeColor <> Yellow Then
                LrunDown.Items(numtemp).Remove()
            Else : numtemp = numtemp + 1
            End If
        Next

        PanelEx1.Text = "สรุปก855"
        ' One running total per list. After filtering, each total covers only the kept items.
        Dim cTOT2u As Decimal = 0
        Dim cTOT2d As Decimal = 0
        Dim cTOT3u As Decimal = 0
        Dim cTOT3d As Decimal = 0
        Dim cTOT2td As Decimal = 0
        Dim cTOT3td As Decimal = 0
        Dim cTOTrunU As Decimal = 0
        Dim cTOTrunD As Decimal = 0

        ' Adds the amount in SubItems(1) for each row whose first column text is not empty. A
        ' non-numeric amount makes CDec throw.
        For rowiup As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(rowiup).SubItems(0).Text <> "" Then
                cTOT2u += CDec(L2up.Items(rowiup).SubItems(1).Text)
            End If
        Next
        For rowidown As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(rowidown).SubItems(0).Text <> "" Then
                cTOT2d += CDec(L2down.Items(rowidown).SubItems(1).Text)
            End If
        Next

        For rowi3up As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(rowi3up).SubItems(0).Text <> "" Then
                cTOT3u += CDec(L3up.Items(rowi3up).SubItems(1).Text)
            End If
        Next
        For rowi3down As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(rowi3down).SubItems(0).Text <> "" Then
                cTOT3d += CDec(L3down.Items(rowi3down).SubItems(1).Text)
            End If
        Next
        For rowi2tod As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(rowi2tod).SubItems(0).Text <> "" Then
                cTOT2td += CDec(L2tod.Items(rowi2tod).SubItems(1).Text)
            End If
        Next
        For rowi3tod As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(rowi3tod).SubItems(0).Text <> "" Then
                cTOT3td += CDec(L3tod.Items(rowi3tod).SubItems(1).Text)
            End If
        Next
        For rowirunU As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(rowirunU).SubItems(0).Text <> "" Then
                cTOTrunU += CDec(LrunUp.Items(rowirunU).SubItems(1).Text)
            End If
        Next
        For rowirunD As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(rowirunD).SubItems(0).Text <> "" Then
                cTOTrunD += CDec(LrunDown.Items(rowirunD).SubItems(1).Text)
            End If
        Next
        ' The raw totals are shown before any rate is applied.
        T2Up.Text = cTOT2u
        T2Down.Text = cTOT2d
        T3Up.Text = cTOT3u
        T3Down.Text = cTOT3d
        T2tod.Text = cTOT2td
        T3tod.Text = cTOT3td
        TrunUp.Text = cTOTrunU
        TrunDown.Text = cTOTrunD
        '=======================================
        To2Up.Text = cTOT2u * CDec(P2Up.Text)
        To2Down.Text = cTOT2d * CDec(P2Down.Text)
        To3Up.Text = cTOT3u * CDec(P3Up.Text)
        To3Down.Text = cTOT3d * CDec(P3Down.Text)
        To2tod.Text = cTOT2td * CDec(P2tod.Text)
        To3tod.Text = cTOT3td * CDec(P3tod.Text)
        TorunUp.Text = cTOTrunU * CDec(PrunUp.Text)
        TorunDown.Text = cTOTrunD * CDec(PrunDown.Text)
        '=========================================
        Dim totaltoUp As Decimal
        ' Signed running sum of the eight category balances. Gains add to it and losses subtract
        ' from it.
        totaltoUp = 0

        'TTOTAL2up
        If CInt(DISPER2Up.Text) - CInt(To2Up.Text) >= 0 Then
            ' Balance = reduced purchase - rate result. A non-negative balance is shown as-is in
            ' green and added. A negative one is shown as its absolute value in red and
            ' subtracted. For example, 750 - 3500 shows 2750 in red and lowers totaltoUp by 2750.
            ' CInt rounds any fractional text halves to even.
            TTOTAL2Up.Text = CInt(DISPER2Up.Text) - CInt(To2Up.Text)
            TTOTAL2Up.BackColor = Green : totaltoUp += CInt(TTOTAL2Up.Text)
        Else : TTOTAL2Up.Text = Math.Abs(CInt(DISPER2Up.Text) - CInt(To2Up.Text)) : TTOTAL2Up.BackColor = Red : totaltoUp -= CInt(TTOTAL2Up.Text)
        End If

        'TTOTAL2DOWN
        If CInt(DISPER2Down.Text) - CInt(To2Down.Text) >= 0 Then
            ' Same balance rule for the 2-down category.
            TTOTAL2Down.Text = CInt(DISPER2Down.Text) - CInt(To2Down.Text)
            TTOTAL2Down.BackColor = Green : totaltoUp += CInt(TTOTAL2Down.Text)
        Else : TTOTAL2Down.Text = Math.Abs(CInt(DISPER2Down.Text) - CInt(To2Down.Text)) : TTOTAL2Down.BackColor = Red : totaltoUp -= CInt(TTOTAL2Down.Text)
        End If

        'TTOTAL3up
        If CInt(DISPER3Up.Text) - CInt(To3Up.Text) >= 0 Then
            ' Same balance rule for the 3-up category.
            TTOTAL3Up.Text = CInt(DISPER3Up.Text) - CInt(To3Up.Text)
            TTOTAL3Up.BackColor = Green : totaltoUp += CInt(TTOTAL3Up.Text)
        Else : TTOTAL3Up.Text = Math.Abs(CInt(DISPER3Up.Text) - CInt(To3Up.Text)) : TTOTAL3Up.BackColor = Red : totaltoUp -= CInt(TTOTAL3Up.Text)
        End If

        'TTOTAL3DOWN
        If CInt(DISPER3Down.Text) - CInt(To3Down.Text) >= 0 Then
            ' Same balance rule for the 3-down category.
            TTOTAL3Down.Text = CInt(DISPER3Down.Text) - CInt(To3Down.Text)
            TTOTAL3Down.BackColor = Green : totaltoUp += CInt(TTOTAL3Down.Text)
        Else : TTOTAL3Down.Text = Math.Abs(CInt(DISPER3Down.Text) - CInt(To3Down.Text)) : TTOTAL3Down.BackColor = Red : totaltoUp -= CInt(TTOTAL3Down.Text)
        End If

        'TTOTAL2tod
        If CInt(DISPER2tod.Text) - CInt(To2tod.Text) >= 0 Then
            ' Same balance rule for the 2-tod category.
            TTOTAL2tod.Text = CInt(DISPER2tod.Text) - CInt(To2tod.Text)
            TTOTAL2tod.BackColor = Green : totaltoUp += CInt(TTOTAL2tod.Text)
        Else : TTOTAL2tod.Text = Math.Abs(CInt(DISPER2tod.Text) - CInt(To2tod.Text)) : TTOTAL2tod.BackColor = Red : totaltoUp -= CInt(TTOTAL2tod.Text)
        End If

        'TTOTAL3tod
        If CInt(DISPER3tod.Text) - CInt(To3tod.Text) >= 0 Then
            ' Same balance rule for the 3-tod category.
            TTOTAL3tod.Text = CInt(DISPER3tod.Text) - CInt(To3tod.Text)
            TTOTAL3tod.BackColor = Green : totaltoUp += CInt(TTOTAL3tod.Text)
        Else : TTOTAL3tod.Text = Math.Abs(CInt(DISPER3tod.Text) - CInt(To3tod.Text)) : TTOTAL3tod.BackColor = Red : totaltoUp -= CInt(TTOTAL3tod.Text)
        End If

        'TTOTALrunUp
        If CInt(DISPERrunUp.Text) - CInt(TorunUp.Text) >= 0 Then
            ' Same balance rule for the run-up category.
            TTOTALrunUp.Text = CInt(DISPERrunUp.Text) - CInt(TorunUp.Text)
            TTOTALrunUp.BackColor = Green : totaltoUp += CInt(TTOTALrunUp.Text)
        Else : TTOTALrunUp.Text = Math.Abs(CInt(DISPERrunUp.Text) - CInt(TorunUp.Text)) : TTOTALrunUp.BackColor = Red : totaltoUp -= CInt(TTOTALrunUp.Text)
        End If
        'TTOTALrunDown
        If CInt(DISPERrunDown.Text) - CInt(TorunDown.Text) >= 0 Then
            ' Same balance rule for the run-down category.
            TTOTALrunDown.Text = CInt(DISPERrunDown.Text) - CInt(TorunDown.Text)
            TTOTALrunDown.BackColor = Green : totaltoUp += CInt(TTOTALrunDown.Text)
        Else : TTOTALrunDown.Text = Math.Abs(CInt(DISPERrunDown.Text) - CInt(TorunDown.Text)) : TTOTALrunDown.BackColor = Red : totaltoUp -= CInt(TTOTALrunDown.Text)
        End If

        ' "####0" prints at least one digit and no decimals, and a negative total keeps its minus
        ' sign. TALL shows the sum before the export adjustment below.
        TALL.Text = Format(totaltoUp, "####0")
        If totaltoUp >= 0 Then
            TALL.BackColor = Green : TALL.ForeColor = White
        Else
            TALL.BackColor = Red : TALL.ForeColor = White
        End If

        ' Only the exact text "over" adds the value of T_ส่งออกคงเหลือ. Any other text, including
        ' an empty box, subtracts it, and that box must hold a number.
        If T_สถานะ.Text = "over" Then
            totaltoUp += CDec(T_ส่งออกคงเหลือ.Text)
        Else : totaltoUp -= CDec(T_ส่งออกคงเหลือ.Text)
        End If

        ' LabelN2 always shows the absolute value. The sign is carried only by LabelN1's text and
        ' the green or red colouring of LabelN1, LabelN2 and LabelN3.
        If totaltoUp >= 0 Then
            LabelN1.Text = "ยอดเสีย" : LabelN1.BackColor = Green : LabelN3.ForeColor = Green

            LabelN2.Text = Format(totaltoUp, "####0") : LabelN2.ForeColor = Green

        Else
            LabelN1.Text = "ยอดได้" : LabelN1.BackColor = Red : LabelN3.ForeColor = Red
            LabelN2.Text = Format(Math.Abs(totaltoUp), "####0") : LabelN2.ForeColor = Red

        End If

        ' Grand totals of all rate results and all reduced purchases. Each box is converted with
        ' CInt before adding.
        Total_WIN.Text = CInt(To2Up.Text) + CInt(To2Down.Text) + CInt(To3Up.Text) + CInt(To3Down.Text) + CInt(To2tod.Text) + CInt(To3tod.Text) + CInt(TorunUp.Text) + CInt(TorunDown.Text)
        Total_Buy.Text = CInt(DISPER2Up.Text) + CInt(DISPER2Down.Text) + CInt(DISPER3Up.Text) + CInt(DISPER3Down.Text) + CInt(DISPER2tod.Text) + CInt(DISPER3tod.Text) + CInt(DISPERrunUp.Text) + CInt(DISPERrunDown.Text)


        ' Forces an immediate repaint so every updated box shows at once.
        Me.Refresh()
    End Sub


End Class
