Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Net
Imports System.Text
Imports System.IO
Partial Public Class frmReg
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Covers manual key entry and the online activation flow, and adds three fixed buttons to
    ''' FlowLayoutPanel1. ButtonX2_Click accepts a key in TextBox2 if it equals the MD5 of a machine
    ''' ID from cpu_ตรวจสอบ plus RegPro, or of ID, RegPro and "0" for premium. An accepted key is
    ''' stored in the registry and in a 52.png file in Path, and the form closes. ActivateOnline
    ''' reads the "before" file from the FTP host through the download routines. It may ask for a
    ''' six-character ID, checks who claimed it, uploads the ID with Writekey1 and Writekey2, and
    ''' then submits the computed key through ButtonX2_Click.
    ''' </summary>
    Sub addKP()
        FlowLayoutPanel1.Controls.Clear()
        Dim t As Object = New DevComponents.DotNetBar.ButtonX
        Dim t2 As Object = New DevComponents.DotNetBar.ButtonX
        Dim b As Object = New DevComponents.DotNetBar.ButtonX
        t.AccessibleRole = Windows.Forms.AccessibleRole.PushButton
        t.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        t.Image = My.Resources.krungsri
        t.ImageFixedSize = New System.Drawing.Size(20, 20)
        t.Location = New System.Drawing.Point(2, 0)
        t.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        t.Name = "ButtonX1"
        t.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        t.Size = New System.Drawing.Size(87, 28)
        t.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        t.TabIndex = 0
        t.Text = "ย่อยทั้งหมด"
        t.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left


        t2.AccessibleRole = Windows.Forms.AccessibleRole.PushButton
        t2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        t2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        t2.Location = New System.Drawing.Point(89, 0)
        t2.Margin = New System.Windows.Forms.Padding(0)
        t2.Name = "ButtonX2"
        t2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        t2.Size = New System.Drawing.Size(123, 28)
        t2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        t2.TabIndex = 1
        t2.Text = "ย่อยสดเลขอั้น(บน/ล่าง)"

        b.AccessibleRole = Windows.Forms.AccessibleRole.PushButton
        b.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        b.Location = New System.Drawing.Point(212, 0)
        b.Margin = New System.Windows.Forms.Padding(0)
        b.Name = "ButtonX4"
        b.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        b.Size = New System.Drawing.Size(50, 28)
        b.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        b.TabIndex = 2
        b.Text = "สิ้นสุด"
        b.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left

        FlowLayoutPanel1.Controls.Add(t)
        FlowLayoutPanel1.Controls.Add(t2)
        FlowLayoutPanel1.Controls.Add(b)

    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The literal RegCode "20M" stops registration with a message and reveals ButtonX11.
        If RegCode = "20M" Then
            MessageBox.Show("ท่านยืนยัน CPU ผ่อนสูงสุดแล้ว !!", "ยืนยัน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ButtonX11.Visible = True
            Exit Sub
        End If
        If TextBox2.Text <> "" Then
            ' Double quotes are stripped first, so a key pasted with quotes compares like a bare
            ' key.
            TextBox2.Text = TextBox2.Text.Replace("""", "")
        End If
        ' A key equal to this fixed hex literal, with hyphens ignored, is not registered. It only
        ' reveals ButtonX12 and ButtonX13 and clears the input.
        If TextBox2.Text.Replace("-", "") = "1AFB571BA71BD47635FBE630BDD43D32" Then
            ButtonX12.Visible = True
            ButtonX13.Visible = True
            TextBox2.Text = ""
            Exit Sub
        End If
        Dim vv As Boolean = False
        ' The comparison ignores hyphens, so a key typed in groups matches the 32-character hash.
        ' Both loops scan every ID. The premium loop runs second, so its match overrides a
        ' standard match, and if several IDs match, the last one becomes REG_COM_CODE.
        For i As Integer = 0 To cpu_ตรวจสอบ.Count - 1
            If CalculateMD5(cpu_ตรวจสอบ(i) & RegPro) = TextBox2.Text.Replace("-", "") Then
                REG_COM_CODE = cpu_ตรวจสอบ(i)
                vv = True
                ISPremium = False
            End If
        Next

        For i As Integer = 0 To cpu_ตรวจสอบ.Count - 1
            If CalculateMD5(cpu_ตรวจสอบ(i) & RegPro & "0") = TextBox2.Text.Replace("-", "") Then
                REG_COM_CODE = cpu_ตรวจสอบ(i)
                vv = True
                ISPremium = True
            End If
        Next

        ' When SUNDAY is set, one more fixed key is accepted after hyphens and the sequence
        ' quote-1 are removed. This path leaves REG_COM_CODE and ISPremium unchanged.
        If SUNDAY = True Then
            If TextBox2.Text.Replace("-", "").Replace("""1", "") = "5266574C3BD552A31C3F1EA06987E096" Then
                vv = True
            End If
        End If

        If vv = True Then
            Dim MyReg As Microsoft.Win32.RegistryKey
            ' Writing under LocalMachine needs write access to that hive. If the open or the write
            ' throws, the exception leaves this handler, and RegCode and the file are not updated.
            MyReg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\", True)
            MyReg.SetValue("SN-K1", TextBox2.Text.Replace("-", "").Replace("""1", ""))

            MessageBox.Show("ยืนยันการติดตั้งสำเร็จ key=:" & TextBox2.Text & "")
            ' The stored RegCode is the normalized key, so the next load compares it with the hash
            ' strings directly.
            RegCode = TextBox2.Text.Replace("-", "").Replace("""1", "")
            ReadSettingsConfig()
            ISTrial = False
            ISOK = True
            ' Path must already end with a backslash. ActivateOnline sets it that way before
            ' calling this handler. An old file is deleted and a new one written that contains
            ' only the key text.
            If System.IO.File.Exists(Path & "52.png") = True Then
                System.IO.File.Delete(Path & "52.png")
            End If

            Dim outfile As New StreamWriter(Path & "52.png")
            outfile.Write(RegCode)
            outfile.Close()

            Me.Close()

        Else
            MessageBox.Show("ยืนยันการติดตั้งไม่สำเร็จ key=:")

        End If

    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.ShowDialog()
        TextBox2.Text = OpenFileDialog1.FileName

    End Sub
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Setting Expanded opens the button's drop-down items on a plain click.
        ButtonX1.Expanded = True
    End Sub


    Private Sub ButtonX4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' ISOK is left False for the code that checks it after the form closes.
        ISOK = False
        Me.Close()
    End Sub
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ISOK = True
        Me.Close()
    End Sub
    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ButtonX3.Expanded = True
    End Sub


    Public Sub ActivateOnline(ByVal hostname As String)
        ' Path becomes the executable's folder with its trailing backslash. For example,
        ' C:\App\x.exe gives C:\App\.
        Path = System.Reflection.Assembly.GetExecutingAssembly().Location
        Path = Path.Substring(0, Path.LastIndexOf("\") + 1)

        ' downloadM_Before replaces ACT_NOW only when the download succeeds. If the file for this
        ' ID already contains the ID itself, the ID prompt is skipped and the standard key for the
        ' first ID is submitted.
        downloadM_Before(hostname)

        If ACT_NOW = TextBox1.Text Then
            TextBox2.Text = CalculateMD5(cpu_ตรวจสอบ(0) & RegPro)
            ButtonX2_Click(Nothing, Nothing)
            Exit Sub
        End If

        ss = InputBox("โปรดระบุ ID", "โปรดระบุ ID")
        ' Pressing Cancel returns an empty string, which also fails this exact-length test of 6.
        If ss.ToString.Length <> 6 Then
            MessageBox.Show("กรุณาระบุเลข ID ให้ครบ 6 ตัว")
            Exit Sub
        End If

        ' UpdateUr2 is shared state: downloadM reads from it and Writekey1 uploads to it. It must
        ' be set before either is called.
        UpdateUr2 = "" & hostname & "/Temp/actionReReg1.aspx?ID=" & ss & ""

        ' If downloadM fails, fromserver keeps its earlier value, which is the fixed text from the
        ' load handler unless something changed it. The claimed-ID branch below then reports that
        ' value.
        downloadM()
        If fromserver = "VQA" Then
            MessageBox.Show("ยืนยันการติดตั้งไม่สำเร็จ ติดต่อขอใบยืนยัน(ลงทะเบียน)ใหม่(ปิดโปรแกรมแล้วเปิดใหม่)")
            Exit Sub
        End If
        ' An empty reply means nobody has claimed the ID yet. After confirmation, both uploads
        ' record this machine before the key is submitted.
        If fromserver = "" Then
            If MessageBox.Show("คุณยังไม่เปิดใช้งาน โปรแกรมนี้มาก่อน คุณต้องการ เปิดใช้งาน โปรแกรมนี้หรือไม่ (หลังจากสมัครบริการ)", "ยืนยันการเป็นลูกค้า", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.Yes Then


                Writekey1(hostname)
                Writekey2(hostname)

                TextBox2.Text = CalculateMD5(cpu_ตรวจสอบ(0) & RegPro)
                ButtonX2_Click(Nothing, Nothing)
            End If
            Exit Sub
        End If
        ' A reply naming a different ID means another machine holds this activation, so nothing is
        ' uploaded.
        If fromserver <> TextBox1.Text Then

            MessageBox.Show("ยืนยันการติดตั้งไม่สำเร็จ เพราะ ID ถูกชิงไปติดตั้ง โดย id=" & fromserver)
            Exit Sub
        End If

        Writekey1(hostname)
        Writekey2(hostname)
        TextBox2.Text = CalculateMD5(cpu_ตรวจสอบ(0) & RegPro)
        ButtonX2_Click(Nothing, Nothing)

    End Sub

    Public Sub Writekey1(ByVal hostname As String)

        ' The upload goes to the same URL that downloadM just read. The next lookup of this ID
        ' therefore returns this machine's ID. Note that "true" is added to the FTP user name.
        Dim request As FtpWebRequest = DirectCast(WebRequest.Create(UpdateUr2), FtpWebRequest)
        request.Credentials = New NetworkCredential(FtpUsername & "true", FtpPassowrd)

        request.Method = WebRequestMethods.Ftp.UploadFile
        ' The ID is encoded as ASCII, so any non-ASCII character is sent as "?". Closing the
        ' request stream is what finishes the upload.
        Dim bFile As Byte() = System.Text.Encoding.ASCII.GetBytes(TextBox1.Text)
        Dim reqStream As IO.Stream = request.GetRequestStream()
        reqStream.Write(bFile, 0, bFile.Length)
        reqStream.Close()
        reqStream.Dispose()


    End Sub

End Class
