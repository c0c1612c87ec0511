' Totals the second column of eight list views on the form, highlights rows that go past a
' per-list limit, and keeps focus off the lists and the total boxes. SumALL1 visits L2up, L2down,
' L3up, L3down, L2tod, L3tod, LrunUp and LrunDown in turn. For each filled row it adds column 1 to
' a Decimal running total and paints the row in the Color2_R/G/B color when the value beats the
' matching Keep text box. The eight totals go into the T boxes, the first six are combined into T1
' and the two run lists into TRUN. SumALL1 only ever sets the highlight color, so ResetColor is
' what clears highlights left from an earlier pass, and the GotFocus handlers send focus to Lno.
Imports System.Data.OleDb

Imports ADODB

Imports DevComponents.DotNetBar

Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Limits and colors are read from the form on every call and nothing is cached, so editing a
    ''' Keep box and calling again checks every row afresh. If any conversion throws partway
    ''' through, rows already visited keep their new color, but none of the total boxes are updated.
    ''' </summary>
    Public Sub SumALL1()
        PanelEx1.Text = "TOP:"

        ' The running totals are Decimal, as the amounts are.
        Dim sumL2u, sumL2d, sumL3u, sumL3d, sumL2tod, sumL3tod, sumRunU, sumRunD As Decimal
        ' Starting from zero means a list with no rows, or only rows whose column 0 is empty,
        ' reports 0 in its total box.
        sumL2u = 0
        sumL2d = 0
        sumL3u = 0
        sumL3d = 0
        sumL2tod = 0
        sumL3tod = 0
        sumRunU = 0
        sumRunD = 0
        ''------------------------------------------------------------------
        For j = 0 To L2up.Items.Count - 1
            ' Rows with an empty column 0 are skipped entirely: they add nothing to the sum and
            ' keep whatever color they already had.
            If L2up.Items(j).SubItems(0).Text <> "" Then
                ' Column 1 must hold a number whenever column 0 is filled, or CDec throws and the
                ' whole call stops.
                sumL2u = sumL2u + CDec(L2up.Items(j).SubItems(1).Text)
                ' Column 1 is rounded to a whole Integer before the comparison (CInt, half to
                ' even). With Keep2Up at 100, a value of 100.4 becomes 100 and is not highlighted,
                ' while 100.6 becomes 101 and is. The limit is parsed again for each filled row,
                ' so an empty or non-numeric Keep2Up throws only when at least one row is filled.
                If CInt(L2up.Items(j).SubItems(1).Text) > CDec(Keep2Up.Text) Then
                    ' Color2_R, Color2_G and Color2_B must each convert to 0–255, or CByte throws.
                    ' Both cells of the row get the same color.
                    L2up.Items(j).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2up.Items(j).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If

            End If

        Next j
        'L2UP----------------------------------------------------------------
        For j = 0 To L2down.Items.Count - 1
            If L2down.Items(j).SubItems(0).Text <> "" Then
                sumL2d = sumL2d + CDec(L2down.Items(j).SubItems(1).Text)
                ' This loop follows the L2up pattern with Keep2Down as the limit. Each remaining
                ' loop likewise pairs its list with its own Keep box and its own running total.
                If CInt(L2down.Items(j).SubItems(1).Text) > CDec(Keep2Down.Text) Then
                    L2down.Items(j).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2down.Items(j).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If


            End If
        Next j

        'L2Down-----------------------------------------------------------

        For j = 0 To L3up.Items.Count - 1
            If L3up.Items(j).SubItems(0).Text <> "" Then

                sumL3u = sumL3u + CDec(L3up.Items(j).SubItems(1).Text)
                If CInt(L3up.Items(j).SubItems(1).Text) > CDec(Keep3Up.Text) Then
                    L3up.Items(j).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3up.Items(j).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If

            End If
        Next j
        'L3up---------------------------------------------------------------
        For j = 0 To L3down.Items.Count - 1

            If L3down.Items(j).SubItems(0).Text <> "" Then

                sumL3d = sumL3d + CDec(L3down.Items(j).SubItems(1).Text)
                If CInt(L3down.Items(j).SubItems(1).Text) > CDec(Keep3Down.Text) Then
                    L3down.Items(j).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3down.Items(j).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If

            End If
        Next j
        'L3Down-------------------------------------------------------------
        For j = 0 To L2tod.Items.Count - 1
            If L2tod.Items(j).SubItems(0).Text <> "" Then
                sumL2tod = sumL2tod + CDec(L2tod.Items(j).SubItems(1).Text)
                If CInt(L2tod.Items(j).SubItems(1).Text) > CDec(Keep2tod.Text) Then
                    L2tod.Items(j).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2tod.Items(j).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next j
        For j = 0 To L3tod.Items.Count - 1
            If L3tod.Items(j).SubItems(0).Text <> "" Then

                sumL3tod = sumL3tod + CDec(L3tod.Items(j).SubItems(1).Text)
                If CInt(L3tod.Items(j).SubItems(1).Text) > CDec(Keep3tod.Text) Then
                    L3tod.Items(j).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3tod.Items(j).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next j
        'L_____________________________________________________________________
        For j = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(j).SubItems(0).Text <> "" Then

                sumRunU = sumRunU + CDec(LrunUp.Items(j).SubItems(1).Text)
                If CInt(LrunUp.Items(j).SubItems(1).Text) > CDec(KeepRunUp.Text) Then
                    LrunUp.Items(j).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunUp.Items(j).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next j
        '_____________________________________________________________________
        For j = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(j).SubItems(0).Text <> "" Then

                sumRunD = sumRunD + CDec(LrunDown.Items(j).SubItems(1).Text)
                If CInt(LrunDown.Items(j).SubItems(1).Text) > CDec(KeepRunDown.Text) Then
                    LrunDown.Items(j).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunDown.Items(j).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next j
        '___________________________________
        T2Up.Text = sumL2u
        ' The per-list boxes get the Decimal's plain string form, with no group separators. A
        ' total of 1234567 shows as 1234567 here, whereas the same value formatted for T1 below
        ' would read 1,234,567.
        T2Down.Text = sumL2d
        T3Up.Text = sumL3u
        T3Down.Text = sumL3d

        T2tod.Text = sumL2tod

        T3tod.Text = sumL3tod

        TrunUp.Text = sumRunU
        TrunDown.Text = sumRunD


        ' T1 adds the six non-run totals. The format inserts the current culture's group
        ' separators and forces at least one digit, so 0 shows as 0. It has no decimal places, so
        ' 2500.5 is rounded and shows as 2,501.
        T1.Text = Format(sumL2u + sumL2d + sumL3u + sumL3d + sumL2tod + sumL3tod, "###,###,###,##0")
        ' TRUN covers only LrunUp and LrunDown and is kept apart from T1.
        TRUN.Text = Format(sumRunU + sumRunD, "###,###,###,##0")
    End Sub
    ''' <summary>
    ''' Paints every row of all eight lists LimeGreen, including rows whose column 0 is empty.
    ''' Calling it before SumALL1 leaves highlighted only the rows that exceed their limit on that
    ''' pass.
    ''' </summary>
    Sub ResetColor()
        For j = 0 To L2up.Items.Count - 1
            L2up.Items(j).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(j).SubItems(1).ForeColor = Color.LimeGreen

        Next j        'L2UP----------------------------------------------------------------

        For j = 0 To L2down.Items.Count - 1

            L2down.Items(j).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(j).SubItems(1).ForeColor = Color.LimeGreen

        Next j

        For j = 0 To L3up.Items.Count - 1
            L3up.Items(j).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(j).SubItems(1).ForeColor = Color.LimeGreen

        Next j
        'L3up---------------------------------------------------------------
        For j = 0 To L3down.Items.Count - 1

                L3down.Items(j).SubItems(0).ForeColor = Color.LimeGreen
                L3down.Items(j).SubItems(1).ForeColor = Color.LimeGreen

        Next j
        'L3Down-------------------------------------------------------------
        For j = 0 To L2tod.Items.Count - 1
            L2tod.Items(j).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(j).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For j = 0 To L3tod.Items.Count - 1

            L3tod.Items(j).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(j).SubItems(1).ForeColor = Color.LimeGreen

        Next j
        'L3tod_____________________________________________________________________
        For j = 0 To LrunUp.Items.Count - 1

            LrunUp.Items(j).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(j).SubItems(1).ForeColor = Color.LimeGreen

        Next j
        '_____________________________________________________________________
        For j = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(j).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(j).SubItems(1).ForeColor = Color.LimeGreen
        Next j
        '_____________________________________________________________________
    End Sub

    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Any of the eight list views that gains focus hands it straight to Lno, so these lists cannot
    ''' keep keyboard focus.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub


    ''' <summary>
    ''' The total boxes, together with TextBoxX18, TextBoxX19, TextBoxX21 and TextBoxX22, likewise
    ''' pass focus to Lno. This keeps the user from typing into the values that SumALL1 overwrites.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, TextBoxX19.GotFocus, TextBoxX18.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub

End Class
