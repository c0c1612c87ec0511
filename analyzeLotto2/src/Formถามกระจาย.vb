''' <summary>
''' Asks which spreads the send screen runs on the keyed number: CheckBox1 to CheckBox3 pick spread
''' B1 to B3. IS_CUT is True only when the choice is confirmed.
''' </summary>
Public Class Formถามกระจาย
    Public IS_CUT As Boolean = False

    Private Sub Formถามกระจาย_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_CUT = False
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        IS_CUT = True
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        IS_CUT = False
        Me.Close()
    End Sub

End Class
