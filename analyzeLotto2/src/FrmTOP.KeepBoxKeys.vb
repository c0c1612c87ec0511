' Handles keyboard navigation and saving for the eight keep-limit text boxes on the form. Right
' arrow and Enter move focus forward through Keep3Up, Keep2Down, Keep3Down, Keep2tod, Keep3tod,
' KeepRunUp and KeepRunDown, then wrap to Keep2Up, while Left steps backward; each handler also
' serves one TextBoxX control. When any of these boxes loses focus, lost cleans up that box's
' text, writes all eight values to the settings table in a single UPDATE, then calls ResetColor
' and SumALL.
Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Enter behaves like Right, so typing a value and pressing Enter moves on to the next box;
    ''' Left steps back to Keep2Up.
    ''' </summary>
    Private Sub Keep3Up_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX5.KeyDown, Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Keep2Down.Focus()
        End If
    End Sub

    Private Sub Keep2Down_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX6.KeyDown, Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Keep3Down.Focus()
        End If
    End Sub

    Private Sub Keep3Down_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX7.KeyDown, Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Keep2tod.Focus()
        End If
    End Sub

    Private Sub Keep2tod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX8.KeyDown, Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Keep3tod.Focus()
        End If
    End Sub

    Private Sub Keep3tod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX10.KeyDown, Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            KeepRunUp.Focus()
        End If
    End Sub

    Private Sub KeepRunUp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX4.KeyDown, KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            KeepRunDown.Focus()
        End If
    End Sub

    Private Sub KeepRunDown_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX11.KeyDown, KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            ' This is the last box in the ring, so moving forward wraps back to Keep2Up.
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Keep2Up.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every keep box and its paired TextBoxX share this handler, so any box losing focus saves all
    ''' eight values at once.
    ''' </summary>
    Private Sub lost(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX3.LostFocus, TextBoxX4.LostFocus, TextBoxX5.LostFocus, TextBoxX6.LostFocus, TextBoxX7.LostFocus, TextBoxX8.LostFocus, TextBoxX10.LostFocus, TextBoxX11.LostFocus, Keep2Up.LostFocus, Keep3Up.LostFocus, Keep2Down.LostFocus, Keep3Down.LostFocus, Keep2tod.LostFocus, Keep3tod.LostFocus, KeepRunUp.LostFocus, KeepRunDown.LostFocus
        Dim StrSQL As String
        ' sender is late bound, and assigning 0 to Text stores "0", so a blank or non-numeric box
        ' is reset before saving. Only the box losing focus is rewritten on screen; the other
        ' boxes are cleaned up only in the SQL text, by SqlNumber.
        If sender.text = "" Then
            sender.text = 0
        End If
        If Not IsNumeric(sender.text) Then
            sender.text = 0
        End If


        ' The statement has no WHERE clause, so every row of settings gets the same eight values.
        ' All eight are written even when only one box changed.
        StrSQL = "update  settings set "
        StrSQL = StrSQL & "KEEP_2_TOP=" & SqlNumber(Keep2Up.Text) & ","
        StrSQL = StrSQL & "KEEP_3_TOP=" & SqlNumber(Keep3Up.Text) & ","
        StrSQL = StrSQL & "KEEP_2_DOWN=" & SqlNumber(Keep2Down.Text) & ","
        StrSQL = StrSQL & "KEEP_3_DOWN=" & SqlNumber(Keep3Down.Text) & ","
        StrSQL = StrSQL & "keep_2_tod=" & SqlNumber(Keep2tod.Text) & ","
        StrSQL = StrSQL & "keep_3_tod=" & SqlNumber(Keep3tod.Text) & ","
        StrSQL = StrSQL & "KEEP_RUN_UP=" & SqlNumber(KeepRunUp.Text) & ","
        StrSQL = StrSQL & "KEEP_RUN_down=" & SqlNumber(KeepRunDown.Text)
        ' ResetColor and SumALL run after the write on every focus loss, even when no value
        ' changed.
        Connect(StrSQL)
        ResetColor()
        SumALL()


    End Sub

    ''' <summary>
    ''' Turns a box's text into a SQL numeric literal. IsNumeric and CDbl read the text using the
    ''' current culture, but the result is formatted with the invariant culture. For example, "2,5"
    ''' under a comma-decimal culture becomes 2.5 and is written as "2.5", while non-numeric text
    ''' such as "abc" becomes "0". The returned string holds only a number, which keeps the
    ''' concatenated UPDATE well formed.
    ''' </summary>
    Private Function SqlNumber(ByVal value As String) As String
        If IsNumeric(value) Then
            Return CDbl(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "0"
    End Function

End Class
