Public Class FormMessagebox_Serials
    ''' <summary>
    ''' The drive and the serial that were checked, set by the caller before ShowDialog. No
    ''' registered serial was found, so ISOK stays False and the caller closes.
    ''' </summary>
    Public dddrive As String = ""
    Public SN As String = ""
    Public ISOK As Boolean = False

    Private Sub FormMessagebox_Serials_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ISOK = False
        LabelX1.Text = "ไดร์ฟ " & dddrive & vbNewLine & "หมายเลข " & SN & vbNewLine & "ไม่ตรงกับที่ลงทะเบียนไว้ กรุณาติดต่อผู้ขาย"
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
End Class
