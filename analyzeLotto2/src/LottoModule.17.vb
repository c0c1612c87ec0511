Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms.Design
Imports System.Management.Instrumentation
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Net.Mail
Imports DevComponents.DotNetBar.Controls
Imports System.Management
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security
Imports System.Reflection
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Permissions
Imports System.Globalization.CultureInfo
Imports Microsoft.Office.Interop
Imports System.ServiceProcess
Imports ADODB
Partial Module LottoModule

    ''' <summary>
    ''' Reuses the module-level ConnF, creating it on first use. The return value is True only when
    ''' Open raised no error. Any failure leaves the default False, and the error is not shown.
    ''' </summary>
    Public Function OpenConnection(ByVal ConString As String) As Boolean
        If (ConnF Is Nothing) Then
            ConnF = New ADODB.Connection
        End If

        ' State 1 is ADO's open state. Closing first lets the same object be reopened with a new
        ' connection string, because Open on an already open connection raises an error.
        If ConnF.State = 1 Then ConnF.Close()
        'กำหนดให้ Error สามารถเรียกใช้ ADO Error
        On Error Resume Next
        ' Clears any earlier error so that only an error from Open can make the result False.
        Err.Clear()
        ' The cursor location is set before Open so that the connection and its recordsets use
        ' client-side cursors.
        ConnF.CursorLocation = CursorLocationEnum.adUseClient
        'เรียกใช้ Connection Object ในการ Open Database
        ConnF.Open(ConString)
        If Err.Number = 0 Then OpenConnection = True
    End Function

    ''' <summary>
    ''' Each entry from get_cpu_ตรวจสอบ is checked against RegCode twice: once as a standard code
    ''' and once as a premium code ending in "-Prem1". If neither matches, DriveSN_READCODE runs on
    ''' every ready drive except A: and B:, and the same two checks are repeated. Finally, an
    ''' unregistered result opens frmReg and a registered one removes the marker file.
    ''' </summary>
    Public Sub ReadSettingsConfig()
        Dim rd As Boolean = False

        ' If no match sets CHK_COM_ID, the fallback below reads cpu_rd(0). In that case the list
        ' must hold at least one entry.
        Dim cpu_rd As ArrayList = get_cpu_ตรวจสอบ()
        For i As Integer = 0 To cpu_rd.Count - 1

            ' CalculateMD5 hashes UTF-16 text into lowercase hex, so RegCode must be stored in
            ' that exact form to match. When several entries match, the last one wins.
            If CalculateMD5(cpu_rd(i) & RegPro) = RegCode Then
                rd = True
                REG_COM_CODE = cpu_rd(i)
                CHK_COM_ID = REG_COM_CODE
                การลงทะเบียน = "วันหมดอายุ:" & REG_COM_CODE & vbCrLf & "รหัสลงทะเบียน:" & RegCode
            End If

        Next

        For i As Integer = 0 To cpu_rd.Count - 1

            ' This check runs after the standard one, so a premium match overwrites REG_COM_CODE
            ' and sets ISPremium. Nothing in this method ever sets ISPremium back to False.
            If CalculateMD5(cpu_rd(i) & RegPro & "-Prem1") = RegCode Then
                REG_COM_CODE = cpu_rd(i)
                CHK_COM_ID = REG_COM_CODE
                rd = True
                ISPremium = True
                การลงทะเบียน = "Premium วันหมดอายุ:" & REG_COM_CODE & vbCrLf & "รหัสลงทะเบียน:" & RegCode
            End If

        Next
        ' This path accepts one fixed code and marks the copy as registered, but it leaves
        ' REG_COM_CODE unchanged.
        If SUNDAY = True Then
            If RegCode = "XXXX-XXXX-XXXX-XXXX-XXXX-XXXX" Then
                rd = True
                การลงทะเบียน = "Standalone version"
            End If
        End If

        If rd = False Then


            Dim objDR As DriveInfo
            For Each objDR In DriveInfo.GetDrives
                If objDR.IsReady = True Then
                    ' Left takes the drive letter and colon, such as "C:" from "C:\".
                    If Left(objDR.Name, 2).ToUpper() = "A:" Then
                    Else
                        If Left(objDR.Name, 2).ToUpper() = "B:" Then
                        Else
                            ' An error on one drive is swallowed, so the remaining drives are
                            ' still read.
                            Try
                                DriveSN_READCODE(objDR.Name.Substring(0, 2))

                            Catch ex As Exception

                            End Try
                        End If
                    End If
                End If
            Next


            ' These repeated checks can only succeed if DriveSN_READCODE changed the values being
            ' compared.
            For i As Integer = 0 To cpu_rd.Count - 1

                If CalculateMD5(cpu_rd(i) & RegPro) = RegCode Then
                    rd = True
                    REG_COM_CODE = cpu_rd(i)
                    CHK_COM_ID = REG_COM_CODE
                End If

            Next

            For i As Integer = 0 To cpu_rd.Count - 1

                If CalculateMD5(cpu_rd(i) & RegPro & "-Prem1") = RegCode Then
                    REG_COM_CODE = cpu_rd(i)
                    CHK_COM_ID = REG_COM_CODE
                    rd = True
                    ISPremium = True
                End If

            Next
            ' A match found by this second pass is recorded in ลงทะเบียนผ่านHardlock and shown in
            ' a modal dialog. With no match, CheckHardlockPath is cleared.
            If rd Then
                การลงทะเบียน = "Standalone : " & REG_COM_CODE
                ลงทะเบียนผ่านHardlock = REG_COM_CODE
                FormHardLockfound.ShowDialog()
            Else
                CheckHardlockPath = ""
            End If
        End If

        If CHK_COM_ID = "" Then
            CHK_COM_ID = cpu_rd(0)
        End If

        ' An unregistered copy blocks on the registration form. A registered copy deletes
        ' SWopen.txt through delHistoryRent.
        If rd = False Then
            Dim frml As New frmReg
            frml.ShowDialog()
        Else
            delHistoryRent()
        End If

    End Sub

    ''' <summary>
    ''' Repeats only the two hash checks and ignores the fixed-code path and the drive path. It then
    ''' writes the registration state into frmMain1's title and labels.
    ''' </summary>
    Public Sub set_head_title()
        Dim rd As Boolean = False

        Dim cpu_rd As ArrayList = get_cpu_ตรวจสอบ()
        For i As Integer = 0 To cpu_rd.Count - 1
            If CalculateMD5(cpu_rd(i) & RegPro) = RegCode Then
                rd = True
            End If
        Next

        For i As Integer = 0 To cpu_rd.Count - 1
            If CalculateMD5(cpu_rd(i) & RegPro & "-Prem1") = RegCode Then
                rd = True
            End If
        Next

        ' The two branches differ in where "IP" is written for an unregistered copy. The
        ' standalone branch writes it to Label_IP_MAIN, and the other branch writes it to
        ' Label_REG_ALL.
        If StandAlone = True Then
            If rd = False Then

                ' DateDiff counts day boundaries crossed, and one is added. If date_end is three
                ' days ahead, the label shows 4.
                frmMain1.Label_MAIN.Text = "ยังไม่ลงทะเบียน (เหลืออีก " & DateDiff(DateInterval.Day, Date.Now(), date_end) + 1 & " วัน)"
                frmMain1.Text = "ยังไม่ลงทะเบียน (เหลืออีก " & DateDiff(DateInterval.Day, Date.Now(), date_end) + 1 & " วัน) ApplicationName " & login_username
                frmMain1.Label_IP_MAIN.Text = "IP"
                ' When ISTrial is False, the registered text replaces the countdown even though rd
                ' is False.
                If ISTrial = False Then
                    frmMain1.Label_MAIN.Text = "ลงทะเบียน " & การลงทะเบียน
                    frmMain1.Text = "ลงทะเบียน ApplicationName " & login_username
                    ' Strips the prefix that ReadSettingsConfig puts at the start of การลงทะเบียน.
                    frmMain1.Label_REG_ALL.Text = การลงทะเบียน.Replace("วันหมดอายุ:", "")
                End If
            Else
                If ISPremium Then
                    frmMain1.Label_MAIN.Text = "ลงทะเบียน Premium " & การลงทะเบียน
                    frmMain1.Text = "ลงทะเบียน ApplicationName " & login_username
                    frmMain1.Label_REG_ALL.Text = " Premium " & การลงทะเบียน.Replace("วันหมดอายุ:", "")
                Else
                    frmMain1.Label_MAIN.Text = "ลงทะเบียน Premium " & การลงทะเบียน
                    frmMain1.Text = "ลงทะเบียน ApplicationName " & login_username
                    frmMain1.Label_REG_ALL.Text = การลงทะเบียน.Replace("วันหมดอายุ:", "")
                End If
            End If
        Else
            If rd = False Then

                frmMain1.Label_MAIN.Text = "ยังไม่ลงทะเบียน (เหลืออีก " & DateDiff(DateInterval.Day, Date.Now(), date_end) + 1 & " วัน)"
                frmMain1.Text = "ยังไม่ลงทะเบียน (เหลืออีก " & DateDiff(DateInterval.Day, Date.Now(), date_end) + 1 & " วัน) ApplicationName " & login_username
                frmMain1.Label_REG_ALL.Text = "IP"
                If ISTrial = False Then
                    frmMain1.Label_MAIN.Text = "ลงทะเบียน " & การลงทะเบียน
                    frmMain1.Text = "ลงทะเบียน ApplicationName " & login_username
                    frmMain1.Label_REG_ALL.Text = การลงทะเบียน.Replace("วันหมดอายุ:", "")
                End If
            Else
                If ISPremium Then
                    frmMain1.Label_MAIN.Text = "ลงทะเบียน Premium " & การลงทะเบียน
                    frmMain1.Text = "ลงทะเบียน ApplicationName " & login_username
                    frmMain1.Label_REG_ALL.Text = " Premium " & การลงทะเบียน.Replace("วันหมดอายุ:", "")
                Else
                    frmMain1.Label_MAIN.Text = "ลงทะเบียน " & การลงทะเบียน
                    frmMain1.Text = "ลงทะเบียน ApplicationName " & login_username
                    frmMain1.Label_REG_ALL.Text = การลงทะเบียน.Replace("วันหมดอายุ:", "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compacts DBPATH into a dated copy and then replaces the original with that copy.
    ''' </summary>
    Public Sub กระชับฐานข้อมูล()
        Try

            Dim FileName As String = Format(Date.Now(), "yyyy-MM-dd")
            Dim backuppath As String

            ' No separator is added here, so Path must end in one for the file to land inside that
            ' folder.
            backuppath = Path & FileName & ".mdb"

            MessageBox.Show("เริ่มกระบวนการซ่อมแซมกระชับฐานข้อมูล" & vbCrLf & _
                            "" & DBPATH & "" & vbCrLf & _
                            "กรุณาคลิก  OK หากเกิดการค้างเกิน  1 นาที" & vbCrLf & _
                            "สามารถกดยกเลิกได้ทันที แล้วเริ่มโปรแกรมใหม่หากต้องการยกเลิก" & vbCrLf & _
                            "ไฟล์ที่สำรองอัตโนมัติคือ  " & backuppath _
                            , "", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The original is deleted only after compacting succeeds. If FileCopy fails after
            ' Kill, the compacted file still exists at backuppath. That dated copy is kept, so a
            ' second run on the same day compacts onto an existing file.
            If CompactDB(DBPATH, backuppath) Then
                Kill(DBPATH)
                FileCopy(backuppath, DBPATH)
                MessageBox.Show("กระบวนการซ่อมแซม กระชับฐานข้อมูล สำเร็จ", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("ไม่สามารถกระชับฐานข้อมูลได้ เนื่องด้วย ฐานข้อมูลท่านอาจถูกเปิดทิ้งไว้ในขณะทำคำสั่ง กรุณาเริ่มโปรแกรมใหม่เพื่อทำการย่อฐานข้อมูลแทน", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Copies DBPATH to a file named to the minute. The copy goes to Path\Backup by default, or to
    ''' pathBackup when one is given.
    ''' </summary>
    Public Sub สำรองฐานข้อมูล(ByVal ShowMessage As Boolean, Optional ByVal pathBackup As String = "")
        Try
            ' The default folder is created even when pathBackup is given. A custom folder must
            ' already exist.
            If Not IO.Directory.Exists(Path & "\Backup\") Then
                IO.Directory.CreateDirectory(Path & "\Backup\")
            End If

            Dim nametobackupPC As String = Path & "\Backup\"
            If pathBackup <> "" Then
                ' A separator is appended, so pathBackup should be passed without a trailing one.
                nametobackupPC = pathBackup & "\"
            End If

            Dim totalpctoBackup = nametobackupPC & Format(Date.Now(), "yyyy-MM-dd-HH-mm") & ".mdb"
            FileCopy(DBPATH, totalpctoBackup)
            If ShowMessage Then
                MessageBox.Show("สำรองข้อมูลไว้ที่ " & totalpctoBackup & " เรียบร้อยแล้ว")
            End If

        Catch ex As Exception
            MessageBox.Show("ข้อความแจ้งเตือน " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites RENT.lto with the value encrypted under the "RENT_K" key. Any write failure is
    ''' ignored.
    ''' </summary>
    Public Sub saveRENT(ByVal RENT_K As String)

        Try
            Dim filewrite As New System.IO.StreamWriter(Path & "\RENT.lto")
            filewrite.Write(Form_เข้ารหัส.Encrypt1(RENT_K, "RENT_K"))
            filewrite.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Creates the file holding an encrypted empty value when it is missing. It then reads every
    ''' line, decrypts only the last one, and returns "" on any error.
    ''' </summary>
    Public Function readRENT() As String
        If IO.File.Exists(Path & "\RENT.lto") = False Then
            saveRENT("")
        End If
        Dim RENT_K = ""
        Try
            Dim objReader As New IO.StreamReader(Path & "\RENT.lto", System.Text.Encoding.Default)
            Dim msg As String

            ' chkWhileLoop counts through the shared Whilecount, so it is reset here before the
            ' loop. When WhilecountTotal is exceeded, reading stops and msg keeps the last line
            ' read so far.
            Whilecount = 0
            Do While objReader.Peek() <> -1
                msg = objReader.ReadLine()

                If chkWhileLoop(WhilecountTotal, "getCanAdd") = False Then
                    Exit Do
                End If
            Loop

            objReader.Close()
            objReader = Nothing

            ' msg is the final line read. Trim turns Nothing from an empty file into "".
            RENT_K = Form_เข้ารหัส.Decrypt1(Trim(msg), "RENT_K")

        Catch ex As Exception

        End Try

        Return RENT_K
    End Function

    ''' <summary>
    ''' Uses JRO to compact the source database into DestinationPath. It returns True on success. On
    ''' any error it shows the error number and description and returns False.
    ''' </summary>
    Public Function CompactDB( _
    ByVal SourcePath As String, _
    ByVal DestinationPath As String) As Boolean

        'กำหนดให้ Error สามารถเรียกใช้ Err.Number
        On Error GoTo ERROR_COMPACT

        'ขั้นตอนการ Compact Database
        Dim JetSe145 As New JRO.JetEngine
        Dim Source As String
        Dim Destination As String

        Source = "Provider=Microsoft.Jet.Oledb.4.0;Data Source='" & _
        SourcePath & "';Jet Oledb:Database Password=YOUR_DB_PASSWORD"

        Destination = "Provider=Microsoft.Jet.Oledb.4.0;Data Source='" & _
        DestinationPath & "'"

        ' Compacting needs the source to be closed by other users, and it writes a new file at the
        ' destination.
        JetSe145.CompactDatabase(Source, Destination)

        'กรณีทำ Compact สำเร็จ
        CompactDB = True
        ' Leaves before the label so that the success path does not fall into the error handler.
        Exit Function

ERROR_COMPACT:
        'กรณีทำ Compact ไม่สำเร็จ
        CompactDB = False
        MsgBox("Error Number : " & Err.Number & vbCrLf & _
        "Error Description : " & Err.Description, _
        MsgBoxStyle.Critical, "มีบางอย่างผิดปกติ")
        Exit Function
    End Function


    ''' <summary>
    ''' Writes data_reg as XML to Register.sys and then encrypts that file into Register.dat. The
    ''' XML must exist before EncryptOrDecryptFile reads it.
    ''' </summary>
    Public Sub save_reg()
        Encrypt.strFileToDecrypt = Path & "\Register.dat"
        Encrypt.strFileToEncrypt = Path & "\Register.sys"

        Dim bKey() As Byte
        Dim bIV() As Byte

        ' The key and IV are both derived from the same string, so decrypting needs the same
        ' string.
        bKey = Encrypt.CreateKey("Password")
        bIV = Encrypt.CreateIV("Password")

        data_reg.WriteXml(Encrypt.strFileToEncrypt)

        Encrypt.EncryptOrDecryptFile( _
           Encrypt.strFileToEncrypt, _
           Encrypt.strFileToDecrypt, _
           bKey, bIV, Encrypt.CryptoAction.ActionEncrypt)

    End Sub
End Module
