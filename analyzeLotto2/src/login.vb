Imports System.IO
Imports System.Net

Public Class login

    ''' <summary>
    ''' Fills the login fields from PASS_LOG.txt in the program folder. Each line is decrypted with
    ''' Form_เข้ารหัส.Decrypt1 and split on "|". Only the last line's result outlives the loop, so
    ''' "user|pass" fills User and Pass with those trimmed values. With no file, the method returns
    ''' with CheckBox1 unchecked. An empty file leaves str as Nothing, and a line with no "|" has no
    ''' str(1); the Try below catches both, so the box stays unchecked.
    ''' </summary>
    Sub load_password()

        CheckBox1.Checked = False
        Dim line As String
        Dim str() As String
        If File.Exists(LottoModule.Path & "\PASS_LOG.txt") = False Then Exit Sub

        ' The file is read with the system's default ANSI encoding.
        Dim objreader As New StreamReader(LottoModule.Path & "\PASS_LOG.txt", System.Text.Encoding.Default)
        Do While objreader.Peek() <> -1
            line = objreader.ReadLine()
            str = Form_เข้ารหัส.Decrypt1(line, "pass123456").Split("|"c)
        Loop
        objreader.Close()
        objreader = Nothing

        ' CheckBox1 is ticked only after both fields are filled. A ticked box makes check_password
        ' save the credentials again after a successful login.
        Try
            User.Text = Trim(str(0))
            Pass.Text = Trim(str(1))
            CheckBox1.Checked = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks the typed name and password with a parameterised query through connect. With no row,
    ''' it shows a message in the current language, logs the failure and returns with the form still
    ''' open. On success it copies the row into the login_ globals and saves or deletes the
    ''' remembered credentials. It then loads the Person record, sets which main-window items show
    ''' for the role, fills the database labels and closes the form.
    ''' </summary>
    Sub check_password()

        Dim dt As DataSet
        dt = connect("select * from Username WHERE username=@p0 and password=@p1 ", User.Text, Pass.Text)

        If dt.Tables(0).Rows.Count = 0 Then

            If lang = "th" Then
                MessageBox.Show("องชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง {กรุณาตรวจสอบใหม่อีกครั้ง}")

            Else
                MessageBox.Show("Invalid username or password. Please try again dear.")

            End If

            ' The log entry holds the user name but not the typed password.
            LOG("Invalid username = " & User.Text & " or PasswordLOGIN Fail Dialy", True)
            Exit Sub

        End If

        ' If several rows match, only the first is used.
        login_username = dt.Tables(0).Rows(0)("username")
        login_password = dt.Tables(0).Rows(0)("password")
        login_Name = dt.Tables(0).Rows(0)("Name")
        login_ID = dt.Tables(0).Rows(0)("Memno")


        ' With the box ticked the credentials are saved. With it unticked, any saved file is
        ' deleted so the next load_password finds nothing; a failed delete is ignored.
        If CheckBox1.Checked = True Then
            save_login(User.Text, Pass.Text)

        Else
            If File.Exists(LottoModule.Path & "\PASS_LOG.txt") = True Then
                Try
                    File.Delete(LottoModule.Path & "\PASS_LOG.txt")
                Catch ex As Exception

                End Try
            End If
        End If


        ' If no Person row exists, Rows(0) throws and รหัสบุคคลแสดง gets the not-found text. That
        ' text decides the visibility block below. The extra name columns are read in order, so
        ' the first missing one skips the rest, and those keep their earlier values.
        Dim p2 As DataSet = connect("select * from Person where Memno ='" & dt.Tables(0).Rows(0)("Memno") & "'")
        Try
            รหัสบุคคลแสดง = p2.Tables(0).Rows(0)("Name").ToString
        Catch ex As Exception
            รหัสบุคคลแสดง = "ไม่พบผู้ใช้นี้"
        End Try
        Try
            รหัสบุคคลแสดง2 = p2.Tables(0).Rows(0)("Name2").ToString()
            รหัสบุคคลแสดง3 = p2.Tables(0).Rows(0)("N3").ToString()
            รหัสบุคคลแสดง4 = p2.Tables(0).Rows(0)("N4").ToString()
            รหัสบุคคลแสดง5 = p2.Tables(0).Rows(0)("N5").ToString()
            รหัสบุคคลแสดง6 = p2.Tables(0).Rows(0)("N6").ToString()
            รหัสบุคคลแสดง7 = p2.Tables(0).Rows(0)("N7").ToString()
            รหัสบุคคลแสดง8 = p2.Tables(0).Rows(0)("N8").ToString()
            รหัสบุคคลแสดง9 = p2.Tables(0).Rows(0)("N9").ToString()
            รหัสบุคคลแสดง10 = p2.Tables(0).Rows(0)("N10").ToString()
        Catch ex As Exception
        End Try

        ชื่อเครื่องหลัก = Dns.GetHostName()

        ' ชื่อเครื่องหลัก was set to the host name just above. It changes only when a Person row
        ' was found.
        LOG("User = " & login_username, True)

        ' Of the four items set here, only RibbonBar11 keeps this value. The role branches below
        ' set RibbonTabItem4, ButtonItem50 and RibbonBar4 again.
        If รหัสบุคคลแสดง <> "ไม่พบผู้ใช้นี้" Then
            ชื่อเครื่องหลัก = p2.Tables(0).Rows(0)("Name").ToString() & " LOGIN = " & login_Name
            frmMain1.RibbonTabItem4.Visible = False
            frmMain1.ButtonItem50.Visible = False
            frmMain1.RibbonBar4.Visible = False
            frmMain1.RibbonBar11.Visible = False
        Else
            frmMain1.RibbonTabItem4.Visible = True
            frmMain1.ButtonItem50.Visible = True
            frmMain1.RibbonBar4.Visible = True
            frmMain1.RibbonBar11.Visible = True
        End If

        ' Falls back to the host name if the name built from the Person row is empty.
        If ชื่อเครื่องหลัก = "" Then
            ชื่อเครื่องหลัก = Dns.GetHostName()
        End If

        ' A "mouse" column equal to "MASTER", in any case, shows the full admin set and sets
        ' program_login_mode to "MASTER". The delete-all-machines items stay hidden even then.
        If dt.Tables(0).Rows(0)("mouse").ToString.ToUpper = "MASTER" Then
            frmMain1.ลบทุกเครื่อง.Visible = False
            frmMain1.ลบทุกเครื่อง2.Visible = False

            frmMain1.ButtonItem41.Visible = True
            frmMain1.ButtonItem1.Visible = True
            frmMain1.ButtonItem3.Visible = True
            frmMain1.ButtonItem31.Visible = True
            frmMain1.ButtonItem40.Visible = True
            frmMain1.ButtonItem16.Visible = True
            frmMain1.ButtonItem47.Visible = True
            frmMain1.ButtonItem11.Visible = True
            frmMain1.ลบชื่อลูกค้า.Visible = True
            frmMain1.ลบชื่อลูกค้า2.Visible = True
            frmMain1.ItemContainer_ปิดเปิดadmin.Visible = True
            frmMain1.ButtonItem50.Visible = True
            frmMain1.Label_ปิดเปิดadmin.Visible = True
            frmMain1.ButtonItem46.Visible = True

            frmMain1.RibbonTabItem4.Visible = True
            frmMain1.เริ่มงวดใหม่.Visible = True
            frmMain1.เริ่มงวดใหม่2.Visible = True
            frmMain1.เริ่มงวดใหม่1.Visible = True
            frmMain1.เริ่มงวดใหม่_Loas.Visible = True
            frmMain1.ตั้งค่ายอดเก็บ2.Visible = True

            frmMain1.RibbonBar4.Visible = True
            frmMain1.m2.Visible = True
            frmMain1.m3.Visible = True
            frmMain1.m5.Visible = True
            frmMain1.B_ALL_LAOS.Visible = True


            program_login_mode = "MASTER"
        Else
            ' Any other value hides the admin items, sets the mode to "admin" and sets ISPremium2.
            ' The Person switches UserMek and admin1 each bring back one item when they are "ON".
            ' Rows.Count is checked first so a missing Person row does not throw here.
            frmMain1.ButtonItem41.Visible = False
            frmMain1.ลบทุกเครื่อง.Visible = False
            frmMain1.ลบทุกเครื่อง2.Visible = False
            frmMain1.ButtonItem1.Visible = False
            frmMain1.ButtonItem3.Visible = False
            frmMain1.ButtonItem31.Visible = False
            frmMain1.ButtonItem40.Visible = False
            frmMain1.B_ALL_LAOS.Visible = False
            frmMain1.ButtonItem46.Visible = False
            frmMain1.ButtonItem47.Visible = False
            frmMain1.ButtonItem11.Visible = True
            frmMain1.ลบชื่อลูกค้า.Visible = False
            frmMain1.ลบชื่อลูกค้า2.Visible = False
            frmMain1.ItemContainer_ปิดเปิดadmin.Visible = False
            frmMain1.ButtonItem50.Visible = False
            frmMain1.Label_ปิดเปิดadmin.Visible = False
            frmMain1.RibbonTabItem4.Visible = False
            frmMain1.ButtonItem16.Visible = False

            frmMain1.เริ่มงวดใหม่.Visible = False
            frmMain1.เริ่มงวดใหม่2.Visible = False
            frmMain1.เริ่มงวดใหม่1.Visible = False
            frmMain1.เริ่มงวดใหม่_Loas.Visible = False
            frmMain1.ตั้งค่ายอดเก็บ2.Visible = False

            frmMain1.RibbonBar4.Visible = False
            frmMain1.m2.Visible = False
            frmMain1.m3.Visible = False
            frmMain1.m5.Visible = False

            program_login_mode = "admin"

            If p2.Tables(0).Rows.Count > 0 AndAlso p2.Tables(0).Rows(0)("UserMek").ToString = "ON" Then
                frmMain1.ButtonItem40.Visible = True
            End If
            If p2.Tables(0).Rows.Count > 0 AndAlso p2.Tables(0).Rows(0)("admin1").ToString = "ON" Then
                frmMain1.RibbonTabItem4.Visible = True
            End If

            ISPremium2 = True

        End If


        ' This runs after the role branch and overrides it, so a premium install hides the admin
        ' items and uses mode "admin" even for a MASTER account. ButtonItem11 is visible in all
        ' three branches.
        If ISPremium = True Then
            frmMain1.ลบทุกเครื่อง.Visible = False
            frmMain1.ลบทุกเครื่อง2.Visible = False
            frmMain1.ButtonItem1.Visible = False
            frmMain1.ButtonItem3.Visible = False
            frmMain1.ButtonItem31.Visible = False
            frmMain1.ButtonItem40.Visible = False
            frmMain1.ButtonItem16.Visible = False
            frmMain1.B_ALL_LAOS.Visible = False
            frmMain1.ButtonItem46.Visible = False
            frmMain1.ButtonItem47.Visible = False
            frmMain1.ButtonItem11.Visible = True
            frmMain1.ลบชื่อลูกค้า.Visible = False
            frmMain1.ลบชื่อลูกค้า2.Visible = False
            frmMain1.ItemContainer_ปิดเปิดadmin.Visible = False
            frmMain1.ButtonItem50.Visible = False
            frmMain1.Label_ปิดเปิดadmin.Visible = False

            frmMain1.เริ่มงวดใหม่.Visible = False
            frmMain1.เริ่มงวดใหม่2.Visible = False
            frmMain1.เริ่มงวดใหม่1.Visible = False
            frmMain1.เริ่มงวดใหม่_Loas.Visible = False
            frmMain1.ตั้งค่ายอดเก็บ2.Visible = False
            frmMain1.ButtonItem41.Visible = False
            frmMain1.RibbonTabItem4.Visible = False
            frmMain1.RibbonBar4.Visible = False
            frmMain1.m2.Visible = False
            frmMain1.m3.Visible = False
            frmMain1.m5.Visible = False

            program_login_mode = "admin"


        End If

        set_head_title()
        ' INfo is declared Object, but it only ever holds strings. In server mode the path gets a
        ' leading "\\". If DBPATH is numeric once its colons are removed ("1234:56" gives
        ' "123456"), the host part comes from Hidden_IP.
        Dim INfo As Object = "DataBase : " & DBPATH
        If IS_SERVER = True Then
            INfo = "DataBase : \\" & DBPATH.Replace("\MAINDB\Database1.mdb", "") & "\MAINDB\Database1.mdb"

            If IsNumeric(DBPATH.Replace(":", "")) = True Then
                INfo = "DataBase : \\" & Hidden_IP(DBPATH) & "\MAINDB\Database1.mdb"
            End If

        End If

        frmMain1.Label_MAIN.Text &= vbCrLf & INfo

        ' Strips the prefix, the database file part and the backslashes, so "DataBase :
        ' \\SRV\MAINDB\Database1.mdb" becomes "SRV". A value containing "Root" is coloured green
        ' and gets MSSQL.MysqlDatabase added; any other value is coloured rosy brown.
        frmMain1.Label_IP_MAIN.Text = INfo.ToString.Replace("DataBase : ", "").ToString.Replace("\MAINDB\Database1.mdb", "").ToString.Replace("\\", "")
        If frmMain1.Label_IP_MAIN.Text.IndexOf("Root") <> -1 Then
            frmMain1.Label_IP_MAIN.BackColor = Color.SeaGreen
            frmMain1.Label_IP_MAIN.ForeColor = Color.White
            frmMain1.Label_IP_MAIN.Text &= vbCrLf & MSSQL.MysqlDatabase & "\MAINDB\Database1.mdb"
        Else

            frmMain1.Label_IP_MAIN.BackColor = Color.RosyBrown
            frmMain1.Label_IP_MAIN.ForeColor = Color.White

        End If

        ' The main window's panels appear only after a successful login, just before this form
        ' closes.
        frmMain1.Panel1.Visible = True
        frmMain1.Panel2.Visible = True
        frmMain1.Panel3.Visible = True
        frmMain1.Panel4.Visible = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Turns the main-window item for a lottery table on or off: R_LOTTO sets m5, R_LOTTO2 sets m6,
    ''' R_LOTTO3 sets m7 and R_LOTTO4 sets m8. R_PL1, R_PL2 and any other name change nothing.
    ''' </summary>
    Sub SetButton(ByVal com As Boolean, ByVal table As String)

        If table = "R_PL1" Then
            Exit Sub
        End If
        If table = "R_PL2" Then
            Exit Sub
        End If

        If table = "R_LOTTO" Then
            frmMain1.m5.Enabled = com
        ElseIf table = "R_LOTTO2" Then
            frmMain1.m6.Enabled = com
        ElseIf table = "R_LOTTO3" Then
            frmMain1.m7.Enabled = com
        ElseIf table = "R_LOTTO4" Then
            frmMain1.m8.Enabled = com
        End If

    End Sub

    ''' <summary>
    ''' Resets ISPremium2 and clears the password, then builds the version, database and edition
    ''' labels. IS_SERVER is set when DBPATH contains "SERVER" or Database_Mode is "SERVER" or
    ''' "Root", and it is never cleared here. The Thai texts are applied after the edition label is
    ''' built, so the Replace on "Standalone" can change it. load_password runs last, so remembered
    ''' credentials overwrite the cleared password.
    ''' </summary>
    Private Sub login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ISPremium2 = False
        Pass.Text = ""
        Label1.Text = "Version : " & ProgramVersion

        LabelDB.Text = "DataBase : " & DBPATH.Replace("\MAINDB\Database1.mdb", "")
        If IsNumeric(DBPATH.Replace(":", "")) = True Then
            LabelDB.Text = "DataBase : \\" & FormUPDATE_GET.Label_HOST.Text & "\" & Hidden_IP(DBPATH) & "\MYSQL"
        End If

        ' A version string that contains "test", in any case, is shown in red with a marker added.
        If ProgramVersion.ToLower.IndexOf("test") <> -1 Then

            Label1.ForeColor = Color.Red
            Label1.Text &= " Test max"

        End If

        If DBPATH.IndexOf("SERVER") <> -1 Then
            IS_SERVER = True
        End If

        If Database_Mode = "SERVER" Then
            IS_SERVER = True
        End If

        If Database_Mode = "Root" Then
            IS_SERVER = True
        End If

        If ISPremium = False Then
            LabelX1.Text = "Standalone"

            If StandAlone = True Then
                LabelX1.Text = "Standalone Online"
            End If

        Else
            LabelX1.Text = "Premium"

            If StandAlone = True Then
                LabelX1.Text = "Premium Online"
            End If

        End If

        If lang = "th" Then
            Me.Text = "เข้าใช้ระบบ"
            UsernameLabel.Text = "ชื่อผู้ใช้ "
            PasswordLabel.Text = "รหัสผ่าน"

            CheckBox1.Text = "จำรหัสผ่าน"
            LabelX2.Text = "บริษัท ตัวอย่าง จำกัด"
            LabelX3.Text = "โทร : 02-000-0000 (ฝ่ายขาย)"

            ButtonX1.Text = "เข้าใช้ระบบ"
            ButtonX2.Text = "จบการทำงาน"

            LabelX1.Text = LabelX1.Text.Replace("Standalone", "StandAlone(เลือกการจัดเก็บคนละฐานข้อมูลปกติ)")
            LabelDB.Text = LabelDB.Text.Replace("DataBase", "ที่เก็บฐานข้อมูล")

        End If

        load_password()


    End Sub

    Private Sub Pass_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Pass.KeyDown

        ' KeyData includes modifier keys, so only Enter pressed on its own submits.
        If e.KeyData = Keys.Enter Then
            check_password()
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        check_password()

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' close_program = 1 marks that the program should quit. ButtonX3_Click checks the same
        ' flag after its settings dialog.
        close_program = 1
        Me.Close()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' After the server settings dialog, ReadDB reloads the settings and the label and server flag
    ''' are worked out again. This path shows the full DBPATH and does not check "Root" mode. If the
    ''' dialog set close_program to 1, the login form closes too.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmSettingsServer.ShowDialog()
        ReadDB()
        LabelDB.Text = "DataBase : " & DBPATH
        If IsNumeric(DBPATH.Replace(":", "")) = True Then
            LabelDB.Text = "DataBase : \\" & FormUPDATE_GET.Label_HOST.Text & "\" & Hidden_IP(DBPATH) & "\MYSQL"
        End If

        If DBPATH.IndexOf("SERVER") <> -1 Then
            IS_SERVER = True
        End If

        If Database_Mode = "SERVER" Then
            IS_SERVER = True
        End If

        If close_program = 1 Then Me.Close()

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmUpdate.ShowDialog()
    End Sub

    Private Sub User_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles User.KeyDown

        ' Enter in the user box moves focus to the password box. Enter there then submits through
        ' Pass_KeyDown.
        If e.KeyData = Keys.Enter Then
            Pass.Focus()
        End If

    End Sub

    Private Sub User_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User.TextChanged

    End Sub

End Class
