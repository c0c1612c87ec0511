Partial Public Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Escape is caught here before the focused control sees it, so it closes the form from any
    ''' box; Me.Close raises FormClosing, which calls save, so leaving with Escape also writes the
    ''' settings.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Writes the 56 rate boxes and the checkbox into the single tb_COM row whose refer is '0'.
    ''' </summary>
    Sub save()
        ' Moving focus away from the box being edited and back makes it raise its Leave and
        ' Validating events before any Text is read.
        T2UP1.Focus()
        T2UP2.Focus()
        T2UP1.Focus()

        ' The placeholders are positional: the nth value after sql in the connect call below fills
        ' @p(n-1), so a new column needs its SET line and its argument at the same place.
        Dim sql As String = "update tb_COM set "
        sql &= "`2UP1`=@p0, "
        sql &= "`2UP2`=@p1, "
        sql &= "`2UP3`=@p2, "
        sql &= "`2UP4`=@p3, "
        sql &= "`2UP5`=@p4, "
        sql &= "`2UP6`=@p5, "
        sql &= "`2UPmax`=@p6, "

        ' Each bet type takes seven slots, six steps then a max, so eight types fill @p0 to @p55
        ' and the checkbox takes @p56.
        sql &= "`3UP1`=@p7, "
        sql &= "`3UP2`=@p8, "
        sql &= "`3UP3`=@p9, "
        sql &= "`3UP4`=@p10, "
        sql &= "`3UP5`=@p11, "
        sql &= "`3UP6`=@p12, "
        sql &= "`3UPmax`=@p13, "

        sql &= "`2DOwn1`=@p14, "
        sql &= "`2DOwn2`=@p15, "
        sql &= "`2DOwn3`=@p16, "
        sql &= "`2DOwn4`=@p17, "
        sql &= "`2DOwn5`=@p18, "
        sql &= "`2DOwn6`=@p19, "
        sql &= "`2DOwnMax`=@p20, "

        sql &= "`3DOwn1`=@p21, "
        sql &= "`3DOwn2`=@p22, "
        sql &= "`3DOwn3`=@p23, "
        sql &= "`3DOwn4`=@p24, "
        sql &= "`3DOwn5`=@p25, "
        sql &= "`3DOwn6`=@p26, "
        sql &= "`3DOwnMax`=@p27, "

        sql &= "`2tod1`=@p28, "
        sql &= "`2tod2`=@p29, "
        sql &= "`2tod3`=@p30, "
        sql &= "`2tod4`=@p31, "
        sql &= "`2tod5`=@p32, "
        sql &= "`2tod6`=@p33, "
        sql &= "`2todMax`=@p34, "

        sql &= "`3tod1`=@p35, "
        sql &= "`3tod2`=@p36, "
        sql &= "`3tod3`=@p37, "
        sql &= "`3tod4`=@p38, "
        sql &= "`3tod5`=@p39, "
        sql &= "`3tod6`=@p40, "
        sql &= "`3todMax`=@p41, "

        sql &= "`RUN_UP1`=@p42, "
        sql &= "`RUN_UP2`=@p43, "
        sql &= "`RUN_UP3`=@p44, "
        sql &= "`RUN_UP4`=@p45, "
        sql &= "`RUN_UP5`=@p46, "
        sql &= "`RUN_UP6`=@p47, "
        sql &= "`RUN_UPMax`=@p48, "

        sql &= "`RUN_Down1`=@p49, "
        sql &= "`RUN_Down2`=@p50, "
        sql &= "`RUN_Down3`=@p51, "
        sql &= "`RUN_Down4`=@p52, "
        sql &= "`RUN_Down5`=@p53, "
        sql &= "`RUN_Down6`=@p54, "
        sql &= "`RUN_DownMax`=@p55, "
        sql &= "`Notify_un`=@p56 "
        ' An UPDATE that matches no row changes nothing, so with no refer '0' row the values are
        ' silently not stored.
        sql &= "where refer='0'"

        ' The in-memory flag is set alongside the stored value, so it matches without a reload.
        notify_un = CheckBox1.Checked
        connect(sql, T2UP1.Text, T2UP2.Text, T2UP3.Text, T2UP4.Text, T2UP5.Text, T2UP6.Text, T2UPmax.Text, _
                T3UP1.Text, T3UP2.Text, T3UP3.Text, T3UP4.Text, T3UP5.Text, T3UP6.Text, T3UPmax.Text, _
                T2DOwn1.Text, T2DOwn2.Text, T2DOwn3.Text, T2DOwn4.Text, T2DOwn5.Text, T2DOwn6.Text, T2DOwnMax.Text, _
                T3Down1.Text, T3Down2.Text, T3Down3.Text, T3Down4.Text, T3Down5.Text, T3Down6.Text, T3DownMax.Text, _
                T2tod1.Text, T2tod2.Text, T2tod3.Text, T2tod4.Text, T2tod5.Text, T2tod6.Text, T2todMax.Text, _
                T3tod1.Text, T3tod2.Text, T3tod3.Text, T3tod4.Text, T3tod5.Text, T3tod6.Text, T3todMax.Text, _
                TrunUP1.Text, TrunUP2.Text, TrunUP3.Text, TrunUP4.Text, TrunUP5.Text, TrunUP6.Text, TrunUPMax.Text, _
                TrunDown1.Text, TrunDown2.Text, TrunDown3.Text, TrunDown4.Text, TrunDown5.Text, TrunDown6.Text, TrunDownMax.Text, _
                CheckBox1.Checked)

        LOG("...บันทึกค่า2ตัว...", 1)
    End Sub

    ''' <summary>
    ''' e.Cancel is never set, so the form always closes after saving.
    ''' </summary>
    Private Sub FrmSettings2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        save()
    End Sub

End Class
