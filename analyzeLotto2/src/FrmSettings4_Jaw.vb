' Part of a settings window built on the DotNetBar Office 2007 form base, holding its tab pages,
' labels, panel, menu item and eight text boxes as event-capable fields, and closing the window
' when Escape is pressed.
Partial Class FrmSettings4_Jaw
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on one of these fields receive that
    ''' control's events, and assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents ลบToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxrundown As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxrunup As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3tod As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2tod As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3down As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2down As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3up As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2up As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

    ''' <summary>
    ''' Command keys reach this override before the focused control sees them, so Escape closes the
    ''' form even while a text box has focus.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Only Escape is acted on, and it is reported as handled; every other key goes on to the
        ' base handling.
        If keyData = System.Windows.Forms.Keys.Escape Then Me.Close() : Return True
        ' Passing msg on by reference keeps the form's usual shortcut and dialog-key processing
        ' intact.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
