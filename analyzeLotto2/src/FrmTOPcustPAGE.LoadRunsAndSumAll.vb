' Totals the amounts bet on each number for the two run lists, then sums and flags every bet list
' on the form. LoadRunUp and LoadRunDown walk the rows of the lotto table in
' LottoModule.data_local. Each keeps rows of one bet type and adds each row's cost into the LrunUp
' or LrunDown row whose index equals the number, then calls Sort on that list. SumALL reads all
' eight list views back, writes their amount totals into the total boxes, and colours any row
' whose amount is above its matching keep-limit box. SumALL only ever sets the highlight colour,
' so ResetColor, which paints every row lime green, must run before it for old highlights to
' clear.
Imports Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds each qualifying row's cost onto the amount already shown in LrunUp. The amount column
    ''' must start as numeric text or CDec throws, and running this twice without clearing the list
    ''' counts every bet twice.
    ''' </summary>
    Sub LoadRunUp()

        PanelEx1.Text = "กำลังคำนวณ-วางล่าง เลขวิ่งบน... "

        Dim strItem, RateNumber, strRateType As String
        Dim KeepCost As Decimal
        Dim SumCost As Decimal

        ' Inside this block, .Tables refers to LottoModule.data_local, which is only read here.
        With LottoModule.data_local
            Dim count As Integer = 0
            For count = 0 To .Tables("lotto").Rows.Count - 1
                strItem = .Tables("lotto").Rows(count).Item("r_val")
                RateNumber = ""
                KeepCost = 0 : SumCost = 0
                ' An empty or DBNull cost (DBNull's ToString is empty) leaves KeepCost at 0, so
                ' such a row adds nothing instead of failing.
                If .Tables("lotto").Rows(count).Item("cost").ToString <> "" Then
                    KeepCost = .Tables("lotto").Rows(count).Item("cost")
                End If
                ' Single-character numbers fall into the empty Then branch and are ignored; only
                ' values of two or more characters go on.
                If (.Tables("lotto").Rows(count).Item("r_val").ToString.Length = 1) Then
                Else
                    ' Only rows whose type_val exactly equals this literal feed LrunUp; every
                    ' other bet type is skipped.
                    If (.Tables("lotto").Rows(count).Item("type_val").ToString <> "2ตัว/บน") Then
                        Continue For
                    End If

                    ' Non-numeric values are dropped without notice. A value "07" becomes index 7,
                    ' so a cost of 20 on it adds 20 to LrunUp row 7; the list must already hold a
                    ' row at that index or Items throws.
                    If IsNumeric(strItem) = True Then
                        LrunUp.Items(CInt(strItem)).SubItems(1).Text = _
                            CDec(LrunUp.Items(CInt(strItem)).SubItems(1).Text) + KeepCost

                    End If
                End If
            Next

            ' Sort is called only after every row has been added, so all index lookups above run
            ' against the list as it stood before sorting.
            Sort(LrunUp)

        End With
    End Sub
    ''' <summary>
    ''' Same pass as LoadRunUp, but it fills LrunDown and takes the bet type from
    ''' LottoModule.vDown2_R instead of a literal.
    ''' </summary>
    Sub LoadRunDown()

        PanelEx1.Text = "กำลังคำนวณ-วางล่าง เลขวิ่งล่าง... "

        Dim strItem, RateNumber, strRateType As String
        Dim KeepCost As Decimal
        Dim SumCost As Decimal

        With LottoModule.data_local
            Dim count As Integer = 0
            For count = 0 To .Tables("lotto").Rows.Count - 1
                strItem = .Tables("lotto").Rows(count).Item("r_val")
                RateNumber = ""
                KeepCost = 0 : SumCost = 0
                If .Tables("lotto").Rows(count).Item("cost").ToString <> "" Then
                    KeepCost = .Tables("lotto").Rows(count).Item("cost")
                End If

                If (.Tables("lotto").Rows(count).Item("r_val").ToString.Length = 1) Then
                Else
                    ' Rows whose type_val is not exactly LottoModule.vDown2_R are skipped.
                    If (.Tables("lotto").Rows(count).Item("type_val").ToString <> LottoModule.vDown2_R) Then
                        Continue For
                    End If

                    ' Same lookup by numeric value as in LoadRunUp: "35" adds its cost to LrunDown
                    ' row 35.
                    If IsNumeric(strItem) = True Then
                        LrunDown.Items(CInt(strItem)).SubItems(1).Text = _
                            CDec(LrunDown.Items(CInt(strItem)).SubItems(1).Text) + KeepCost

                    End If
                End If

            Next

            Sort(LrunDown)

        End With
    End Sub
    ''' <summary>
    ''' Runs one sum-and-flag loop over each of the eight list views, pairing each list with its own
    ''' keep-limit box and total box.
    ''' </summary>
    Sub SumALL()
        PanelEx1.Text = "กำลังสรุปยอดเสี่ยง..."
        Dim RunUp, RunDown, Sum2Up, Sum2Down, Sum3Up, Sum3Down, Sum2Tod, Sum3Tod As Decimal

        RunUp = 0 : RunDown = 0 : Sum2Up = 0 : Sum2Down = 0
        Sum3Up = 0 : Sum3Down = 0

        Sum2Tod = 0 : Sum3Tod = 0

        ' Rows with an empty number column are left out of both the sum and the check. For the
        ' other rows, the amount column must parse as a number or CDec/CInt throws.
        For line As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(line).SubItems(0).Text <> "" Then
                Sum2Up += CDec(L2up.Items(line).SubItems(1).Text)
                ' The amount is rounded by CInt for the comparison but summed unrounded. With
                ' Keep2Up at 100, an amount of 100.4 adds 100.4 to Sum2Up, but CInt gives 100,
                ' which is not above 100, so the row keeps its colour; 101 would be coloured.
                If CInt(L2up.Items(line).SubItems(1).Text) > CDec(Keep2Up.Text) Then
                    ' Both columns get the colour built from LottoModule.Color2_R/G/B; each part
                    ' must fit 0 to 255 or CByte throws.
                    L2up.Items(line).SubItems(0).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
                    L2up.Items(line).SubItems(1).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))

                End If

            End If
        Next

        For line As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(line).SubItems(0).Text <> "" Then
                Sum2Down += CDec(L2down.Items(line).SubItems(1).Text)
                If CInt(L2down.Items(line).SubItems(1).Text) > CDec(Keep2Down.Text) Then
                    L2down.Items(line).SubItems(0).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
                    L2down.Items(line).SubItems(1).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))

                End If

            End If
        Next

        For line As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(line).SubItems(0).Text <> "" Then
                Sum3Up += CDec(L3up.Items(line).SubItems(1).Text)
                If CInt(L3up.Items(line).SubItems(1).Text) > CDec(Keep3Up.Text) Then
                    L3up.Items(line).SubItems(0).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
                    L3up.Items(line).SubItems(1).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))

                End If

            End If
        Next

        For line As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(line).SubItems(0).Text <> "" Then
                Sum3Down += CDec(L3down.Items(line).SubItems(1).Text)
                If CInt(L3down.Items(line).SubItems(1).Text) > CDec(Keep3Down.Text) Then
                    L3down.Items(line).SubItems(0).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
                    L3down.Items(line).SubItems(1).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))

                End If

            End If
        Next

        ' The two tod lists follow the same rule against Keep2tod and Keep3tod.
        For line As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(line).SubItems(0).Text <> "" Then
                Sum2Tod += CDec(L2tod.Items(line).SubItems(1).Text)
                If CInt(L2tod.Items(line).SubItems(1).Text) > CDec(Keep2tod.Text) Then
                    L2tod.Items(line).SubItems(0).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
                    L2tod.Items(line).SubItems(1).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))

                End If

            End If
        Next

        For line As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(line).SubItems(0).Text <> "" Then
                Sum3Tod += CDec(L3tod.Items(line).SubItems(1).Text)
                If CInt(L3tod.Items(line).SubItems(1).Text) > CDec(Keep3tod.Text) Then
                    L3tod.Items(line).SubItems(0).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
                    L3tod.Items(line).SubItems(1).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))

                End If

            End If
        Next

        ' Run rows are summed and flagged here, so LoadRunUp and LoadRunDown must have filled
        ' LrunUp and LrunDown first.
        For line As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(line).SubItems(0).Text <> "" Then
                RunUp += CDec(LrunUp.Items(line).SubItems(1).Text)
                If CInt(LrunUp.Items(line).SubItems(1).Text) > CDec(KeepRunUp.Text) Then
                    LrunUp.Items(line).SubItems(0).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
                    LrunUp.Items(line).SubItems(1).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))

                End If

            End If
        Next

        For line As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(line).SubItems(0).Text <> "" Then
                RunDown += CDec(LrunDown.Items(line).SubItems(1).Text)
                If CInt(LrunDown.Items(line).SubItems(1).Text) > CDec(KeepRunDown.Text) Then
                    LrunDown.Items(line).SubItems(0).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))
                    LrunDown.Items(line).SubItems(1).ForeColor = _
                    Color.FromArgb(CByte(LottoModule.Color2_R), CByte(LottoModule.Color2_G), CByte(LottoModule.Color2_B))

                End If

            End If
        Next

        ' Each Decimal total becomes text by implicit conversion, so fractions show as they are,
        ' unlike in T1 and TRUN below.
        T2Up.Text = Sum2Up
        T2Down.Text = Sum2Down
        T3Up.Text = Sum3Up
        T3Down.Text = Sum3Down

        T2tod.Text = Sum2Tod
        T3tod.Text = Sum3Tod
        TrunUp.Text = RunUp
        TrunDown.Text = RunDown

        ' T1 adds up the six two- and three-digit totals and leaves out the run totals, which go
        ' to TRUN. The "#,###" pattern groups thousands and shows no decimals, so 1234567 shows as
        ' 1,234,567 and a total of 0 shows as an empty box.
        T1.Text = Format(Sum2Up + _
                          Sum2Down + _
                          Sum3Up + _
                          Sum3Down + _
                          Sum2Tod + _
                          Sum3Tod, "#,###")

        ' Same format for the run totals: RunUp 1500 plus RunDown 250 shows as 1,750.
        TRUN.Text = Format(RunUp + RunDown, "#,###")

    End Sub

    ''' <summary>
    ''' Paints both columns of every row in all eight lists lime green, including rows with an empty
    ''' number, which undoes any highlight SumALL set earlier.
    ''' </summary>
    Sub ResetColor()

        For i As Integer = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen

            L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For i As Integer = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For i As Integer = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen

            L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For i As Integer = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen

            L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen

            L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For i As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For i As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next

        For i As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
    End Sub

End Class
