' Holds the form's WithEvents control fields and a form-level key hook that maps Escape, F1 and F2
' onto the click handlers ButtonX4_Click, ButtonX3_Click and ButtonX2_Click. Every other key falls
' through to the inherited Office2007Form key processing.
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' WithEvents lets methods of this partial class attach to these controls' events with Handles
    ''' clauses, and assigning a new control to one of these fields moves those bindings to the new
    ''' control.
    ''' </summary>
    Friend WithEvents T3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX9 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents T2Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TimerRefresh As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioOld As System.Windows.Forms.RadioButton
    Friend WithEvents RadioNew As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents B_F2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ส่ง2บน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ส่ง3บน As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents B_ESC As DevComponents.DotNetBar.ButtonX
    Friend WithEvents B_F1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs before the focused control sees the key, so these shortcuts fire whichever control has
    ''' focus. keyData carries the modifier bits too, so the equality tests match only the bare key:
    ''' Shift+F1 or Ctrl+Escape go on to the base handling untouched.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Escape Then
            ' The handler is called directly with Nothing for both sender and e, so it behaves
            ' like a real click only as long as it does not use its arguments.
            ButtonX4_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F1 Then
            ButtonX3_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F2 Then
            ButtonX2_Click(Nothing, Nothing)
        Else
            ' Any other key, including a function key with a modifier held, goes to the base
            ' class, and its result is passed back unchanged so its handled-or-not answer still
            ' holds.
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

        ' True marks the key as consumed, so after one of the three handlers runs, the focused
        ' control does not process the key again.
        Return True
    End Function

End Class
