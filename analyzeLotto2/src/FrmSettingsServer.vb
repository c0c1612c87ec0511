''' <summary>
''' Edits server.ini, a one-line file at the Path prefix that tells the program where its data
''' lives: either a lone value from Tcode (combo index 0) or a pipe-separated record of location,
''' user, password, database name and mode text. The Load handler reads the file's last line back
''' into the controls and picks the combo mode from the line's shape, the combo's change handler
''' enables or hides the credential fields, and ButtonX3_Click writes the controls back. Each write
''' path first checks the file's read-only attribute, which ButtonX6 toggles and CHK_FILE shows. The
''' menu actions that move the data save through ButtonX3_Click and then close frmMain1, so the new
''' setting takes effect only after a restart.
''' </summary>
Public Class FrmSettingsServer


    ''' <summary>
    ''' Escape closes the form; returning True marks the key as handled so it is not passed on to
    ''' the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Counts clicks on Label2; once it reaches 5, further clicks open the decrypt prompt instead.
    ''' It is never reset while the form lives.
    ''' </summary>
    Dim NC As Integer = 0
    Sub save()
        
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
   
    End Sub

    Private Sub FrmSettingsServer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
   
    End Sub
    Private Sub FrmSettingsServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
        ' Setting index 0 here runs the change handler, which clears and disables the credential
        ' boxes before the file is read.
        ComboBox1.SelectedIndex = 0

        '-----------สร้างไฟล์ ถ้ายังไม่มี---------
        If Not System.IO.File.Exists(Path + "server.ini") Then
            Dim f As System.IO.StreamWriter
            f = System.IO.File.CreateText(Path + "server.ini")
            f.WriteLine()
            f.Close()
        End If
        Try

            If System.IO.File.Exists("d:\Pilotdb_new.mdb") Then
                ButtonX4.Visible = True
            Else
                ButtonX4.Visible = False
            End If
        Catch ex As Exception

        End Try


        'เลือกขนาดการเก็บ--------------------
        Dim str As String()
        ' Only the last line read survives the loop, so a multi-line file is judged by its final
        ' line alone.
        Dim sr As New System.IO.StreamReader(Path + "server.ini", System.Text.Encoding.Default)
        Dim strline As String
        Do Until sr.Peek() = -1
            strline = sr.ReadLine()
            str = strline.Split("|"c)
        Loop
      
        'ตรวจว่ามีอักษรสำคัญมั๊ยถ้าไม่มี ให้บอกไม่ใช่รูปแบบเก่า
        sr.Close()
        sr = Nothing

        ' The mode is recovered from the line's shape: no '|' means index 0; a line containing the
        ' mode literal, which the save writes from ComboBox1.Text as the fifth field, means index
        ' 2; any other piped line means index 1.
        If strline.IndexOf("|") = -1 Then
            'มีแบบ Oldmodel มากกว่า
            ComboBox1.SelectedIndex = 0
            If strline = "" Or strline = "" Then
                Tcode.Text = ""
            Else
                Tcode.Text = strline
            End If

            ButtonX4.Visible = False
            ButtonX5.Enabled = True
        ElseIf Not strline.IndexOf("โหมดเก็บที่เครื่องอื่น") = -1 Then
            'รอเลือกว่ากลุ่มไหน 
            ComboBox1.SelectedIndex = 2
            ' For "\\host\dc_server|sa|pw|pilotdb|mode", fields 0 to 3 fill location, user,
            ' password and database name.
            Tcode.Text = str(0)
            TextBox_user.Text = str(1)
            TextBox_password.Text = str(2)
            ' A line with only three fields makes str(3) throw, and the database name then falls
            ' back to "pilotdb".
            Try
                Tdbname.Text = str(3)
            Catch ex As Exception
                Tdbname.Text = "pilotdb"
            End Try
            ButtonX4.Visible = True
            ButtonX5.Enabled = False


        Else
            'มีแบบ Oldmodel มากกว่า
            ComboBox1.SelectedIndex = 1
            Tcode.Text = str(0)
            TextBox_user.Text = str(1)
            TextBox_password.Text = str(2)
            Try
                Tdbname.Text = str(3)
            Catch ex As Exception
                Tdbname.Text = "pilotdb"
            End Try
            ButtonX4.Visible = True
            ButtonX5.Enabled = False


        End If

        ' Refreshes ButtonX6's caption to the file's current read-only state.
        CHK_FILE()
    End Sub

    'Shortcut run
    Shared Sub RunCommandCom(ByVal command As [String], ByVal arguments As [String], ByVal permanent As Boolean)
        Dim p As New Process()
        Dim pi As New ProcessStartInfo()
        ' cmd.exe with /K keeps the console open after the command runs; /C closes it when the
        ' command finishes.
        pi.Arguments = " " + (If(permanent = True, "/K", "/C")) + " " & command & " " & arguments
        pi.FileName = "cmd.exe"
        p.StartInfo = pi
        p.Start()
    End Sub

    Public Function CreateShare(ByVal Desc As String, ByVal sharename As String, ByVal path As String, ByVal server As String) As String
        Try
            ' Binds to the WMI Win32_Share class on the given server and calls its Create method;
            ' Type 0 asks for a disk-drive share.
            Dim ComputerShare As String = "\\" & server & "\root\cimv2"
            Dim MyComputerShare As New System.Management.ManagementClass(ComputerShare, "Win32_Share", Nothing)
            Dim InPutShare As System.Management.ManagementBaseObject = MyComputerShare.GetMethodParameters("Create")
            InPutShare("Access") = Nothing
            InPutShare("Description") = Desc
            InPutShare("Name") = sharename
            InPutShare("Path") = path
            InPutShare("Type") = 0
            Dim OutPutShare As System.Management.ManagementBaseObject = MyComputerShare.InvokeMethod("Create", InPutShare, Nothing)
            ' Returns WMI's ReturnValue as text, "0" meaning success; on an exception the error is
            ' shown and 1 is returned, converted to "1".
            Return OutPutShare.Properties("ReturnValue").Value.ToString
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return 1
        End Try
    End Function

    
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 needs only the location, so credentials are cleared and locked and ButtonX5
        ' (open the file) is enabled; other modes need user, password and database name.
        If ComboBox1.SelectedIndex = 0 Then
            TextBox_user.Text = ""
            TextBox_password.Text = ""
            TextBox_user.Enabled = False
            TextBox_password.Enabled = False
            LabelX4.Visible = False
            Tdbname.Visible = False
            ButtonX4.Visible = False
            ButtonX5.Enabled = True

            
        Else
            TextBox_user.Enabled = True
            TextBox_password.Enabled = True
            LabelX4.Visible = True
            Tdbname.Visible = True
            'เผื่อไม่ได้เลือกชื่อdbแก้ให้ด้วย
            If Tdbname.Text = "" Then
                Tdbname.Text = "pilotdb"
            End If
            ButtonX4.Visible = True
            ButtonX5.Enabled = False
        End If
    End Sub

    Private Sub PanelEx5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelEx5.Click
     
    End Sub
    ' btn cancel
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ' Bitwise And isolates the ReadOnly flag, so the check holds whatever other attributes the
        ' file has.
        If (System.IO.File.GetAttributes(Path + "server.ini") And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
            MessageBox.Show("ขณะนี้ การตั้งค่าเป็น ReadOnly จะไม่สามารถ แก้ไขหรือบันทึก ไฟล์ ini ได้ โปรดยกเลิก คลิกขวา และกดเลือก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            ' Resets to index 0 with an empty location, so the saved file holds a blank line and
            ' the next load stays in index 0.
            ComboBox1.SelectedIndex = 0

            Tcode.Text = ""
            Shell("แสดงidcpu.exe", AppWinStyle.MinimizedFocus)
            ' Saves through the Save button's handler with null arguments, then closes the main
            ' form so the program starts again with the new setting.
            ButtonX3_Click(Nothing, Nothing)
            MessageBox.Show("โปรแกรมจะทำการปิดตัวเองหลังจากเปลี่ยนเรียบร้อยแล้ว โปรดเปิดโปรแกรมขึ้นมาใหม่ อีกครั้ง")
            frmMain1.Close()
        End If
    End Sub
    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stores the chosen file's full path as the index 0 location and saves it the same way as
        ' the reset above.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ComboBox1.SelectedIndex = 0
            Tcode.Text = OpenFileDialog1.FileName
            Shell("แสดงidcpu.exe", AppWinStyle.MinimizedFocus)
            ButtonX3_Click(Nothing, Nothing)
           
            MessageBox.Show("โปรแกรมจะทำการปิดตัวเองหลังจากเปลี่ยนเรียบร้อยแล้ว โปรดเปิดโปรแกรมขึ้นมาใหม่ อีกครั้ง")
            frmMain1.Close()

        End If
    End Sub
    'ย้ายเก็บข้อมูลที่เครื่องลูกข่าย
    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
       
        If (System.IO.File.GetAttributes(Path + "server.ini") And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
            MessageBox.Show("ขณะนี้ การตั้งค่าเป็น ReadOnly จะไม่สามารถ แก้ไขหรือบันทึก ไฟล์ ini ได้ โปรดยกเลิก คลิกขวา และกดเลือก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
     
        Else

            Dim localpath = Path.Substring(0, Path.Length - 1)
            ComboBox1.SelectedIndex = 0
            ' เช็ค H หรือ E
            Dim disk As String = "E:"
            If System.IO.Directory.Exists("H:") Then
                disk = "H:"
            End If
            If disk = "E:" Then
                If System.IO.Directory.Exists("I:") Then
                    disk = "I:"
                End If
            End If
            If disk = "E:" Then
                If System.IO.Directory.Exists("D:") Then
                    disk = "D:"
                End If
            End If

            Dim path1 = Path + "server.ini"
            Dim path2 = disk + "\dc_server\server.ini"
            '-สร้างโฟลเดอร์ ถ้ายังไม่มี
            If Not System.IO.Directory.Exists(disk + "\dc_server") Then
                Dim username As String = "System"
                Dim dS As New System.Security.AccessControl.DirectorySecurity
                ' Grants the "System" account Modify rights inherited by both subfolders and files
                ' of the new folder.
                dS.AddAccessRule(New System.Security.AccessControl.FileSystemAccessRule("System", System.Security.AccessControl.FileSystemRights.Modify, System.Security.AccessControl.InheritanceFlags.ContainerInherit Or System.Security.AccessControl.InheritanceFlags.ObjectInherit, System.Security.AccessControl.PropagationFlags.None, System.Security.AccessControl.AccessControlType.Allow))
                System.IO.Directory.CreateDirectory(disk + "\dc_server", dS)
            End If
            '--สร้างไฟล์ถ้ายังไม่มี--
            If System.IO.File.Exists(path1) Then
                ' Copies the local settings only when the share has none yet, so a server.ini
                ' already in the share is kept.
                If Not System.IO.File.Exists(path2) Then
                    System.IO.File.Copy(path1, path2)
                End If
            End If

            Dim srvcode = Net.Dns.GetHostName()
            ' Shares the folder under the name dc_server and points this machine's location at the
            ' UNC path \\hostname\dc_server before saving.
            Shell("net share dc_server=" + disk + "\dc_server", AppWinStyle.MinimizedFocus)
            Tcode.Text = "\\" + srvcode + "\dc_server"

            ButtonX3_Click(Nothing, Nothing)
            MessageBox.Show("กรุณาให้ลูกข่ายกด ปุ่ม สแกน แล้ว เลือกให้เข้าที่ \\" + srvcode + "\dc_server", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

            MessageBox.Show("โปรแกรมจะทำการปิดตัวเองหลังจากเปลี่ยนเรียบร้อยแล้ว โปรดเปิดโปรแกรมขึ้นมาใหม่ อีกครั้ง")
            frmMain1.Close()

        End If

    End Sub


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ButtonX1.Expanded = True
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click

        Dim Process As Process = Nothing
        Dim Info As ProcessStartInfo = New ProcessStartInfo

        Info.FileName = Path + "dc_server.exe"

        ' On Windows major version 6 and later the "runas" verb requests elevation; the verb only
        ' works because UseShellExecute is True.
        If System.Environment.OSVersion.Version.Major >= 6 Then
            Info.Verb = "runas" ' Windows Vista or higher
        Else
            ' No need to prompt for Elevation
        End If

        Info.Arguments = ""
        Info.WindowStyle = ProcessWindowStyle.Normal
        Info.UseShellExecute = True

        ' Start the process
        Try
            Process = Process.Start(Info)
            ' Dispose frees only this program's handle to the process; the started server keeps
            ' running. A missing file or a declined elevation prompt ends in the catch.
            If Not Process Is Nothing Then Process.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        
        Dim Process As Process = Nothing
        Dim Info As ProcessStartInfo = New ProcessStartInfo

        Info.FileName = Path + "pl_server.exe"

        ' Same launch as ButtonItem4, for pl_server.exe in the Path folder.
        If System.Environment.OSVersion.Version.Major >= 6 Then
            Info.Verb = "runas" ' Windows Vista or higher
        Else
            ' No need to prompt for Elevation
        End If

        Info.Arguments = ""
        Info.WindowStyle = ProcessWindowStyle.Normal
        Info.UseShellExecute = True

        ' Start the process
        Try
            Process = Process.Start(Info)
            If Not Process Is Nothing Then Process.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
     
    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' -----บันทึก ini-----
        If (System.IO.File.GetAttributes(Path + "server.ini") And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
            MessageBox.Show("ขณะนี้ การตั้งค่าเป็น ReadOnly จะไม่สามารถ แก้ไขหรือบันทึก ไฟล์ ini ได้ โปรดยกเลิก คลิกขวา และกดเลือก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        If ComboBox1.SelectedIndex = 0 Then
            Dim f As System.IO.StreamWriter
            ' CreateText replaces the whole file, so the single line written becomes the file's
            ' entire content.
            f = System.IO.File.CreateText(Path + "server.ini")
            f.WriteLine(Tcode.Text)
            f.Close()

            MessageBox.Show("บันทึกรายการแล้ว")
        Else
            ' Both credentials must be non-empty before anything is written; an empty password
            ' leaves the file untouched.
            If TextBox_user.Text = "" Then
                MessageBox.Show("ใส่ข้อมูลผู้ใช้ด้วย")
                TextBox_user.Focus()
                Exit Sub
            ElseIf TextBox_password.Text = "" Then
                MessageBox.Show("ใส่รหัสผ่านด้วย")
                TextBox_password.Focus()

            Else

                Dim f As System.IO.StreamWriter
                f = System.IO.File.CreateText(Path + "server.ini")
                ' Field order must match what the Load handler reads: location, user, password,
                ' database name, then the mode text that the load searches for.
                f.WriteLine(Tcode.Text & "|" & TextBox_user.Text & "|" & TextBox_password.Text & "|" & Tdbname.Text & "|" & ComboBox1.Text)
                f.Close()
                MessageBox.Show("บันทึกรายการแล้ว")

            End If


        End If

        '--- END save ----

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            ' NullChar turns masking off so the password shows as plain text.
            TextBox_password.PasswordChar = ControlChars.NullChar
        Else
            TextBox_password.PasswordChar = "•"
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' TopMost is dropped for the message box and restored after, so the form does not cover
        ' it.
        TopMost = False
        ' Text containing "{{" counts as already encrypted and is copied unchanged; other text is
        ' encrypted and copied with a "{{" prefix, the marker used to tell encrypted passwords
        ' apart.
        If TextBox_password.Text.IndexOf("{{") <> -1 Then
            MessageBox.Show("เนื่อง พาสเวิด" & TextBox_password.Text & "ใส่ข้อความ {{}} ไม่สามารถถอดรหัสได้ ข้อความต้นฉบับได้ทำการคัดลอกไว้ให้แล้ว")
            Clipboard.SetText(TextBox_password.Text)
        Else
            Dim scrs = Form_เข้ารหัส.Encrypt1(TextBox_password.Text, "ENCRYPTION_KEY_PLACEHOLDER")
            MessageBox.Show(">> " & scrs & " <<" & vbCrLf & "ในขั้นตอนการเข้ารหัสมีการแปลงให้ ลัก ษณ พิเศษ ด้วย หากไม่ต้องการ me แบบนี้ ต้องใส่ข้อความ {{ }} คลุมด้วยนะ")
            Clipboard.SetText("{{" & scrs)
        End If
        TopMost = True

    End Sub

    Private Sub TextBox_password_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_password.TextChanged
        Try
            ' A password starting with "{{" is shown plainly, since it is already in encrypted
            ' form; any other text is masked. This overrides the CheckBox1 setting on each edit.
            If TextBox_password.Text.IndexOf("{{") = 0 Then
                TextBox_password.PasswordChar = ControlChars.NullChar
            Else
                TextBox_password.PasswordChar = "•"
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        TopMost = False
        Dim namefile As String
        namefile = Tcode.Text
        ' Opens the location with its associated program, which only makes sense when Tcode names
        ' an existing file, as in index 0.
        If System.IO.File.Exists(Tcode.Text) Then
            Process.Start(Tcode.Text)
        Else
            MsgBox("ชื่อไฟล์ไม่ถูกต้อง")
        End If

        TopMost = True
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click

        ' ไฟล์มี read only หรือยัง ถ้าไม่ให้ทำ read only ถ้าให้ยกเลิกให้
        If (System.IO.File.GetAttributes(Path + "server.ini") And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
            ' Attributes are replaced outright, not combined, so any other attributes on the file
            ' are cleared when it is toggled.
            Dim attributes As System.IO.FileAttributes = IO.FileAttributes.Normal
            System.IO.File.SetAttributes(Path + "server.ini", attributes)
        Else
            Dim attributes As System.IO.FileAttributes = IO.FileAttributes.ReadOnly
            System.IO.File.SetAttributes(Path + "server.ini", attributes)
        End If
        CHK_FILE()
    End Sub

    ''' <summary>
    ''' Public so other code can refresh the caption; the Load handler and ButtonX6 call it after
    ''' the attribute may have changed.
    ''' </summary>
    Public Sub CHK_FILE()

        If (System.IO.File.GetAttributes(Path + "server.ini") And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
            ButtonX6.Text = "Read Only"
        Else
            ButtonX6.Text = "Writeable"
        End If
    

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' With NC starting at 0, clicks one to five only raise it to 5; from the sixth click on,
        ' the prompts appear.
        If NC >= 5 Then
            TopMost = False
            Dim t As Object = InputBox("XxX")
            ' Only an exact match of the first input opens a second prompt, whose text is
            ' decrypted with the same key that ButtonX4 encrypts with and copied to the clipboard.
            If t = "432888" Then
                t = InputBox("XxX")
                t = Form_เข้ารหัส.Decrypt1(t, "ENCRYPTION_KEY_PLACEHOLDER")
                Clipboard.SetText(t)
                MessageBox.Show("แล้ว กด Ctrl+V เพื่อเรียกใช้งานข้อความที่ถอดรหัสไว้")
            End If
            TopMost = True
        Else
            NC = NC + 1
        End If

    End Sub

    Private Sub Label2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.DoubleClick

    End Sub
End Class
