' Reads the database connection setting from the Set35.Setting file under Path, creating an empty
' file first if it is missing. The last line read then picks one of three modes: an OLE DB
' connection, a MySQL connection, or the remaining server mode, which connects through
' MSSQL.connectmssql. Both server modes split the line on "|" into server, user, password and an
' optional database, and strip a port after ":" from the server. They may also decrypt the
' password and resolve the host through the FormUPDATE_GET dialog before connecting. Hidden_IP
' separately masks an address for display unless the login mode matches a given value.
Option Explicit On
Imports System.IO

Partial Module LottoModule

    Public Sub ReadDB()
        Dim message As String = "" 'ข้อความที่อ่านได้ในบรรทัดนั้นๆ
        Dim line() As String 'การแบ่งบรรทัด
        Dim reader As StreamReader
        'เงื่อนให้สร้างไฟล์ ถ้ายังไม่มีไฟล์
        If Not File.Exists(Path & "Set35.Setting") Then
            ' A new file holds one blank line, so the read below gives an empty message, and that
            ' picks the OLE DB branch with the default path.
            Dim LogFile As StreamWriter = File.CreateText(Path & "Set35.Setting")
            LogFile.WriteLine()
            LogFile.Close()
        End If

        reader = New StreamReader(Path & "Set35.Setting", System.Text.Encoding.Default)

        Whilecount = 0
        ' Lines are read in turn until the end or until chkWhileLoop returns False, so message and
        ' line keep the last line reached.
        Do While reader.Peek <> -1
            message = reader.ReadLine()
            line = message.Split("|")
            If Not chkWhileLoop(WhilecountTotal, "Lbl119.Text") Then Exit Do
        Loop
        reader.Close()
        reader = Nothing

        ' The mode comes from markers in that last line: without the first marker it is OLE DB,
        ' otherwise the second marker picks MySQL and anything else picks the other server mode.
        If message.IndexOf("LblStatus6.Text") = -1 Then
            frmMain1.RibbonBar4.Enabled = True
            Database_Mode = "Set9.Setting"
            If message = "" Or message = "LblCopyright3.Text" Then
                DBPATH = Path & "LblCopyright3.Text" 'ถ้าให้โปรแกรมเลือกเอง
            Else
                DBPATH = message
            End If
            ' Errors from closing the previous connection are ignored so that a reload can still
            ' build the new one.
            Try
                Aconn.Close()
            Catch ex As Exception
            End Try

            AconStr = "Lbl59.Text" & DBPATH & "Lbl151.Text"
            Aconn = New System.Data.OleDb.OleDbConnection(AconStr)
        ElseIf message.IndexOf("LblStatus1.Text") <> -1 Then ' เก็บ My SQL
            frmMain1.RibbonBar4.Enabled = False
            Database_Mode = "LblStatus1.Text"
            MSSQL.MysqlServer = line(0)
            MSSQL.MysqlUsername = line(1)
            MSSQL.MysqlPassword = line(2)
            Dim MysqlPort As Object = ""
            'แยกพอร์ตของ Mysql
            If MSSQL.MysqlServer.IndexOf(":") <> -1 Then
                ' For "host:3306" this gives the port ":3306", with the colon kept, and the server
                ' "host".
                MysqlPort = MSSQL.MysqlServer.Substring(MSSQL.MysqlServer.IndexOf(":"))
                MSSQL.MysqlServer = MSSQL.MysqlServer.Substring(0, MSSQL.MysqlServer.IndexOf(":")).Replace(":", "")
            End If

            'pass
            If MSSQL.MysqlPassword.IndexOf("LblOtherPassword.Text") <> -1 Then
                MSSQL.MysqlPassword = Form_เข้ารหัส.Decrypt1(MSSQL.MysqlPassword.Replace("LblOtherPassword.Text", ""), "LblOtherPassword1.Text")
            End If


            'โปรแกรมค้นหา IP Mysql Server
            If MSSQL.MysqlServer.IndexOf("Lbl174.Text") <> -1 Then
                FormUPDATE_GET.Label_HOST.Text = Trim(MSSQL.MysqlServer.Replace("Lbl182.Text", ""))
                FormUPDATE_GET.ShowDialog()
                ' If the dialog set close_program to 1, the sub returns without connecting.
                If close_program = 1 Then Exit Sub

                ' The looked-up address is used only when it is not empty and not one of the two
                ' status values; otherwise the server is set to a fixed fallback.
                If FormUPDATE_GET.Label_IP.Text <> "" And FormUPDATE_GET.Label_IP.Text <> "LblStatus4.Text" And FormUPDATE_GET.Label_IP.Text <> "LblVendor.Text" Then
                    MSSQL.MysqlServer = FormUPDATE_GET.Label_IP.Text
                Else
                    MSSQL.MysqlServer = "LblStatus.Text"
                End If

            End If

            'รหัสฐานข้อมูล MSSQL

            Try
                ' A line with fewer than four fields throws here, and the database falls back to a
                ' fixed name.
                MSSQL.MysqlDatabase = line(3)
            Catch ex As Exception
                MSSQL.MysqlDatabase = "LblStatus2.Text"
            End Try


            'MYSQL Server
            If MysqlPort <> "" Then MYSQL.MysqlPort = MysqlPort
            ' In MySQL mode the port is kept in MYSQL.MysqlPort, and DBPATH holds only the host.
            DBPATH = MSSQL.MysqlServer
            MYSQL.connectmysql()

        Else
            frmMain1.RibbonBar4.Enabled = False
            Database_Mode = "LblStatus3.Text"
            MSSQL.MysqlServer = line(0)
            MSSQL.MysqlUsername = line(1)
            MSSQL.MysqlPassword = line(2)
            Dim MssqlPort As Object = ""

            'แยกพอร์ตของ Mssql
            If MSSQL.MysqlServer.IndexOf(":") <> -1 Then
                ' Here the port keeps its colon and is appended again below to the server, which
                ' may have been resolved by then: "host:1433" splits into "host" and ":1433" and
                ' is joined back.
                MssqlPort = MSSQL.MysqlServer.Substring(MSSQL.MysqlServer.IndexOf(":"))
                MSSQL.MysqlServer = MSSQL.MysqlServer.Substring(0, MSSQL.MysqlServer.IndexOf(":"))
            End If

            'pass
            If MSSQL.MysqlPassword.IndexOf("LblOtherPassword.Text") <> -1 Then
                MSSQL.MysqlPassword = Form_เข้ารหัส.Decrypt1(MSSQL.MysqlPassword.Replace("LblOtherPassword.Text", ""), "LblOtherPassword1.Text")
            End If

            'โปรแกรมค้นหา IP Mssql Server
            If MSSQL.MysqlServer.IndexOf("Lbl174.Text") <> -1 Then
                FormUPDATE_GET.Label_HOST.Text = Trim(MSSQL.MysqlServer.Replace("Lbl182.Text", ""))
                FormUPDATE_GET.ShowDialog()
                If close_program = 1 Then Exit Sub

                If FormUPDATE_GET.Label_IP.Text <> "" And FormUPDATE_GET.Label_IP.Text <> "LblStatus4.Text" And FormUPDATE_GET.Label_IP.Text <> "LblVendor.Text" Then
                    MSSQL.MysqlServer = FormUPDATE_GET.Label_IP.Text
                Else
                    MSSQL.MysqlServer = "LblStatus.Text"
                End If
            End If

            'รหัสฐานข้อมูล MSSQL

            Try
                MSSQL.MysqlDatabase = line(3)
            Catch ex As Exception
                MSSQL.MysqlDatabase = "LblStatus2.Text"
            End Try

            'MSSQL Server
            If MssqlPort <> "" Then MSSQL.MysqlServer = MSSQL.MysqlServer & MssqlPort
            ' DBPATH records the server including any port.
            DBPATH = MSSQL.MysqlServer
            MSSQL.connectmssql()

        End If

    End Sub

    ' ฟังก์ชั่นซ่อน IP Address  


    Function Hidden_IP(ByVal IP As String) As String
        ' In this login mode the address is shown unmasked.
        If program_login_mode = "LBL183.Text" Then Return IP
        Dim data
        IP = Trim(IP)
        data = IP

        ' Status values and empty input pass through unchanged, as does text starting with the
        ' given prefix.
        If (IP = "LblVendor.Text" Or IP = "LblStatus4.Text" Or IP = "") Then
            data = IP

        ElseIf (IP.IndexOf("LBL546.Text") = 0) Then
            data = IP
        ElseIf IsNumeric(IP.Replace("Lbl122.Text", "")) = True Then
            ' When the text is numeric once the marker is removed, everything from the last marker
            ' onward is replaced by a fixed suffix.
            data = IP.Substring(0, IP.LastIndexOf("Lbl122.Text")) & "LBL547.Text"
        End If
        Return data
    End Function


End Module
