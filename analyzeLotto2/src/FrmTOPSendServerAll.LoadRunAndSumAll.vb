' Adds single-digit amounts from the lotto_run table of data_local into two list views, LrunUp and
' LrunDown, then trims every amount list by its keep limit and writes the totals. LoadRunUp and
' LoadRunDown only add to what is already shown, so each list must already hold an item at the
' index of every digit found, with a number in its second column. SumALL overwrites those same
' cells with the reduced amounts. It should therefore run after the loads and only once per fill,
' because a second call would subtract each keep limit again.
Imports C1.Win.FlexGrid
Imports analyze_Lotto2.ExportGA
Imports Microsoft.Office.Interop
Imports C1.C1Excel
Imports ADODB
Imports DevComponents.DotNetBar
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmTOPSendServerAll
    Inherits Office2007Form


    ''' <summary>
    ''' Sets the panel caption, then adds each qualifying row's PriceTOP to the LrunUp item whose
    ''' index equals the digit. The list item itself is used as the running total.
    ''' </summary>
    Public Sub LoadRunUp()
        PanelEx1.Text = "บน"
        With data_local
            ' Rows are read in table order, but order does not matter because each row only adds
            ' to one cell.
            For i = 0 To .Tables("lotto_run").Rows.Count - 1
                Dim c As String = .Tables("lotto_run").Rows(i).Item("Number")
                Dim v As String = ""
                Dim uPrice1 As Decimal = Decimal.Zero
                Dim uPrice2 As Decimal = Decimal.Zero
                ' An empty PriceTOP leaves uPrice1 at zero, so that row adds nothing instead of
                ' failing the conversion.
                If .Tables("lotto_run").Rows(i).Item("PriceTOP").ToString() <> "" Then uPrice1 = .Tables("lotto_run").Rows(i).Item("PriceTOP")
                ' Only numbers of exactly one character are used. All longer numbers fall through
                ' and are ignored whatever their type.
                If .Tables("lotto_run").Rows(i).Item("Number").ToString.Length = 1 Then
                    ' Among single-character rows, only those whose type is TOPCUT are counted.
                    If .Tables("lotto_run").Rows(i).Item("type").ToString() <> "TOPCUT" Then
                        Continue For
                    End If
                    If IsNumeric(c) Then
                        ' The digit doubles as the list index. For example, a row with Number "7"
                        ' and PriceTOP 50 raises item 7 from 100 to 150. A digit with no matching
                        ' item throws.
                        LrunUp.Items(CInt(c)).SubItems(1).Text = CDec(LrunUp.Items(CInt(c)).SubItems(1).Text) + uPrice1
                    End If
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Works the same way as LoadRunUp but fills LrunDown. It also reads the PriceTOP column and
    ''' the TOPCUT type.
    ''' </summary>
    Public Sub LoadRunDown()
        PanelEx1.Text = "ล่าง"
        With data_local
            For i = 0 To .Tables("lotto_run").Rows.Count - 1
                Dim c As String = .Tables("lotto_run").Rows(i).Item("Number")
                Dim v As String = ""
                Dim uPrice1 As Decimal = Decimal.Zero
                Dim uPrice2 As Decimal = Decimal.Zero
                ' An empty price leaves the addition at zero.
                If .Tables("lotto_run").Rows(i).Item("PriceTOP").ToString() <> "" Then uPrice1 = .Tables("lotto_run").Rows(i).Item("PriceTOP")
                If .Tables("lotto_run").Rows(i).Item("Number").ToString.Length = 1 Then
                    If .Tables("lotto_run").Rows(i).Item("type").ToString() <> "TOPCUT" Then
                        Continue For
                    End If
                    If IsNumeric(c) Then
                        ' Number "3" with price 20 adds 20 to item 3 of LrunDown.
                        LrunDown.Items(CInt(c)).SubItems(1).Text = CDec(LrunDown.Items(CInt(c)).SubItems(1).Text) + uPrice1
                    End If
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Eight identical passes, one per list, each paired with its own Keep box and its own total
    ''' box. The cells are changed in place, so the lists end up showing only the amount over the
    ''' limit.
    ''' </summary>
    Public Sub SumALL()
        PanelEx1.Text = "สรุปยอด"
        ' One running total per list, each starting at zero so every call recomputes from the
        ' current cells.
        Dim sum_2up As Decimal = Decimal.Zero
        Dim sum_2Down As Decimal = Decimal.Zero
        Dim sum_3up As Decimal = Decimal.Zero
        Dim sum_3Down As Decimal = Decimal.Zero
        Dim sum_2tod As Decimal = Decimal.Zero
        Dim sum_3tod As Decimal = Decimal.Zero
        Dim sum_Runup As Decimal = Decimal.Zero
        Dim sum_RunDown As Decimal = Decimal.Zero
        Dim i As Integer
        ' Items with an empty first column are skipped entirely: they are neither reduced nor
        ' counted.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(0).Text <> "" Then
                ' CInt rounds the amount to a whole number first, so a fractional amount is
                ' compared and reduced rounded. Example: an amount of 1500 with Keep2Up at 1000
                ' becomes 500 and is highlighted. An amount of 800, or exactly 1000, becomes 0.
                ' The Keep box must hold a number or CDec throws.
                If CInt(L2up.Items(i).SubItems(1).Text) > CDec(Keep2Up.Text) Then
                    L2up.Items(i).SubItems(1).Text = CInt(L2up.Items(i).SubItems(1).Text) - CDec(Keep2Up.Text)
                    ' Items over the limit are coloured from Color2_R, Color2_G and Color2_B. Each
                    ' must fit in 0 to 255 or CByte throws. The colour is never reset, so an item
                    ' highlighted earlier stays highlighted.
                    L2up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    ' At or under the limit the amount is zeroed, so it adds nothing to the total.
                    L2up.Items(i).SubItems(1).Text = 0
                End If
                ' The total adds up the cell after the reduction. For example, remaining amounts
                ' of 500 and 0 give sum_2up = 500.
                sum_2up = sum_2up + CDec(L2up.Items(i).SubItems(1).Text)
            End If
        Next
        ' Same trimming for the lower two-digit list against Keep2Down.
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(0).Text <> "" Then
                If CInt(L2down.Items(i).SubItems(1).Text) > CDec(Keep2Down.Text) Then
                    L2down.Items(i).SubItems(1).Text = CInt(L2down.Items(i).SubItems(1).Text) - CDec(Keep2Down.Text)
                    L2down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L2down.Items(i).SubItems(1).Text = 0
                End If
                sum_2Down = sum_2Down + CDec(L2down.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(0).Text <> "" Then
                If CInt(L3up.Items(i).SubItems(1).Text) > CDec(Keep3Up.Text) Then
                    L3up.Items(i).SubItems(1).Text = CInt(L3up.Items(i).SubItems(1).Text) - CDec(Keep3Up.Text)
                    L3up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3up.Items(i).SubItems(1).Text = 0
                End If
                sum_3up = sum_3up + CDec(L3up.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(0).Text <> "" Then
                If CInt(L3down.Items(i).SubItems(1).Text) > CDec(Keep3Down.Text) Then
                    L3down.Items(i).SubItems(1).Text = CInt(L3down.Items(i).SubItems(1).Text) - CDec(Keep3Down.Text)
                    L3down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3down.Items(i).SubItems(1).Text = 0
                End If
                sum_3Down = sum_3Down + CDec(L3down.Items(i).SubItems(1).Text)
            End If
        Next
        ' Same trimming for the two-digit tod list against Keep2tod.
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(0).Text <> "" Then
                If CInt(L2tod.Items(i).SubItems(1).Text) > CDec(Keep2tod.Text) Then
                    L2tod.Items(i).SubItems(1).Text = CInt(L2tod.Items(i).SubItems(1).Text) - CDec(Keep2tod.Text)
                    L2tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L2tod.Items(i).SubItems(1).Text = 0
                End If
                sum_2tod = sum_2tod + CDec(L2tod.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(0).Text <> "" Then
                If CInt(L3tod.Items(i).SubItems(1).Text) > CDec(Keep3tod.Text) Then
                    L3tod.Items(i).SubItems(1).Text = CInt(L3tod.Items(i).SubItems(1).Text) - CDec(Keep3tod.Text)
                    L3tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3tod.Items(i).SubItems(1).Text = 0
                End If
                sum_3tod = sum_3tod + CDec(L3tod.Items(i).SubItems(1).Text)
            End If
        Next
        ' The run lists filled by LoadRunUp and LoadRunDown are trimmed here, so those loads must
        ' finish before this call.
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(0).Text <> "" Then
                If CInt(LrunUp.Items(i).SubItems(1).Text) > CDec(KeepRunUp.Text) Then
                    LrunUp.Items(i).SubItems(1).Text = CInt(LrunUp.Items(i).SubItems(1).Text) - CDec(KeepRunUp.Text)
                    LrunUp.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunUp.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    LrunUp.Items(i).SubItems(1).Text = 0
                End If
                sum_Runup = sum_Runup + CDec(LrunUp.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(0).Text <> "" Then
                If CInt(LrunDown.Items(i).SubItems(1).Text) > CDec(KeepRunDown.Text) Then
                    LrunDown.Items(i).SubItems(1).Text = CInt(LrunDown.Items(i).SubItems(1).Text) - CDec(KeepRunDown.Text)
                    LrunDown.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunDown.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    LrunDown.Items(i).SubItems(1).Text = 0
                End If
                sum_RunDown = sum_RunDown + CDec(LrunDown.Items(i).SubItems(1).Text)
            End If
        Next

        ' Each per-list total is written unformatted, as the plain decimal value.
        T2Up.Text = sum_2up
        T2Down.Text = sum_2Down
        T3Up.Text = sum_3up
        T3Down.Text = sum_3Down
        T2tod.Text = sum_2tod
        T3tod.Text = sum_3tod
        TrunUp.Text = sum_Runup
        TrunDown.Text = sum_RunDown
        ' The six non-run totals are combined and shown with thousands separators and no decimals.
        ' For example, 700000 + 534567 shows as 1,234,567.
        T1.Text = Format(sum_2up + sum_2Down + sum_3up + sum_3Down + sum_2tod + sum_3tod, "#,##0")
        ' Run totals are kept apart from T1. For example, 300 up plus 150 down shows 450.
        TRUN.Text = Format(sum_Runup + sum_RunDown, "#,##0")
    End Sub

End Class
