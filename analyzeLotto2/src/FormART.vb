''' <summary>
''' The splash of LottoModule.ShowSplash, shown on its own thread while the program starts; it
''' closes itself when Timer1 first ticks. Its picture is a blank placeholder.
''' </summary>
Public Class FormART

    ' Started here, on the thread that shows the splash, so that its ticks come to that thread.
    Private Sub FormART_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Close()
    End Sub
End Class
