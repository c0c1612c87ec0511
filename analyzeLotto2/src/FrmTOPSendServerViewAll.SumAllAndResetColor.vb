' Clips and totals amounts across eight list views. SumALL pairs each list with its own keep box
' and, in every row whose first column is filled, replaces the second-column amount by the part
' above that keep, or by 0. It highlights the rows that exceeded the keep and fills per-list and
' grand total boxes from the rewritten amounts. ResetColor repaints every row of the same lists in
' lime green. Because SumALL overwrites the amounts in place, a second call subtracts the keep
' again from already-reduced values, and ResetColor changes only colors, not amounts.
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rows whose amount does not exceed the keep are never recolored here, so they retain whatever
    ''' color they had before. CInt and CDec throw on non-numeric text, so an empty keep box or a
    ''' blank amount in a filled row stops the method partway, leaving earlier lists already
    ''' rewritten.
    ''' </summary>
    Public Sub SumALL()
        '-----------------------------
        PanelEx1.Text = GetMess(375060)
        ' One Decimal accumulator per list, so fractional excesses add without rounding.
        Dim v_sum2Up As Decimal = 0
        Dim v_sum2Down As Decimal = 0
        Dim v_sum2ToD As Decimal = 0
        Dim v_sum3Up As Decimal = 0
        Dim v_sum3Down As Decimal = 0
        Dim v_sum3ToD As Decimal = 0
        Dim v_sumTrunUp As Decimal = 0
        Dim v_sumTrunDown As Decimal = 0
        '------------------------
        For J As Integer = 0 To L2up.Items.Count - 1
            ' A row with an empty first column is skipped completely: its amount is not clipped,
            ' recolored or counted.
            If L2up.Items(J).SubItems(0).Text <> "" Then
                ' CInt rounds a fractional amount to a whole number before the comparison, and the
                ' test is strict, so an amount of 100 with a keep of 100 takes the Else branch and
                ' becomes 0.
                If CInt(L2up.Items(J).SubItems(1).Text) > CDec(Keep2Up.Text) Then
                    ' Example: an amount of 150 with a keep of 100 writes 50 and highlights the
                    ' row, while 80 writes 0. A fractional keep leaves fractional text here, which
                    ' is summed below as it stands.
                    L2up.Items(J).SubItems(1).Text = CInt(L2up.Items(J).SubItems(1).Text) - CDec(Keep2Up.Text)
                    ' Highlight color comes from the Color2_R, Color2_G and Color2_B values; CByte
                    ' throws if any of them is outside 0 to 255.
                    L2up.Items(J).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2up.Items(J).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    ' The integer 0 is converted to the text "0", so the row still parses in the
                    ' sum below.
                    L2up.Items(J).SubItems(1).Text = 0
                End If
                ' The sum reads the text just written back, so it totals the excesses only.
                ' Example: amounts 150, 80 and 120 with a keep of 100 become 50, 0 and 20, giving
                ' 70.
                v_sum2Up = v_sum2Up + CDec(L2up.Items(J).SubItems(1).Text)
            End If

        Next
        '---------------------------------
        For J As Integer = 0 To L2down.Items.Count - 1
            ' Same clip, highlight and sum rule, with Keep2Down as this list's threshold.
            If L2down.Items(J).SubItems(0).Text <> "" Then
                If CInt(L2down.Items(J).SubItems(1).Text) > CDec(Keep2Down.Text) Then
                    L2down.Items(J).SubItems(1).Text = CInt(L2down.Items(J).SubItems(1).Text) - CDec(Keep2Down.Text)
                    L2down.Items(J).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2down.Items(J).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L2down.Items(J).SubItems(1).Text = 0
                End If
                v_sum2Down = v_sum2Down + CDec(L2down.Items(J).SubItems(1).Text)
            End If

        Next
        '--------------------------------
        For J As Integer = 0 To L3up.Items.Count - 1
            ' Same rule again, with Keep3Up as the threshold.
            If L3up.Items(J).SubItems(0).Text <> "" Then
                If CInt(L3up.Items(J).SubItems(1).Text) > CDec(Keep3Up.Text) Then
                    L3up.Items(J).SubItems(1).Text = CInt(L3up.Items(J).SubItems(1).Text) - CDec(Keep3Up.Text)
                    L3up.Items(J).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3up.Items(J).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3up.Items(J).SubItems(1).Text = 0
                End If
                v_sum3Up = v_sum3Up + CDec(L3up.Items(J).SubItems(1).Text)
            End If

        Next
        '---------------------------------
        For J As Integer = 0 To L3down.Items.Count - 1
            ' Same rule, with Keep3Down as the threshold.
            If L3down.Items(J).SubItems(0).Text <> "" Then
                If CInt(L3down.Items(J).SubItems(1).Text) > CDec(Keep3Down.Text) Then
                    L3down.Items(J).SubItems(1).Text = CInt(L3down.Items(J).SubItems(1).Text) - CDec(Keep3Down.Text)
                    L3down.Items(J).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3down.Items(J).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3down.Items(J).SubItems(1).Text = 0
                End If
                v_sum3Down = v_sum3Down + CDec(L3down.Items(J).SubItems(1).Text)
            End If

        Next
        '---------------------------------
        For J As Integer = 0 To L2tod.Items.Count - 1
            ' Same rule, with Keep2tod as the threshold.
            If L2tod.Items(J).SubItems(0).Text <> "" Then
                If CInt(L2tod.Items(J).SubItems(1).Text) > CDec(Keep2tod.Text) Then
                    L2tod.Items(J).SubItems(1).Text = CInt(L2tod.Items(J).SubItems(1).Text) - CDec(Keep2tod.Text)
                    L2tod.Items(J).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2tod.Items(J).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L2tod.Items(J).SubItems(1).Text = 0
                End If
                v_sum2ToD = v_sum2ToD + CDec(L2tod.Items(J).SubItems(1).Text)
            End If

        Next
        '---------------------------------
        For J As Integer = 0 To L3tod.Items.Count - 1
            ' Same rule, with Keep3tod as the threshold.
            If L3tod.Items(J).SubItems(0).Text <> "" Then
                If CInt(L3tod.Items(J).SubItems(1).Text) > CDec(Keep3tod.Text) Then
                    L3tod.Items(J).SubItems(1).Text = CInt(L3tod.Items(J).SubItems(1).Text) - CDec(Keep3tod.Text)
                    L3tod.Items(J).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3tod.Items(J).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3tod.Items(J).SubItems(1).Text = 0
                End If
                v_sum3ToD = v_sum3ToD + CDec(L3tod.Items(J).SubItems(1).Text)
            End If

        Next
        ''---------------------------------------Run Up
        For J As Integer = 0 To LrunUp.Items.Count - 1
            ' The two run lists use the same rule, but their totals are kept apart from the main
            ' grand total.
            If LrunUp.Items(J).SubItems(0).Text <> "" Then
                If CInt(LrunUp.Items(J).SubItems(1).Text) > CDec(KeepRunUp.Text) Then
                    LrunUp.Items(J).SubItems(1).Text = CInt(LrunUp.Items(J).SubItems(1).Text) - CDec(KeepRunUp.Text)
                    LrunUp.Items(J).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunUp.Items(J).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    LrunUp.Items(J).SubItems(1).Text = 0
                End If
                v_sumTrunUp = v_sumTrunUp + CDec(LrunUp.Items(J).SubItems(1).Text)
            End If
        Next
        ''---------------------------------------Run DOWN
        For J As Integer = 0 To LrunDown.Items.Count - 1
            ' Same rule, with KeepRunDown as the threshold.
            If LrunDown.Items(J).SubItems(0).Text <> "" Then
                If CInt(LrunDown.Items(J).SubItems(1).Text) > CDec(KeepRunDown.Text) Then
                    LrunDown.Items(J).SubItems(1).Text = CInt(LrunDown.Items(J).SubItems(1).Text) - CDec(KeepRunDown.Text)
                    LrunDown.Items(J).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunDown.Items(J).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    LrunDown.Items(J).SubItems(1).Text = 0
                End If
                v_sumTrunDown = v_sumTrunDown + CDec(LrunDown.Items(J).SubItems(1).Text)
            End If
        Next
        '----------------------------
        T2Up.Text = v_sum2Up
        ' Each per-list box receives the plain Decimal converted to text, without the pattern used
        ' for the grand totals.
        T2Down.Text = v_sum2Down
        T3Up.Text = v_sum3Up
        T3Down.Text = v_sum3Down
        T2tod.Text = v_sum2ToD
        T3tod.Text = v_sum3ToD
        TrunUp.Text = v_sumTrunUp
        TrunDown.Text = v_sumTrunDown
        ' T1 adds only the six non-run lists and formats the result with the pattern returned by
        ' GetMess. Example: list totals of 70, 0, 30, 0, 10 and 0 give 110 before formatting.
        T1.Text = Format(v_sum2Up + v_sum2Down + v_sum3Up + v_sum3Down + v_sum2ToD + v_sum3ToD, GetMess(158630))
        ' TRUN holds just the two run-list totals, formatted with the same pattern as T1.
        TRUN.Text = Format(v_sumTrunUp + v_sumTrunDown, GetMess(158630))

        '----------------------
    End Sub
    ''' <summary>
    ''' Restores the default color on both columns of every row in all eight lists. It does not undo
    ''' the amounts SumALL rewrote, so it affects only how the rows look.
    ''' </summary>
    Public Sub ResetColor()
        '--------------------------
        For J As Integer = 0 To L2up.Items.Count - 1
            ' Unlike SumALL, this loop does not check the first column, so rows with empty text
            ' are recolored too.
            L2up.Items(J).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(J).SubItems(1).ForeColor = Color.LimeGreen
        Next
        '-----------------------
        For J As Integer = 0 To L2down.Items.Count - 1
            L2down.Items(J).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(J).SubItems(1).ForeColor = Color.LimeGreen
        Next
        '-----------------------
        For J As Integer = 0 To L3up.Items.Count - 1
            L3up.Items(J).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(J).SubItems(1).ForeColor = Color.LimeGreen
        Next
        '-----------------------
        For J As Integer = 0 To L3down.Items.Count - 1
            L3down.Items(J).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(J).SubItems(1).ForeColor = Color.LimeGreen
        Next
        '-----------------------
        For J As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items(J).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(J).SubItems(1).ForeColor = Color.LimeGreen
        Next
        '-----------------------
        For J As Integer = 0 To L3tod.Items.Count - 1
            ' The run lists below are reset the same way as the six above.
            L3tod.Items(J).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(J).SubItems(1).ForeColor = Color.LimeGreen
        Next
        '-----------------------
        For J As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(J).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(J).SubItems(1).ForeColor = Color.LimeGreen
        Next
        '-----------------------
        For J As Integer = 0 To LrunDown.Items.Count - 1
            ' LrunDown is the last list reset.
            LrunDown.Items(J).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(J).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub

End Class
