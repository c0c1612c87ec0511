' Saves the eight keep-limit text boxes to the total_sales_person table. When any of these boxes
' loses focus, its text is made numeric, all eight values go out in one UPDATE, and then colors
' are reset and totals recomputed. Arrow and Enter keys on the run-down box move focus to
' neighbouring fields.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Net.Mail
Imports System.Math
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown

        If e.KeyCode = Keys.Right Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If

    End Sub

    Private Sub lost(ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles _
        Keep2Up.LostFocus, _
        Keep3Up.LostFocus, _
         Keep2Down.LostFocus, _
           Keep3Down.LostFocus, _
         Keep2tod.LostFocus, _
           Keep3tod.LostFocus, _
            KeepRunDown.LostFocus, _
        KeepRunUp.LostFocus


        ' Blank or non-numeric text in the box that lost focus becomes 0, so the form shows the
        ' value that gets saved.
        If sender.Text = "" Then
            sender.Text = 0
        End If


        If IsNumeric(sender.Text) = False Then
            sender.Text = 0
        End If
        Dim sqlUPD As String

        sqlUPD = " UPDATE total_sales_person "
        sqlUPD = sqlUPD & " SET Keep2Up = " & SqlNumber(Keep2Up.Text) & ""
        sqlUPD = sqlUPD & " ,Keep3Up = " & SqlNumber(Keep3Up.Text) & ""
        sqlUPD = sqlUPD & " ,Keep2Down = " & SqlNumber(Keep2Down.Text) & ""
        sqlUPD = sqlUPD & " ,Keep3Down = " & SqlNumber(Keep3Down.Text) & ""
        sqlUPD = sqlUPD & " ,Keep2tod = " & SqlNumber(Keep2tod.Text) & ""
        sqlUPD = sqlUPD & " ,Keep3tod = " & SqlNumber(Keep3tod.Text) & ""
        sqlUPD = sqlUPD & " ,KeepRunup = " & SqlNumber(KeepRunUp.Text) & ""
        sqlUPD = sqlUPD & " ,KeepRuntod = " & SqlNumber(KeepRunDown.Text) & ""

        Call connect(sqlUPD)

        ResetColor()

        Call SumALL()

    End Sub

    ''' <summary>
    ''' Text is parsed in the current culture but written in invariant culture, so "12,5" under a
    ''' comma-decimal locale becomes 12.5 and cannot split the SET list; non-numeric text becomes 0.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal value As String) As String
        If IsNumeric(value) Then
            Return CDbl(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "0"
    End Function
End Class
