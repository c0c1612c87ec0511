' Trims each of eight bet list views against its own keep threshold and totals what remains.
' SumALL walks every list. For each row with a non-empty number, it replaces the second-column
' amount with the excess over the matching Keep text box, or with zero, and highlights rows still
' above the threshold in the Color2 colour. It then writes per-list sums into the T text boxes and
' two formatted grand totals. ResetColor paints every row of the same lists back to lime green.
' Because SumALL rewrites amounts in place and never clears earlier highlights, each call trims
' the current text again and leaves old colours on rows it zeroes.
Imports DevComponents.DotNetBar
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports PrintableListView

Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form
    Private ReadOnly KeepcurDate As String = NameOf(KeepcurDate)
    ''' <summary>
    ''' Format pattern for the two grand totals: thousands separators and no decimals, so 12345.6
    ''' shows as "12,346".
    ''' </summary>
    Private ReadOnly pcurs5 As String = "#,##0"

    ''' <summary>
    ''' Mutates the list views in place, so a second call trims again: an amount of 150 against a
    ''' keep of 100 becomes 50, then 0 on the next call. Any amount or keep text that is empty or
    ''' non-numeric makes CInt or CDec throw, and lists already processed stay rewritten.
    ''' </summary>
    Sub SumALL()
        Me.PanelEx1.Text = KeepcurDate
        Dim sumLrunUp As Decimal
        Dim sumL2up, sumL3up, sum2down As Decimal

        Dim sumL3down, sumL2tod, sumL3tod, sumLrunDown As Decimal

        ' Rows whose number column is empty are skipped entirely and add nothing to the sum.
        For A = 0 To L2up.Items.Count - 1
            If L2up.Items(A).SubItems(0).Text <> "" Then
                ' The comparison is strict, so an amount equal to the threshold falls to the Else
                ' branch and becomes 0 without being highlighted; CInt also rounds any fractional
                ' amount before it is compared.
                If CInt(L2up.Items(A).SubItems(1).Text) > CDec(Keep2Up.Text) Then
                    L2up.Items(A).SubItems(1).Text = CInt(L2up.Items(A).SubItems(1).Text) - CDec(Keep2Up.Text)
                    ' CByte throws if any Color2 component lies outside 0 to 255.
                    L2up.Items(A).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2up.Items(A).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    ' Zeroed rows keep whatever colour they already had; only ResetColor sets them
                    ' back.
                    L2up.Items(A).SubItems(1).Text = 0
                End If
                ' The sum reads back the text that was just rewritten, so it totals only the
                ' excess or zero, never the original amount.
                sumL2up += CDec(L2up.Items(A).SubItems(1).Text)
            End If
        Next

        ' Same trim-and-sum pattern as above, each list paired with its own Keep box: L2down with
        ' Keep2Down, L3up with Keep3Up, and so on through the run lists.
        For A = 0 To L2down.Items.Count - 1
            If L2down.Items(A).SubItems(0).Text <> "" Then
                If CInt(L2down.Items(A).SubItems(1).Text) > CDec(Keep2Down.Text) Then
                    L2down.Items(A).SubItems(1).Text = CInt(L2down.Items(A).SubItems(1).Text) - CDec(Keep2Down.Text)
                    L2down.Items(A).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2down.Items(A).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L2down.Items(A).SubItems(1).Text = 0
                End If
                sum2down += CDec(L2down.Items(A).SubItems(1).Text)
            End If
        Next

        For A = 0 To L3up.Items.Count - 1
            If L3up.Items(A).SubItems(0).Text <> "" Then
                If CInt(L3up.Items(A).SubItems(1).Text) > CDec(Keep3Up.Text) Then
                    L3up.Items(A).SubItems(1).Text = CInt(L3up.Items(A).SubItems(1).Text) - CDec(Keep3Up.Text)
                    L3up.Items(A).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3up.Items(A).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3up.Items(A).SubItems(1).Text = 0
                End If
                sumL3up += CDec(L3up.Items(A).SubItems(1).Text)
            End If
        Next

        For A = 0 To L3down.Items.Count - 1
            If L3down.Items(A).SubItems(0).Text <> "" Then
                If CInt(L3down.Items(A).SubItems(1).Text) > CDec(Keep3Down.Text) Then
                    L3down.Items(A).SubItems(1).Text = CInt(L3down.Items(A).SubItems(1).Text) - CDec(Keep3Down.Text)
                    L3down.Items(A).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3down.Items(A).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3down.Items(A).SubItems(1).Text = 0
                End If
                sumL3down += CDec(L3down.Items(A).SubItems(1).Text)
            End If
        Next

        For A = 0 To L2tod.Items.Count - 1
            If L2tod.Items(A).SubItems(0).Text <> "" Then
                If CInt(L2tod.Items(A).SubItems(1).Text) > CDec(Keep2tod.Text) Then
                    L2tod.Items(A).SubItems(1).Text = CInt(L2tod.Items(A).SubItems(1).Text) - CDec(Keep2tod.Text)
                    L2tod.Items(A).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2tod.Items(A).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L2tod.Items(A).SubItems(1).Text = 0
                End If
                sumL2tod += CDec(L2tod.Items(A).SubItems(1).Text)
            End If
        Next

        For A = 0 To L3tod.Items.Count - 1
            If L3tod.Items(A).SubItems(0).Text <> "" Then
                If CInt(L3tod.Items(A).SubItems(1).Text) > CDec(Keep3tod.Text) Then
                    L3tod.Items(A).SubItems(1).Text = CInt(L3tod.Items(A).SubItems(1).Text) - CDec(Keep3tod.Text)
                    L3tod.Items(A).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3tod.Items(A).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    L3tod.Items(A).SubItems(1).Text = 0
                End If
                sumL3tod += CDec(L3tod.Items(A).SubItems(1).Text)
            End If
        Next

        ' The two run lists are summed separately from the other six and feed only TRUN, never T1.
        For A = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(A).SubItems(0).Text <> "" Then
                If CInt(LrunUp.Items(A).SubItems(1).Text) > CDec(KeepRunUp.Text) Then
                    LrunUp.Items(A).SubItems(1).Text = CInt(LrunUp.Items(A).SubItems(1).Text) - CDec(KeepRunUp.Text)
                    LrunUp.Items(A).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunUp.Items(A).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    LrunUp.Items(A).SubItems(1).Text = 0
                End If
                sumLrunUp += CDec(LrunUp.Items(A).SubItems(1).Text)
            End If
        Next
        For A = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(A).SubItems(0).Text <> "" Then
                If CInt(LrunDown.Items(A).SubItems(1).Text) > CDec(KeepRunDown.Text) Then
                    LrunDown.Items(A).SubItems(1).Text = CInt(LrunDown.Items(A).SubItems(1).Text) - CDec(KeepRunDown.Text)
                    LrunDown.Items(A).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunDown.Items(A).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                Else
                    LrunDown.Items(A).SubItems(1).Text = 0
                End If
                sumLrunDown += CDec(LrunDown.Items(A).SubItems(1).Text)
            End If
        Next
        '----ตัดจำนวนโต๊ด-----

        T2Up.Text = sumL2up
        ' The per-list totals are written as plain decimal text without the pcurs5 grouping used
        ' for T1 and TRUN.
        T2Down.Text = sum2down

        T3Up.Text = sumL3up
        T3Down.Text = sumL3down
        T2tod.Text = sumL2tod
        T3tod.Text = sumL3tod

        TrunUp.Text = sumLrunUp
        TrunDown.Text = sumLrunDown

        ' T1 adds the six two- and three-digit totals; e.g. 1200 + 800 + 500 + 0 + 300 + 0 gives
        ' "2,800".
        T1.Text = Format(sumL2up + sum2down + sumL3up + sumL3down + sumL2tod + sumL3tod, pcurs5)
        TRUN.Text = Format(sumLrunUp + sumLrunDown, pcurs5)
    End Sub

    ''' <summary>
    ''' Applies lime green to the first two columns of every row in all eight lists, including rows
    ''' with an empty number that SumALL skips, and leaves amounts untouched; calling it before
    ''' SumALL means only rows still above their thresholds end up in the Color2 colour.
    ''' </summary>
    Sub ResetColor()

        For A = 0 To L2up.Items.Count - 1
            L2up.Items(A).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(A).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For A = 0 To L2down.Items.Count - 1
            L2down.Items(A).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(A).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For A = 0 To L3up.Items.Count - 1
            L3up.Items(A).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(A).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For A = 0 To L3down.Items.Count - 1
            L3down.Items(A).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(A).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For A = 0 To L2tod.Items.Count - 1
            L2tod.Items(A).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(A).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For A = 0 To L3tod.Items.Count - 1
            L3tod.Items(A).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(A).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For A = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(A).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(A).SubItems(1).ForeColor = Color.LimeGreen
        Next

        For A = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(A).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(A).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub
End Class
