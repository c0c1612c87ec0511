' Event handlers for the form's input boxes. Eight Keep controls pass their focus straight to Lno,
' and a mouse click on any of five text boxes sends a Delete keystroke to the box that has focus.
' The TextChanged handlers are empty.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.Rendering
Imports MySql.Data.MySqlClient


Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Event"

    ''' <summary>
    ''' Focus moves away as soon as any of these controls receives it, so the user can never type
    ''' into them: tabbing or clicking into one lands on Lno instead.
    ''' </summary>
    Private Sub GFO(sender As Object, e As EventArgs) Handles KeepRunUp.GotFocus, KeepRunDown.GotFocus, Keep2Up.GotFocus, _
        Keep2tod.GotFocus, Keep2Down.GotFocus, Keep3Up.GotFocus, Keep3tod.GotFocus, Keep3Down.GotFocus
        Lno.Focus()

    End Sub

#End Region




    ''' <summary>
    ''' This method has no Handles clause, so this file does not wire it to any event.
    ''' </summary>
    Private Sub TextBoxX18_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBoxX18_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxX18.MouseClick
        ' Delete removes the selected text or, if nothing is selected, the character to the right
        ' of the caret that the click just placed.
        SendKeys.Send("{DELETE}")
    End Sub

    Private Sub TextBoxX18_TextChanged_1(sender As Object, e As EventArgs) Handles TextBoxX18.TextChanged


    End Sub

    Private Sub TextBoxX1_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxX1.MouseClick
        SendKeys.Send("{DELETE}")
    End Sub

    Private Sub TextBoxX1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX1.TextChanged


    End Sub

    Private Sub TextBoxX2_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxX2.MouseClick
        SendKeys.Send("{DELETE}")
    End Sub

    Private Sub TextBoxX2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX2.TextChanged


    End Sub

    Private Sub TextBoxX3_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxX3.MouseClick
        SendKeys.Send("{DELETE}")
    End Sub

    Private Sub TextBoxX3_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX3.TextChanged


    End Sub

    Private Sub TextBoxX19_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxX19.MouseClick
        SendKeys.Send("{DELETE}")
    End Sub

    Private Sub TextBoxX19_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX19.TextChanged


    End Sub

End Class
