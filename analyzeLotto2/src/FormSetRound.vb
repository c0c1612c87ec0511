''' <summary>
''' Date-confirming dialog: Load clears IS_OK, ButtonX1 sets it True and closes, and ButtonX2 closes
''' and leaves it False for the caller to read.
''' </summary>
Public Class FormSetRound
    ''' <summary>
    ''' True when the user confirmed the date in DateTimePicker1.
    ''' </summary>
    Public IS_OK As Boolean = False

    Private Sub FormSetRound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_OK = False
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        IS_OK = True
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
