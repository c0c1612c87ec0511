Public Class FormMessagebox
    ''' <summary>
    ''' Set by the caller before ShowDialog: 1 shows the message in green, any other value in red.
    ''' </summary>
    Public Color As Integer = 0

    Private Sub FormMessagebox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Color = 1 Then
            PanelEx1.Style.ForeColor.Color = System.Drawing.Color.DarkGreen
        Else
            PanelEx1.Style.ForeColor.Color = System.Drawing.Color.DarkRed
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
End Class
