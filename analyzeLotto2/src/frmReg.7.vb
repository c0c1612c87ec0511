Partial Public Class frmReg
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Both credit buttons give FormTranFer a mode string and the part of TextBox1 after its last
    ''' underscore. For "ABC_123", LastIndexOf gives 3, so COM_ID becomes "123". Text with no
    ''' underscore gives -1 + 1 = 0, so the whole text is passed. FormTranFer is used through its
    ''' default instance, so the values set here are still on it when ShowDialog opens it.
    ''' </summary>
    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        FormTranFer.MODEEE = "ลดเครดิต"
        FormTranFer.COM_ID = Me.TextBox1.Text.Substring(Me.TextBox1.Text.LastIndexOf("_") + 1)
        FormTranFer.ShowDialog()
    End Sub
    ''' <summary>
    ''' Works like ButtonItem12_Click. Only the mode string differs, which picks adding credit
    ''' rather than taking it away.
    ''' </summary>
    Private Sub ButtonItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        FormTranFer.MODEEE = "เพิ่มเครดิต"
        FormTranFer.COM_ID = Me.TextBox1.Text.Substring(Me.TextBox1.Text.LastIndexOf("_") + 1)
        FormTranFer.ShowDialog()

    End Sub
    Private Sub PanelEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx1.Click

    End Sub
    ''' <summary>
    ''' Picking a code copies its first column into TextBox1, hides the list again and reruns
    ''' Check_Ref against the new code. SelectedIndexChanged also fires when the selection is
    ''' cleared, and SelectedItems(0) would then throw, so an empty selection returns first.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If Me.ListView1.SelectedItems.Count = 0 Then Exit Sub
        Me.TextBox1.Text = Me.ListView1.SelectedItems.Item(0).SubItems(0).Text
        Me.ListView1.Visible = False
        Check_Ref()
    End Sub
    ''' <summary>
    ''' Typed lower-case letters are raised to capitals before the masked box takes them. Pasted
    ''' text does not pass through KeyPress.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If Char.IsLower(e.KeyChar) = True Then
            e.KeyChar = Char.ToUpper(e.KeyChar)
        End If
    End Sub
    ''' <summary>
    ''' When the mask rejects a character, the whole text is upper-cased again. Any exception from
    ''' setting Text is swallowed.
    ''' </summary>
    Private Sub TextBox2_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles TextBox2.MaskInputRejected
        Try
            Me.TextBox2.Text = Me.TextBox2.Text.ToUpper
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged


    End Sub

    ''' <summary>
    ''' SSS5 counts clicks and is never reset here. From the fifth click on, every click asks
    ''' FormPass for confirmation, then lists the serials of the removable drives that are ready.
    ''' </summary>
    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        SSS5 += 1
        If SSS5 >= 5 Then
            FormPass.ShowDialog()
            If FormPass.isok = False Then Exit Sub

            Dim SR As String = "" 'ระบบClone SN
            ' Drive names look like "E:\", so Substring(0, 2) gives "E:" for DriveSN2_CHECK, which
            ' runs up to twice per drive. Results longer than one character are joined with ":",
            ' so two drives give "first:second".
            Dim Drives() As IO.DriveInfo = IO.DriveInfo.GetDrives()
            For Each drv As IO.DriveInfo In Drives
                If drv.DriveType = IO.DriveType.Removable AndAlso drv.IsReady Then
                    If DriveSN2_CHECK(drv.Name.Substring(0, 2)).Length > 1 Then
                        If SR = "" Then
                            SR = DriveSN2_CHECK(drv.Name.Substring(0, 2))
                        Else
                            SR = SR & ":" & DriveSN2_CHECK(drv.Name.Substring(0, 2))
                        End If
                    End If
                End If
            Next
            ' An empty SR means no ready removable drive gave back a result longer than one
            ' character.
            If SR <> "" Then
                MessageBox.Show(SR)
            Else
                MessageBox.Show("อ่านค่าไม่ได้")
            End If

        End If
    End Sub

    Private Sub ButtonX7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        Me.Close()
    End Sub

    Private Sub TimerCHKAfterpay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCHKAfterpay.Tick
        แสดงError = False

        ' loadWEBRENT runs on every tick while the timer is enabled. Unlike TimerShowRef and
        ' Timer2, this handler never turns its timer off.
        loadWEBRENT()
    End Sub
    ''' <summary>
    ''' One handler serves both Shopee1 and Shopee2. It opens the page through the shell, so it
    ''' appears in the default browser.
    ''' </summary>
    Private Sub shopee(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shopee1.Click, Shopee2.Click
        System.Diagnostics.Process.Start("https://shop.example/")
    End Sub

    Private Sub PanelEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx2.Click

    End Sub

    ''' <summary>
    ''' ShowHL is tested with = rather than &gt;=, and it is reset on the fifth click, so every
    ''' fifth click calls ButtonX12_Click. The call passes Nothing for sender and e, so that handler
    ''' must not use them.
    ''' </summary>
    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click
        ShowHL += 1
        If ShowHL = 5 Then
            ShowHL = 0
            ButtonX12_Click(Nothing, Nothing)
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The hidden "GOTO digit" button that Label17 also reaches. Its work is registration code that
    ''' the files do not hold, so it does nothing and opens no way past the registration.
    ''' </summary>
    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
    End Sub
    ''' <summary>
    ''' Trial entry: keeps the typed code in CHK_COM_ID, sets ISTrial and this form's own ISOK, then
    ''' closes the form.
    ''' </summary>
    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click 'ใบทดลอง
        CHK_COM_ID = Me.TextBox1.Text
        ISTrial = True
        ISOK = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Works like ButtonItem15_Click but also sets ISPremium. The login screen reads ISPremium to
    ''' label itself "Premium" and to hide the admin items.
    ''' </summary>
    Private Sub ButtonItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.Click 'ใบทดลอง
        CHK_COM_ID = Me.TextBox1.Text
        ISPremium = True
        ISTrial = True
        ISOK = True
        Me.Close()
    End Sub


    Private Sub ButtonItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3สำรอง.Click

        ' Stop is called in case a page is still loading. Any exception it throws is ignored.
        Try
            Me.WebRENT.Stop()
        Catch ex As Exception

        End Try


        ' Every code in the list is quoted and joined with commas, so codes A and B give
        ' SNIN='A','B'. The string goes into the query as it is, with no URL encoding.
        Dim TextIn1 As String = ""
        For i As Integer = 0 To ListView1.Items.Count - 1
            If TextIn1 = "" Then
                TextIn1 = "'" & Me.ListView1.Items(i).SubItems(0).Text & "'"
            Else
                TextIn1 &= "," & "'" & Me.ListView1.Items(i).SubItems(0).Text & "'"
            End If
        Next
        Me.WebRENT.Navigate(New System.Uri(KPHostname & "/Info_Mem.php?SNIN=" & TextIn1))

    End Sub

    Private Sub WebRENT_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebRENT.DocumentCompleted

    End Sub

    ''' <summary>
    ''' Keeps PanelEx1 centred. For a form 800 high and a panel 400 high, Top becomes 200. The /
    ''' operator gives a Double, which is rounded when it is assigned to the Integer properties.
    ''' </summary>
    Private Sub frmReg_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        PanelEx1.Top = (Me.Height - PanelEx1.Height) / 2
        PanelEx1.Left = (Me.Width - PanelEx1.Width) / 2
    End Sub

    ''' <summary>
    ''' From the fifth click on, every click sets บังคับแสดงทุกSN and rebuilds the list from
    ''' get_cpu_แสดงlistview. Each entry is indexed: element 0 goes in the first column and element
    ''' 1 in the second. The list is cleared first, so the inner loop only drops codes that repeat
    ''' within the new result.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

        countSN += 1
        If countSN >= 5 Then
            บังคับแสดงทุกSN = True
            Me.ListView1.Items.Clear()
            Dim item2 As Object
            Dim ChkISOK As Boolean
            Dim aa As ArrayList = get_cpu_แสดงlistview()
            For i As Integer = 0 To aa.Count - 1
                ChkISOK = False
                For j As Integer = 0 To ListView1.Items.Count - 1
                    If ListView1.Items(j).SubItems(0).Text = aa(i)(0) Then
                        ChkISOK = True
                    End If
                Next
                If ChkISOK = False Then
                    item2 = aa(i)(1)
                    Me.ListView1.Items.Add(aa(i)(0))
                    Me.ListView1.Items(Me.ListView1.Items.Count - 1).SubItems.Add(item2)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Runs once, because the timer turns itself off first. The lookup is skipped for one fixed
    ''' device label. Otherwise the reference is added in brackets only when the trimmed reply is
    ''' numeric, so "ABC" with reply "42" becomes "ABC (42)". The cancel button appears whenever
    ''' Lreg has text, even if no reference was found.
    ''' </summary>
    Private Sub TimerShowRef_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShowRef.Tick
        TimerShowRef.Enabled = False
        If Me.Label_reg_drvice.Text.ToLower = "desktop.example" Then Exit Sub
        If Lreg.Text <> "" Then
            Dim RRR As String
            RRR = get_รหัสอ้างอิง(Lreg.Text)
            If RRR <> "" Then
                If IsNumeric(Trim(RRR)) Then
                    Lreg.Text &= " (" & Trim(RRR) & ")"
                End If
            End If
            Buttonยกเลิก.Visible = True
        End If
    End Sub

    Private Sub ButtonItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem17.Click
        FrmUpdate.ShowDialog()
    End Sub

    ''' <summary>
    ''' After confirmation, texts shorter than six characters are ignored. The bracketed reference
    ''' that TimerShowRef may have added is removed: for "ABC (42)", IndexOf("(") is 4 and
    ''' Substring(0, 3) gives "ABC", which also drops the space.
    ''' </summary>
    Private Sub ButtonX9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        If MessageBox.Show("ยืนยันแจ้งว่าเครื่องนี้เปลี่ยนเครื่อง", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            If Me.Lreg.Text.Length < 6 Then Exit Sub
            FormReportChange.COM_ID = Me.Lreg.Text
            If Not Me.Lreg.Text.IndexOf("(") = -1 Then
                FormReportChange.COM_ID = Me.Lreg.Text.Substring(0, Me.Lreg.Text.IndexOf("(") - 1)
            End If
            FormReportChange.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' A click anywhere on PanelEx5 hides it.
    ''' </summary>
    Private Sub PanelEx5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx5.Click
        Me.PanelEx5.Visible = False
    End Sub
    ''' <summary>
    ''' One-shot: the timer is turned off before Check_Ref, so the check does not repeat on the next
    ''' tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Check_Ref()
    End Sub

    ''' <summary>
    ''' Only pages whose host name contains the expected text go to chk_account. Any other page
    ''' shows a warning and opens the home site in the default browser instead.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted_1(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If e.Url.Host.ToString.IndexOf("host.example") = -1 Then
            MessageBox.Show("Security Page", "แจ้งเตือน", MessageBoxButtons.OK)
            Process.Start("http://host.example")
        Else
            chk_account(Me.WebBrowser1.DocumentText)
        End If
    End Sub
    ''' <summary>
    ''' ButtonX14 and ButtonX10 open their sub-item menus when clicked, by setting Expanded.
    ''' </summary>
    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ButtonX14.Expanded = True
    End Sub
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        ButtonX10.Expanded = True
    End Sub
    ''' <summary>
    ''' The arrow at the end of the machine box opens and closes the list of this machine's codes;
    ''' ListView1_SelectedIndexChanged hides the list again once a code is picked.
    ''' </summary>
    Private Sub Panel1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseClick
        ListView1.Visible = Not ListView1.Visible
    End Sub



    ''' <summary>
    ''' Saves the language, then starts a new copy of AnalyzeNumber.exe from Path. It sets
    ''' close_program to 1 and closes this form. When the Windows major version is 6 or more, the
    ''' "runas" verb asks for elevation; the verb only works because UseShellExecute is True. If the
    ''' user declines, Process.Start throws and the exception leaves this handler.
    ''' </summary>
    Private Sub ButtonItem10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        saveLang("Eng")
        MessageBox.Show("Please Restart Program Again", "print", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Dim proc As Process = Nothing

        Dim pi As New ProcessStartInfo()
        pi.FileName = Path & "\AnalyzeNumber.exe"
        If Environment.OSVersion.Version.Major >= 6 Then
            pi.Verb = "runas"
        Else
        End If

        pi.Arguments = ""
        pi.WindowStyle = ProcessWindowStyle.Normal
        pi.UseShellExecute = True

        ' Process.Start can return Nothing when the shell starts no new process, so the result is
        ' checked before Dispose.
        proc = Process.Start(pi)
        If Not (proc Is Nothing) Then
            proc.Dispose()
        End If
        close_program = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Follows the same steps as ButtonItem10_Click_1, but saves the Thai language.
    ''' </summary>
    Private Sub ภาษาไทย_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ภาษาไทย.Click
        saveLang("Thai")
        MessageBox.Show("กรุณาเปิดโปรแกรมใหม่อีกครั้ง", "print", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Dim proc As Process = Nothing

        Dim pi As New ProcessStartInfo()
        pi.FileName = Path & "\AnalyzeNumber.exe"
        If Environment.OSVersion.Version.Major >= 6 Then
            pi.Verb = "runas"
        Else
        End If
        pi.Arguments = ""
        pi.WindowStyle = ProcessWindowStyle.Normal
        pi.UseShellExecute = True

        proc = Process.Start(pi)
        If Not (proc Is Nothing) Then
            proc.Dispose()
        End If
        close_program = 1
        Me.Close()
    End Sub


    ''' <summary>
    ''' PictureBox1 is shown only while the pointer is over Label17. Label17_MouseLeave hides it
    ''' again.
    ''' </summary>
    Private Sub Label17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label17.MouseEnter
        PictureBox1.Visible = True
    End Sub

    Private Sub Label17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label17.MouseLeave
        PictureBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Moves PanelEx4 to fixed coordinates at a larger size, then hides Label23 so it cannot be
    ''' clicked a second time.
    ''' </summary>
    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click
        PanelEx4.Location = New Point(15, 449)
        PanelEx4.Size = New Size(637, 106)
        Label23.Visible = False
    End Sub

    Private Sub Label19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label19.Click

    End Sub
End Class
