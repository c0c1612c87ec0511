' Handles the main ribbon form's data and settings menu clicks. Most handlers open a modal dialog,
' while several run maintenance directly against the LottoDoc database through
' LottoModule.connect, which takes raw SQL text and returns a DataSet. Branch-scoped actions share
' the Branch_ID field: the handler zeroes it, shows FrmSelectBranch, and treats a value still at
' zero as a cancel, so that dialog must set it before closing. Destructive deletes ask a Yes/No
' question whose default button is No, then record the action with LottoModule.LOG. Other handlers
' export customer rows as SQL text, launch helper executables from Path, or size a server form to
' the screen.
Imports System.Net.Mail
Imports System.Management
Imports LC
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.IO.Compression
Imports ProcessProtection.ProcessMonitor
Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "ลบข้อมูลใน Server"


    ''' <summary>
    ''' Asks for a user id, requires it to exist in mas_users, and only after a second confirmation
    ''' clears logs, config, every branch except id 1 and every user with IsAdmin = 2.
    ''' </summary>
    Private Sub ButtonItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim strsid = InputBox("Enter user_ID", "Enter user_ID", "")
        If strsid = "" Then
            MessageBox.Show("กรุณาระบุ user_ID ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim ds As DataSet
        ' Backslashes and single quotes are doubled before the id goes into the literal, so O'Neil
        ' is sent as O''Neil.
        ds = LottoModule.connect("SELECT user_id FROM LottoDoc.mas_users where user_id='" & strsid.Replace("\", "\\").Replace("'", "''") & "' ")
        ' An id with no matching row gets the same error as a blank one, so nothing is deleted for
        ' unknown users.
        If ds.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("กรุณาระบุ user_ID ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("ยีนยัน หาก user นี้เป็นเจ้าของข้อมูล จะทำการล้างข้มูลใน Server ทั้งหมด" & vbCrLf & "คุณต้องการดำเนินการต่อ ใช่ หรือ ไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information,
          MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' The deletes run one after another with no transaction; the log entry, with
            ' SELECT_CUST_ID appended, is written only after all four.
            LottoModule.connect("DELETE FROM LottoDoc.logs ")
            LottoModule.connect("DELETE FROM LottoDoc.mas_branch WHERE id  > 1 ")
            LottoModule.connect("DELETE FROM LottoDoc.mas_users WHERE IsAdmin = 2 ")
            LottoModule.connect("delete from LottoDoc.config ")
            LottoModule.LOG(" *** ใช้โปรแกมลบข้อมูลใน Server และคงข้อมูลไว้ใน Client ชั่วคราว ก่อนใช้นอก Serverต้อง Sync Data ก่อนทุกครั้ง " & SELECT_CUST_ID, True)
            MessageBox.Show("Clear all successed.", "ลบข้อมูลใน Server สำเร็จ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' Setting Expanded opens the button's submenu on click; ButtonItem31 and ButtonItem42 use the
    ''' same pattern.
    ''' </summary>
    Private Sub ButtonItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem17.Click
        ButtonItem17.Expanded = True
    End Sub

    ''' <summary>
    ''' Writes this machine's customers as one INSERT IGNORE statement per line into a UTF-8 file
    ''' whose suggested name is DATA_, the machine name and today's date as yyyy-MM-dd.
    ''' </summary>
    Private Sub ButtonItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem19.Click
        Me.SaveFileDialog1.FileName = "DATA_" & LottoModule.ชื่อเครื่องหลัก & "_" & Format(DateTime.Now, "yyyy-MM-dd")
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        ' False overwrites any existing file, and AutoFlush pushes each line to disk as it is
        ' written.
        Dim objWriter As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        objWriter.AutoFlush = True
        Dim strSQL As String = ""
        Dim dsx As DataSet = LottoModule.connect("select * from LottoDoc.customers where Sold_branch_id = '" & ชื่อเครื่องหลัก & "' ")
        Dim ds222 As DataSet = LottoModule.connect("select * from LottoDoc.mas_users")
        For i3 = 0 To dsx.Tables(0).Rows.Count - 1
            Dim us1 = ""
            Dim us2 As String = ""
            Dim us3 As String = ""
            ' Linear scan pairs each customer with the mas_users row whose user_id equals the
            ' customer id; the first match wins, and with no match the three user values stay
            ' empty strings.
            For i As Integer = 0 To ds222.Tables(0).Rows.Count - 1
                If ds222.Tables(0).Rows(i)("user_id") = dsx.Tables(0).Rows(i3)("id") Then
                    us1 = ds222.Tables(0).Rows(i)("user_id")
                    us2 = ds222.Tables(0).Rows(i)("User_show_company")
                    us3 = ds222.Tables(0).Rows(i)("User_show_addr")
                    Exit For

                End If
            Next
            ' Only name and tel have their quotes doubled; the customer id is written twice, as
            ' the first and eighth values.
            objWriter.WriteLine("INSERT IGNORE INTO customers values ('" & dsx.Tables(0).Rows(i3)!ID & "','" & dsx.Tables(0).Rows(i3)!name.ToString.Replace("'", "''") & "','" & dsx.Tables(0).Rows(i3)!addr & "','" & dsx.Tables(0).Rows(i3)!tel.Replace("'", "''") & "','" & dsx.Tables(0).Rows(i3)!Sold_branch_id & "','" & dsx.Tables(0).Rows(i3)!isregistered & "','" & dsx.Tables(0).Rows(i3)!discount & "','" & dsx.Tables(0).Rows(i3)("id") & "','" & dsx.Tables(0).Rows(i3)!odd_table & "','" & us1 & "','" & us2 & "','" & us3 & "")
        Next
        objWriter.Close()
        MessageBox.Show("Path กำหนดในไฟล์ : " & SaveFileDialog1.FileName)

    End Sub
    Private Sub ButtonItem20_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem20.Click
        ' On a Server install that is not in standalone mode the import is refused with a warning;
        ' otherwise frmImportExcelData opens modally.
        If Server_STATUS = "Server" And program_login_mode <> "standalone" Then
            MessageBox.Show("กรุณา ปิดโปรแกรม และทำการ ลบข้อมูลเก่าออก จากนั้นจึง ทำการ นำเข้าข้อมูลเก่าเฉพาะ Case Susses, Winext, Orange เท่านั้น", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim FormIM As New frmImportExcelData
        FormIM.ShowDialog()
    End Sub

    Private Sub ButtonItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem21.Click
        Dim FormIM As New FormUploadFiles
        FormIM.ShowDialog()
    End Sub

    Private Sub ButtonItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem28.Click
        Dim FormIM4 As New FrmDownloadFiles
        FormIM4.ShowDialog()
    End Sub
#End Region

    ''' <summary>
    ''' Acts only while m1 is unchecked: branch selection and the Formถามปะหน้า confirmation must
    ''' both succeed before FrmLottoMain opens, and cancelling either returns early.
    ''' </summary>
    Private Sub m1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m1.Click
        If Not m1.Checked Then
            Branch_ID = 0
            FrmSelectBranch.ShowDialog()
            If Branch_ID = 0 Then Exit Sub

            Formถามปะหน้า.ShowDialog()
            If Formถามปะหน้า.IS_ok = False Then Exit Sub


            Dim LM As New FrmLottoMain
            LM.ShowDialog()
            ' The main lotto form is disposed as soon as it closes, and loadTheme is called after
            ' that.
            LM.Dispose()

            Call loadTheme()
        End If
    End Sub

    Private Sub m2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m2.Click
        FrmSETGroup.ShowDialog()
    End Sub

    Private Sub m3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m3.Click
        FrmSettings.ShowDialog()
    End Sub

    Private Sub ButtonItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormSelectCustClear.ShowDialog()
    End Sub

    Private Sub ButtonItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem30.Click
        FormTranFer.ShowDialog()
    End Sub

    Private Sub ButtonItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem31.Click
        ButtonItem31.Expanded = True
    End Sub

    ''' <summary>
    ''' Same deletes as the server clear above, but without asking for a user id and without
    ''' clearing config.
    ''' </summary>
    Private Sub ButtonItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem33.Click
        If MessageBox.Show("ยีนยัน หากคุณทำการลบข้อมูล จะทำให้ข้อมูลในเครื่องอื่นหายไปด้วย" & vbCrLf & "คุณต้องการดำเนินการต่อ ใช่ หรือ ไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        LottoModule.connect("DELETE FROM LottoDoc.logs ")
        LottoModule.connect("DELETE FROM LottoDoc.mas_branch WHERE id  > 1 ")
        LottoModule.connect("DELETE FROM LottoDoc.mas_users WHERE IsAdmin = 2 ")

        LottoModule.LOG(" *** ใช้โปรแกรมลบข้อมูลเก่าทั้งหมด ยกเว้น monter_lotto, LottoDoc.mas_users ที่เป็น id = 1 ", True)

        MessageBox.Show("ลบข้อมูลเก่าเรียบร้อย")

    End Sub

    ''' <summary>
    ''' Deletes data below the chosen branch number after a Yes/No confirmation that names that
    ''' branch.
    ''' </summary>
    Private Sub ButtonItem32_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem32.Click
        Branch_ID = 0
        FrmSelectBranch.ShowDialog()
        If Branch_ID = 0 Then Exit Sub

        If MessageBox.Show("ยีนยัน หากคุณทำการลบข้อมูล จะทำให้ข้อมูลในเครื่องอื่นหายไปด้วย" & vbCrLf & "คุณต้องการลบข้อมูลของเครื่อง [ " & Branch_ID & " ]ใช่ หรือ ไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' Transaction ids are compared with Branch_ID followed by twelve zeros, so choosing branch
        ' 3 removes every transaction below 3000000000000, while customers and users use Branch_ID
        ' itself as the bound.
        connect("DELETE FROM LottoDoc.transacts WHERE id < " & Branch_ID & "000000000000  ")
        connect("DELETE FROM LottoDoc.customers WHERE id   < " & Branch_ID)
        connect("DELETE FROM LottoDoc.mas_users WHERE id  < " & Branch_ID)

        LottoModule.LOG(" *** ใช้โปรแกรมลบข้อมูลเก่า type = " & Branch_ID, True)

        MessageBox.Show("ลบข้อมูลเก่าเรียบร้อย")

    End Sub

    ''' <summary>
    ''' Does nothing in StandAlone mode, so FrmUpdate only opens for connected installs.
    ''' </summary>
    Private Sub ButtonItem39_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem_Version.Click
        If StandAlone Then Exit Sub
        FrmUpdate.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts tsclient.exe from Path; on Windows major version 6 or later the "runas" verb asks for
    ''' elevation, which needs UseShellExecute to be True.
    ''' </summary>
    Private Sub ButtonItem38_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem38.Click
        Dim PS As Process = Nothing
        Dim info As New ProcessStartInfo()

        info.FileName = (Path & "tsclient.exe")
        If Environment.OSVersion.Version.Major >= 6 Then
            info.Verb = "runas"
        Else
        End If
        info.Arguments = ""
        info.WindowStyle = ProcessWindowStyle.Normal

        info.UseShellExecute = True

        PS = Process.Start(info)

        ' Only the handle is disposed; the started program keeps running and is not waited on.
        If PS IsNot Nothing Then
            PS.Dispose()
        End If

    End Sub

    Private Sub ButtonItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        ' Falls back to opening support.html relative to KPHostname when remotesupport.exe is
        ' missing or fails to start.
        If File.Exists(Path & "remotesupport.exe") Then
            Try
                Process.Start(Path & "remotesupport.exe")
            Catch ex As Exception
                System.Diagnostics.Process.Start(KPHostname & "../support.html")
            End Try
        Else
            System.Diagnostics.Process.Start(KPHostname & "../support.html")
        End If
    End Sub

    ''' <summary>
    ''' Width is 1436 on screens at least that wide, screen width minus 40 between 1068 and 1435
    ''' (1280 gives 1240), and the designer width on narrower screens.
    ''' </summary>
    Private Sub ButtonItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem40.Click
        Dim F As New FrmLottoSP4_server
        Dim sz As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        If sz.Width >= 1436 Then
            F.Width = 1436
        ElseIf sz.Width >= 1068 Then
            F.Width = sz.Width - 40
        End If
        If sz.Height > 900 Then
        Else

        End If
        ' The form is disposed right after its modal session ends, so each click builds a fresh
        ' instance.
        F.ShowDialog()
        F.Dispose()
    End Sub

    Private Sub ButtonItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem41.Click

    End Sub
    Private Sub ButtonItem42_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem42.Click
        ButtonItem42.Expanded = True
    End Sub

    Private Sub ButtonItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem43.Click
        FormRound.ShowDialog()
    End Sub

    Private Sub ButtonItem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem45.Click
        Form_เข้ารหัส.ShowDialog()
    End Sub

    Private Sub ButtonItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem44.Click
        FormSetUser.ShowDialog()
    End Sub
End Class
