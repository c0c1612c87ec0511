' Handles the registration form's keyboard shortcuts for closing, the cleanup done on close,
' showing a referral ID taken from TextBox1, and an alternate panel layout. Closing marks the
' program to close unless ISOK is set, stops the media watcher, and clears Meshow.
Partial Public Class frmReg
    Inherits DevComponents.DotNetBar.Office2007Form

    ' ปุ่มปิดแบบลัด
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then Me.Close()
        ' PrintScreen empties the clipboard before closing the form.
        If keyData = Keys.Snapshot Then
            Clipboard.Clear()
            Me.Close()
        End If
    End Function
    Private Sub frmReg_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ISOK = False Then close_program = 1
        Try
            ' Any exception from stopping the watcher is ignored, so closing still continues.
            m_MediaConnectWatcher.Stop()
        Catch ex As Exception

        End Try
        Meshow = False

    End Sub

    Sub Check_Ref()
        Dim strRef As String = get_รหัสอ้างอิง(TextBox1.Text)
        If strRef <> "" Then
            ' The label is shown only when the trimmed reference is numeric, so " 123 " shows ID
            ' 123.
            If IsNumeric(Trim(strRef)) = True Then

                LabelRef.Text = "คุณถูกระบบแนะนำของ ID : " & Trim(strRef) & ""
                If lang = "en" Then
                    LabelRef.Text = "You are referred by ID: " & Trim(strRef) & ""
                End If
                LabelRef.Visible = True
            End If
        Else
            ' When no reference is found, the host switches between the HTTPS and HTTP values, and
            ' Timer2 is then enabled.
            If KPHostname = KPHostnameHTTPS Then
                KPHostname = KPHostnameHTTP
            Else
                KPHostname = KPHostnameHTTPS
            End If


            Timer2.Enabled = True

        End If

    End Sub

    Sub setmonly()
        If แสดงรายเดือนอย่างเดียว = True Then
            PanelEx4.Location = New Point(15, 232)
            PanelEx4.Size = New Size(637, 323)
            Label23.Visible = True
        End If
    End Sub


End Class
