Partial Public Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Sub save()
        T2UP1.Focus()
        T2UP2.Focus()
        T2UP1.Focus()

        Dim sql As String = "update settings set "
        sql &= "[ 3U1 ]='" & T2UP1.Text & "' , "
        sql &= "[ 3U2 ]='" & T2UP2.Text & "' , "
        sql &= "[ 3U3 ]='" & T2UP3.Text & "' , "
        sql &= "[ 3U4 ]='" & T2UP4.Text & "' , "
        sql &= "[ 3U5 ]='" & T2UP5.Text & "' , "
        sql &= "[ 3U6 ]='" & T2UP6.Text & "' , "
        sql &= "[ 3Umax ]='" & T2UPmax.Text & "' , "

        sql &= "[ 2U1 ]='" & T3UP1.Text & "' , "
        sql &= "[ 2U2 ]='" & T3UP2.Text & "' , "
        sql &= "[ 2U3 ]='" & T3UP3.Text & "' , "
        sql &= "[ 2U4 ]='" & T3UP4.Text & "' , "
        sql &= "[ 2U5 ]='" & T3UP5.Text & "' , "
        sql &= "[ 2U6 ]='" & T3UP6.Text & "' , "
        sql &= "[ 2Umax ]='" & T3UPmax.Text & "' , "

        sql &= "[ 3D1 ]='" & T2DOwn1.Text & "' , "
        sql &= "[ 3D2 ]='" & T2DOwn2.Text & "' , "
        sql &= "[ 3D3 ]='" & T2DOwn3.Text & "' , "
        sql &= "[ 3D4 ]='" & T2DOwn4.Text & "' , "
        sql &= "[ 3D5 ]='" & T2DOwn5.Text & "' , "
        sql &= "[ 3D6 ]='" & T2DOwn6.Text & "' , "
        sql &= "[ 3Dmax ]='" & T2DOwnMax.Text & "' , "

        sql &= "[ 2D1 ]='" & T3Down1.Text & "' , "
        sql &= "[ 2D2 ]='" & T3Down2.Text & "' , "
        sql &= "[ 2D3 ]='" & T3Down3.Text & "' , "
        sql &= "[ 2D4 ]='" & T3Down4.Text & "' , "
        sql &= "[ 2D5 ]='" & T3Down5.Text & "' , "
        sql &= "[ 2D6 ]='" & T3Down6.Text & "' , "
        sql &= "[ 2Dmax ]='" & T3DownMax.Text & "' , "

        sql &= "[ 3tod1 ]='" & T2tod1.Text & "' , "
        sql &= "[ 3tod2 ]='" & T2tod2.Text & "' , "
        sql &= "[ 3tod3 ]='" & T2tod3.Text & "' , "
        sql &= "[ 3tod4 ]='" & T2tod4.Text & "' , "
        sql &= "[ 3tod5 ]='" & T2tod5.Text & "' , "
        sql &= "[ 3tod6 ]='" & T2tod6.Text & "' , "
        sql &= "[ 3todMax ]='" & T2todMax.Text & "' , "

        sql &= "[ 2tod1 ]='" & T3tod1.Text & "' , "
        sql &= "[ 2tod2 ]='" & T3tod2.Text & "' , "
        sql &= "[ 2tod3 ]='" & T3tod3.Text & "' , "
        sql &= "[ 2tod4 ]='" & T3tod4.Text & "' , "
        sql &= "[ 2tod5 ]='" & T3tod5.Text & "' , "
        sql &= "[ 2tod6 ]='" & T3tod6.Text & "' , "
        sql &= "[ 2todMax ]='" & T3todMax.Text & "' , "

        sql &= "[ 4U1 ]='" & TrunUP1.Text & "' , "
        sql &= "[ 4U2 ]='" & TrunUP2.Text & "' , "
        sql &= "[ 4U3 ]='" & TrunUP3.Text & "' , "
        sql &= "[ 4U4 ]='" & TrunUP4.Text & "' , "
        sql &= "[ 4U5 ]='" & TrunUP5.Text & "' , "
        sql &= "[ 4U6 ]='" & TrunUP6.Text & "' , "
        sql &= "[ 4Umax ]='" & TrunUPMax.Text & "' , "

        sql &= "[ 4D1 ]='" & TrunDown1.Text & "' , "
        sql &= "[ 4D2 ]='" & TrunDown2.Text & "' , "
        sql &= "[ 4D3 ]='" & TrunDown3.Text & "' , "
        sql &= "[ 4D4 ]='" & TrunDown4.Text & "' , "
        sql &= "[ 4D5 ]='" & TrunDown5.Text & "' , "
        sql &= "[ 4D6 ]='" & TrunDown6.Text & "' , "
        sql &= "[ 4Dmax ]='" & TrunDownMax.Text & "' , "
        sql &= "notify=" & CheckBox1.Checked & "' , "

        notify_un = CheckBox1.Checked
        connect(sql)

        LOG("...บันทึกค่า2ตัว...", 1)
    End Sub

    Private Sub FrmSettings2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        save()
    End Sub

End Class
