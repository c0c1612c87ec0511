' Each button opens a settings dialog through its default form instance, tells it which number
' group to work on by setting Link_Group to a constant imported from F_Config, and shows it
' modally. When the dialog closes, the matching list on this form is rebuilt. The U_ buttons all
' share the FrmSettings2_UN dialog, while C_RUNDOWN uses FrmSettings2_Close.
Imports System.Windows.Forms
Imports analyze_Lotto2.F_Config
Partial Public Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub C_RUNDOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_RUNDOWN.Click
        FrmSettings2_Close.Link_Group = RUNDOWN
        ' ShowDialog blocks until the dialog closes, so the refresh below runs only after the
        ' dialog is gone.
        FrmSettings2_Close.ShowDialog()

        List_เลขปิด()
    End Sub

    ''' <summary>
    ''' The U_ handlers differ only in the group constant. Any new group button should follow the
    ''' same assign, show, then refresh order.
    ''' </summary>
    Private Sub U_2UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_2UP.Click
        FrmSettings2_UN.Link_Group = UP2
        FrmSettings2_UN.ShowDialog()

        List_เลขอั้น()
    End Sub

    Private Sub U_3UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_3UP.Click
        FrmSettings2_UN.Link_Group = UP3
        FrmSettings2_UN.ShowDialog()

        List_เลขอั้น()
    End Sub

    Private Sub U_2DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_2DOWN.Click
        FrmSettings2_UN.Link_Group = DN2
        FrmSettings2_UN.ShowDialog()

        List_เลขอั้น()
    End Sub

    Private Sub U_3DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_3DOWN.Click
        FrmSettings2_UN.Link_Group = DN3
        FrmSettings2_UN.ShowDialog()

        List_เลขอั้น()
    End Sub

    Private Sub U_2TOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_2TOD.Click
        FrmSettings2_UN.Link_Group = TOD2
        FrmSettings2_UN.ShowDialog()

        List_เลขอั้น()
    End Sub

    Private Sub U_3TOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_3TOD.Click
        FrmSettings2_UN.Link_Group = TOD3
        FrmSettings2_UN.ShowDialog()

        List_เลขอั้น()
    End Sub

    Private Sub U_RUNUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_RUNUP.Click
        FrmSettings2_UN.Link_Group = RUNUP
        FrmSettings2_UN.ShowDialog()

        List_เลขอั้น()
    End Sub

    Private Sub U_RUNDOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles U_RUNDOWN.Click
        ' RUNDOWN is also passed by C_RUNDOWN, so one group value reaches two different dialogs,
        ' each refreshing its own list afterwards.
        FrmSettings2_UN.Link_Group = RUNDOWN
        FrmSettings2_UN.ShowDialog()

        List_เลขอั้น()
    End Sub
End Class
