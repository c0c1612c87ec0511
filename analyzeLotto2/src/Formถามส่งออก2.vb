''' <summary>
''' Presents six report options as one single-choice group and closes when ButtonX1 is clicked. Load
''' selects REPORT1 by default. Each REPORTn Click handler checks its own option and clears the
''' other five. REPORT2's CheckedChanged handler shows CheckGroup only while REPORT2 is checked.
''' Closing the form always resets IS_Report3 to False.
''' </summary>
Public Class Formถามส่งออก2
    ''' <summary>
    ''' Public so other code can set or read it; the FormClosing handler clears it, so it never
    ''' stays True after the form closes.
    ''' </summary>
    Public IS_Report3 As Boolean = False
    Public IS_CUT As Boolean = False
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, including the one started by ButtonX1, so a later showing of this
    ''' instance begins with IS_Report3 False unless it is set again.
    ''' </summary>
    Private Sub Formถามส่งออก2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        IS_Report3 = False
    End Sub

    Private Sub Formถามส่งออก_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If REPORT2 was checked, unchecking it here raises its CheckedChanged handler, which
        ' hides CheckGroup.
        REPORT1.Checked = True
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT8.Checked = False
        If IS_Report3 = True Then


        End If
    End Sub

    ''' <summary>
    ''' Adding an option means adding its control to every one of these Click handlers and to Load.
    ''' </summary>
    Private Sub REPORT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT1.Click
        REPORT1.Checked = True
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT8.Checked = False
    End Sub

    Private Sub REPORT2_CausesValidationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles REPORT2.CausesValidationChanged

    End Sub

    Private Sub REPORT2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT2.CheckedChanged
        ' Also fires when another option's click clears REPORT2; for example, clicking REPORT3
        ' after REPORT2 hides CheckGroup again.
        CheckGroup.Visible = REPORT2.Checked
    End Sub

    Private Sub REPORT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT2.Click
        REPORT1.Checked = False
        REPORT2.Checked = True
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT8.Checked = False
    End Sub

    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub REPORT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT3.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = True
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT8.Checked = False
    End Sub

    Private Sub REPORT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT4.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = True
        REPORT5.Checked = False
        REPORT8.Checked = False
    End Sub

    Private Sub REPORT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT5.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = True
        REPORT8.Checked = False
    End Sub

    ''' <summary>
    ''' REPORT8 follows the same pattern as REPORT1 to REPORT5.
    ''' </summary>
    Private Sub REPORT8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT8.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT8.Checked = True
    End Sub
End Class
