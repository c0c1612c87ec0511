' Chooses and opens the program's database from the text returned by FormSelectDB, split on "|"
' into server, user, password and database fields. Markers in that text pick one of four paths.
' Two paths build an OLE DB connection around DBPATH. One path fills the MSSQL settings and
' connects through MYSQL. The last path fills the same settings and connects through MSSQL. Each
' path sets Database_Mode and RibbonBar4, and leaves the shared Aconn, DBPATH, MSSQL and MYSQL
' state for later calls.
Imports System.Data.OleDb
Imports System.IO
Partial Module LottoModule
    Sub ReadDB_2018()

        'From Form Select DB
        If Not File.Exists(Path & ProtectedStrings.StringStore.GetString(108684)) Then
            Dim writer As StreamWriter
            writer = File.CreateText(Path & ProtectedStrings.StringStore.GetString(108684))
            writer.WriteLine()
            writer.Close()
        End If
        Dim selectDB As String = FormSelectDB.Return_Select_DB
        ' Fields are read by position: the last two branches need at least three fields (server,
        ' user, password), while the fourth field (database) is optional and handled by a Try
        ' below.
        Dim selectDB_Array() As String = selectDB.Split("|") 'จาก Form Select_Db
        If selectDB.IndexOf(ProtectedStrings.StringStore.GetString(99132)) = -1 Then
            frmMain1.RibbonBar4.Enabled = True  'เปิดใช้งาน เมนูซ่อมแอคเซ็ส
            Database_Mode = ProtectedStrings.StringStore.GetString(108734) 'สำหรับเชื่อม สคริป Form_Admin On_CheckedChanged
            ' An empty selection falls back to the default file name under Path, so the connection
            ' string is not built around an empty path.
            If selectDB = "" Or selectDB = ProtectedStrings.StringStore.GetString(109664) Then
                DBPATH = Path & ProtectedStrings.StringStore.GetString(109664)  'Control If Return_Select_DB Not String.Empty 
            ElseIf selectDB.IndexOf(ProtectedStrings.StringStore.GetString(109752)) = -1 And selectDB.IndexOf(ProtectedStrings.StringStore.GetString(115112)) = -1 Then
                DBPATH = Path & selectDB
            Else
                DBPATH = selectDB
            End If
            ' Closes the previous connection before it is replaced; any error, such as Aconn being
            ' Nothing, is swallowed so switching databases continues.
            Try
                Aconn.Close()
            Catch vvd As Exception
            End Try
            ' The connection string is the fixed prefix, then DBPATH, then the fixed suffix; the
            ' new connection is only created here, not opened.
            AconStr = ProtectedStrings.StringStore.GetString(121110) & DBPATH & ProtectedStrings.StringStore.GetString(121204)
            Aconn = New OleDbConnection(AconStr)
        ElseIf selectDB.IndexOf(ProtectedStrings.StringStore.GetString(108810)) <> -1 Then
            frmMain1.RibbonBar4.Enabled = True  'เปิดใช้งาน เมนูซ่อมแอคเซ็ส
            Database_Mode = ProtectedStrings.StringStore.GetString(108734) 'สำหรับเชื่อม สคริป Form_Admin On_CheckedChanged
            ' Only the first "|" field is used as the file name in this branch; the rest of the
            ' selection is ignored.
            MSSQL.MysqlServer = selectDB_Array(0)
            If MSSQL.MysqlServer = ProtectedStrings.StringStore.GetString(109664) Then
                DBPATH = Path & ProtectedStrings.StringStore.GetString(109664)  'Control If Return_Select_DB Not String.Empty 
            ElseIf selectDB.IndexOf(ProtectedStrings.StringStore.GetString(109752)) = -1 And selectDB.IndexOf(ProtectedStrings.StringStore.GetString(115112)) = -1 Then
                DBPATH = Path & MSSQL.MysqlServer
            Else
                DBPATH = MSSQL.MysqlServer
            End If
            Try
                Aconn.Close()
            Catch vvd As Exception
            End Try
            AconStr = ProtectedStrings.StringStore.GetString(121110) & DBPATH & ProtectedStrings.StringStore.GetString(121204)
            Aconn = New OleDbConnection(AconStr)
        ElseIf selectDB.IndexOf(ProtectedStrings.StringStore.GetString(108828)) <> -1 Then
            frmMain1.RibbonBar4.Enabled = False
            Database_Mode = ProtectedStrings.StringStore.GetString(108844) 'สำหรับเชื่อม สคริป Form_Admin On_CheckedChanged
            MSSQL.MysqlServer = selectDB_Array(0)
            MSSQL.MysqlUsername = selectDB_Array(1)
            MSSQL.MysqlPassword = selectDB_Array(2)
            Dim MysqlPort As Object = ProtectedStrings.StringStore.GetString(544748)
            ' A separator in the server splits off the port, e.g. "host" & sep & "3307" gives
            ' MysqlPort "3307" and server "host"; without it the default port text stays.
            If MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(124532)) <> -1 Then
                MysqlPort = MSSQL.MysqlServer.Substring(MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(124532))).Replace(ProtectedStrings.StringStore.GetString(124532), "")
                MSSQL.MysqlServer = MSSQL.MysqlServer.Substring(0, MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(124532))).Replace(ProtectedStrings.StringStore.GetString(124532), "")
            End If
            ' Only a password carrying the marker is decrypted, after the marker is removed; other
            ' passwords are used as given.
            If MSSQL.MysqlPassword.IndexOf(ProtectedStrings.StringStore.GetString(108912)) <> -1 Then MSSQL.MysqlPassword = Form_เข้ารหัส.Decrypt1(MSSQL.MysqlPassword.Replace(ProtectedStrings.StringStore.GetString(108912), ""), ProtectedStrings.StringStore.GetString(108924))
            If MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(121284)) <> -1 Then
                ' The host text goes to FormUPDATE_GET, which is shown modally and may set
                ' close_program; a cancel leaves before DBPATH or the connection changes.
                FormUPDATE_GET.Label_HOST.Text = Trim(MSSQL.MysqlServer.Replace(ProtectedStrings.StringStore.GetString(121304), ""))
                FormUPDATE_GET.ShowDialog()
                If close_program = 1 Then Exit Sub 'Case Cancel
                ' The returned IP replaces the server only when it is non-empty and not one of two
                ' sentinel texts; otherwise a fixed fallback server is used.
                If FormUPDATE_GET.Label_IP.Text <> "" And FormUPDATE_GET.Label_IP.Text <> ProtectedStrings.StringStore.GetString(99244) And FormUPDATE_GET.Label_IP.Text <> ProtectedStrings.StringStore.GetString(121068) Then
                    MSSQL.MysqlServer = FormUPDATE_GET.Label_IP.Text  'Update IP
                Else
                    MSSQL.MysqlServer = ProtectedStrings.StringStore.GetString(113992)
                End If
            End If
            Try  'For Auto update
                ' For a selection like "a|b|c" there is no index 3, the IndexOutOfRangeException
                ' is caught and the default database name is used.
                MSSQL.MysqlDatabase = selectDB_Array(3)
            Catch Ex As Exception
                MSSQL.MysqlDatabase = ProtectedStrings.StringStore.GetString(108758)
            End Try
            ' The port is copied to MYSQL only when non-empty, so an empty port keeps whatever
            ' MYSQL.MysqlPort already held.
            If MysqlPort <> "" Then MYSQL.MysqlPort = MysqlPort
            DBPATH = MSSQL.MysqlServer
            MYSQL.connectmysql()
            ' The error text left by connectmysql is searched for a marker; on Yes the database is
            ' created and the connection is tried once more, whose result is not checked here.
            If MYSQL.MYSQL_CONNECT_ERROR.IndexOf(ProtectedStrings.StringStore.GetString(544760)) <> -1 Then
                Dim Dialog1 As Boolean = (MessageBox.Show(ProtectedStrings.StringStore.GetString(544796), ProtectedStrings.StringStore.GetString(544892), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes)
                If Dialog1 = True Then 'Create Database
                    MYSQL.Create_MysqlDatabase()
                    MYSQL.connectmysql()
                End If
            End If
        Else
            frmMain1.RibbonBar4.Enabled = False
            Database_Mode = ProtectedStrings.StringStore.GetString(2192) 'สำหรับเชื่อม สคริป Form_Admin On_CheckedChanged
            MSSQL.MysqlServer = selectDB_Array(0)
            MSSQL.MysqlUsername = selectDB_Array(1)
            MSSQL.MysqlPassword = selectDB_Array(2)
            ' Unlike the previous branch, the port here keeps its separator so it can be appended
            ' back to the server later.
            Dim MysqlPort As Object = ""
            If MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(124532)) <> -1 Then
                ' E.g. "srv" & sep & "1433" gives MysqlPort sep & "1433" and server "srv"; the
                ' pair is rejoined after decryption and any host swap.
                MysqlPort = MSSQL.MysqlServer.Substring(MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(124532)))
                MSSQL.MysqlServer = MSSQL.MysqlServer.Substring(0, MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(124532)))
            End If
            ' With this marker the password field is kept in CMysqlPc, and the server, user and
            ' password are replaced by CMysqlS, CMysqlU and CMysqlP; the port split above still
            ' applies to the replaced server.
            If selectDB.IndexOf(ProtectedStrings.StringStore.GetString(108858)) <> -1 Then
                CMysqlPc = MSSQL.MysqlPassword
                MSSQL.MysqlServer = CMysqlS
                MSSQL.MysqlUsername = CMysqlU
                MSSQL.MysqlPassword = CMysqlP
            End If
            ' Decryption runs after the swap, so stored values that carry the marker are decrypted
            ' as well; each of the three values is checked on its own.
            If MSSQL.MysqlPassword.IndexOf(ProtectedStrings.StringStore.GetString(108912)) <> -1 Then MSSQL.MysqlPassword = Form_เข้ารหัส.Decrypt1(MSSQL.MysqlPassword.Replace(ProtectedStrings.StringStore.GetString(108912), ""), ProtectedStrings.StringStore.GetString(108924))
            If MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(108912)) <> -1 Then MSSQL.MysqlServer = Form_เข้ารหัส.Decrypt1(MSSQL.MysqlServer.Replace(ProtectedStrings.StringStore.GetString(108912), ""), ProtectedStrings.StringStore.GetString(108924))
            If MSSQL.MysqlUsername.IndexOf(ProtectedStrings.StringStore.GetString(108912)) <> -1 Then MSSQL.MysqlUsername = Form_เข้ารหัส.Decrypt1(MSSQL.MysqlUsername.Replace(ProtectedStrings.StringStore.GetString(108912), ""), ProtectedStrings.StringStore.GetString(108924))
            If MSSQL.MysqlServer.IndexOf(ProtectedStrings.StringStore.GetString(121284)) <> -1 Then
                FormUPDATE_GET.Label_HOST.Text = Trim(MSSQL.MysqlServer.Replace(ProtectedStrings.StringStore.GetString(121304), ""))
                FormUPDATE_GET.ShowDialog()
                If close_program = 1 Then Exit Sub  'Case Cancel
                If FormUPDATE_GET.Label_IP.Text <> "" And FormUPDATE_GET.Label_IP.Text <> ProtectedStrings.StringStore.GetString(99244) And FormUPDATE_GET.Label_IP.Text <> ProtectedStrings.StringStore.GetString(121068) Then
                    MSSQL.MysqlServer = FormUPDATE_GET.Label_IP.Text  'Update IP
                Else
                    MSSQL.MysqlServer = ProtectedStrings.StringStore.GetString(113992)
                End If
            End If
            Try  'For Auto update
                MSSQL.MysqlDatabase = selectDB_Array(3)
            Catch Ex As Exception
                MSSQL.MysqlDatabase = ProtectedStrings.StringStore.GetString(108758)
            End Try
            ' Reattaching the port, which still holds its separator, rebuilds the "server" & sep &
            ' "port" form for the connection.
            If MysqlPort <> "" Then
                MSSQL.MysqlServer = MSSQL.MysqlServer & MysqlPort
            End If
            DBPATH = MSSQL.MysqlServer
            Dim Count_EditFlex As Integer = 0
            MSSQL.connectmssql()
            ' The result of connectmssql is read from MYSQL.MYSQL_CONNECT_ERROR in lower case, and
            ' the offer to create the database is skipped when the stored-credentials marker is
            ' present.
            If MYSQL.MYSQL_CONNECT_ERROR.ToLower.IndexOf(ProtectedStrings.StringStore.GetString(544924)) <> -1 And selectDB.IndexOf(ProtectedStrings.StringStore.GetString(108858)) = -1 Then
                Dim Dialog1 As Boolean = (MessageBox.Show(ProtectedStrings.StringStore.GetString(544796), ProtectedStrings.StringStore.GetString(544892), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes)
                If Dialog1 = True Then 'Create Database
                    Dim Folder As String = ""
                    Dim folderDlg2 As New FolderBrowserDialog
                    ' The loop repeats until a folder is chosen and confirmed or the picker is
                    ' cancelled; answering No at the confirmation shows the picker again.
                    While True
                        Folder = ""
                        folderDlg2.ShowNewFolderButton = True
                        folderDlg2.Description = ProtectedStrings.StringStore.GetString(544968)
                        folderDlg2.Tag = ProtectedStrings.StringStore.GetString(544968)
                        folderDlg2.SelectedPath = Path
                        folderDlg2.RootFolder = Environment.SpecialFolder.MyComputer
                        If (folderDlg2.ShowDialog() = DialogResult.OK) Then
                            Folder = folderDlg2.SelectedPath
                        End If
                        ' A cancelled picker leaves Folder empty, which shows an error and leaves
                        ' the loop without creating anything.
                        If Folder = "" Then
                            MessageBox.Show(ProtectedStrings.StringStore.GetString(545042), ProtectedStrings.StringStore.GetString(544892), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit While
                        End If
                        If MessageBox.Show(ProtectedStrings.StringStore.GetString(545118) & Folder & ProtectedStrings.StringStore.GetString(545190), ProtectedStrings.StringStore.GetString(108640), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                            MSSQL.Create_MssqlDatabase(Folder)
                            MessageBox.Show(ProtectedStrings.StringStore.GetString(545212), ProtectedStrings.StringStore.GetString(544892), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit While
                        End If
                    End While
                    ' Set once the user agreed to create, whether the database was created or the
                    ' picker was cancelled.
                    close_program = 1 'Create DB
                End If
            End If
        End If
    End Sub
End Module
