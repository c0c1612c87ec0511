' Totals the stakes in the form's eight bet lists, highlights rows whose stake exceeds that list's
' limit, and shows the totals in text boxes. The lists are the 2-up, 2-down, 3-up, 3-down, 2-tod,
' 3-tod, run-up and run-down lists. SumALL1 only ever switches rows to the highlight color and
' never switches them back. ResetColor therefore repaints every row lime green, which clears
' highlights left by an earlier pass. Focus handlers push focus from the lists and total boxes
' onto Lno.
Imports MySql.Data.MySqlClient
Imports PrintableListView
Imports System.Drawing.Design
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports C1.Win.C1FlexGrid
Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each list row has the number in column 0 and its stake in column 1. The matching Keep box
    ''' holds that list's limit. Each list's sum lands in its own T box, and T1 and TRUN hold the
    ''' grand totals.
    ''' </summary>
    Sub SumALL1()
        PanelEx1.Text = ""
        ' Decimal accumulators keep fractional stakes exact while they are summed.
        Dim sum2Up As Decimal = 0
        Dim sum2Down As Decimal = 0
        Dim sum3Up As Decimal = 0
        Dim sum3Down As Decimal = 0

        Dim sum2Tod As Decimal = 0
        Dim sum3Tod As Decimal = 0
        Dim sumRunUp As Decimal = 0
        Dim sumRunDown As Decimal = 0

        ' Rows whose number column is blank are skipped entirely, so they add nothing to the sum
        ' and are never recolored.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(0).Text <> "" Then
                ' CDec throws on an empty or non-numeric stake, so every row that has a number
                ' must carry a numeric stake.
                sum2Up += CDec(L2up.Items(i).SubItems(1).Text)
                ' The test is strictly greater than, and the stake goes through CInt, which
                ' rounds. Example: with Keep2Up at 100, a stake of 150 is highlighted and a stake
                ' of 100 is not. A stake of 100.4 rounds to 100 and is also not highlighted, yet
                ' the sum still adds the full 100.4.
                If CInt(L2up.Items(i).SubItems(1).Text) > CDec(Keep2Up.Text) Then
                    ' CByte throws if any Color2 component falls outside 0 to 255. Both the number
                    ' and the stake cell get the highlight color.
                    L2up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        ' This loop and the ones below repeat the 2-up loop, each with its own list, sum and Keep
        ' limit. A change to the rule must be made in all eight loops.
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(0).Text <> "" Then
                sum2Down += CDec(L2down.Items(i).SubItems(1).Text)
                If CInt(L2down.Items(i).SubItems(1).Text) > CDec(Keep2Down.Text) Then
                    L2down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(0).Text <> "" Then
                sum3Up += CDec(L3up.Items(i).SubItems(1).Text)
                If CInt(L3up.Items(i).SubItems(1).Text) > CDec(Keep3Up.Text) Then
                    L3up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(0).Text <> "" Then
                sum3Down += CDec(L3down.Items(i).SubItems(1).Text)
                If CInt(L3down.Items(i).SubItems(1).Text) > CDec(Keep3Down.Text) Then
                    L3down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(0).Text <> "" Then
                sum2Tod += CDec(L2tod.Items(i).SubItems(1).Text)
                If CInt(L2tod.Items(i).SubItems(1).Text) > CDec(Keep2tod.Text) Then
                    L2tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(0).Text <> "" Then
                sum3Tod += CDec(L3tod.Items(i).SubItems(1).Text)
                If CInt(L3tod.Items(i).SubItems(1).Text) > CDec(Keep3tod.Text) Then
                    L3tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        ' The run lists feed sumRunUp and sumRunDown, which are kept out of T1 and go into TRUN
        ' instead.
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(0).Text <> "" Then
                sumRunUp += CDec(LrunUp.Items(i).SubItems(1).Text)
                If CInt(LrunUp.Items(i).SubItems(1).Text) > CDec(KeepRunUp.Text) Then
                    LrunUp.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunUp.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(0).Text <> "" Then
                sumRunDown += CDec(LrunDown.Items(i).SubItems(1).Text)
                If CInt(LrunDown.Items(i).SubItems(1).Text) > CDec(KeepRunDown.Text) Then
                    LrunDown.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunDown.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        ' Each Decimal sum is converted implicitly to text using the current culture.
        T2Up.Text = sum2Up
        T2Down.Text = sum2Down
        T3Up.Text = sum3Up
        T3Down.Text = sum3Down

        T2tod.Text = sum2Tod
        T3tod.Text = sum3Tod
        TrunUp.Text = sumRunUp
        TrunDown.Text = sumRunDown
        ' T1 adds the six non-run sums. Example: 2-up 300 and 3-up 200, with the other four lists
        ' empty, gives 500.
        T1.Text = Format(sum2Up + sum2Down + sum3Up + sum3Down + sum2Tod + sum3Tod, "")
        ' TRUN adds only the two run sums. Example: run-up 40 and run-down 60 gives 100.
        TRUN.Text = Format(sumRunUp + sumRunDown, "")
    End Sub
    ''' <summary>
    ''' Repaints both cells of every row in all eight lists, blank rows included. Call it before
    ''' SumALL1 when limits or stakes have changed, so rows that no longer exceed their limit lose
    ''' the old highlight.
    ''' </summary>
    Sub ResetColor()
        For i = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub

    ''' <summary>
    ''' Despite its name, this is bound to Lno's selection change, and its body does nothing.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Whenever any of the eight bet lists gains focus, focus is moved straight to Lno, so those
    ''' lists never keep keyboard focus.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' Does the same for the total boxes and the TextBoxX fields, so keystrokes go to Lno instead
    ''' of editing the displayed totals.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, TextBoxX19.GotFocus, TextBoxX18.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub

End Class
