''' <summary>
''' A small dialog that keeps one of two report options checked at a time, starting with REPORT1 on
''' load, and closes when ButtonX1 is clicked.
''' </summary>
Public Class Formถามส่งออกลาว
    ''' <summary>
    ''' Public flag that starts False; nothing in this class changes it.
    ''' </summary>
    Public IS_CUT As Boolean = False
    Private Sub Formถามส่งออก_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        REPORT1.Checked = True
        REPORT2.Checked = False
    End Sub
    ''' <summary>
    ''' Handles REPORT1's click despite its name: it checks REPORT1 and clears REPORT2.
    ''' </summary>
    Private Sub REPORT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT1.Click
        REPORT1.Checked = True
        REPORT2.Checked = False
    End Sub
    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Handles REPORT2's click, mirroring the handler above so the two options stay exclusive.
    ''' </summary>
    Private Sub REPORT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT2.Click
        REPORT1.Checked = False
        REPORT2.Checked = True
    End Sub
End Class
