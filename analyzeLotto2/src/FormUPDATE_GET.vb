''' <summary>
''' Looks up the IP and password of the host named in Label_HOST through a web page. load_update
''' sends WebBrowser3_UPDATEI_IP to SERVERHOST.php, and Timer1 runs while a page loads to catch a
''' timeout. DocumentCompleted either takes the IP and the decrypted password and closes on TimerGo,
''' or shows why it failed and offers Button2 to retry. ReadDB_ME rereads the last line of
''' DB_SERVER.txt and switches to the Access file or to MySQL; only a "HOST:" server goes back
''' through this lookup.
''' </summary>
Public Class FormUPDATE_GET
    ''' <summary>
    ''' Set False by load_update until a page completes; Timer1_Tick reads it to tell a timeout from
    ''' a finished load.
    ''' </summary>
    Dim WEBOK As Boolean = True
    Private Sub FormUPDATE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_update()
    End Sub
    Public Sub load_update()
        Button2.Visible = False
        WEBOK = False
        Label_IP.Text = "-"
        Label_status.Text = "กำลังเช็ค..."
        WebBrowser3_UPDATEI_IP.Navigate(New Uri(KPHostname & "/SERVERHOST.php?l=" & Label_HOST.Text))
    End Sub

    Private Sub WebBrowser3_UPDATEI_IP_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser3_UPDATEI_IP.DocumentCompleted
        WEBOK = True
        Dim MYHTMLUPDATE As String = Trim(WebBrowser3_UPDATEI_IP.DocumentText)
        If MYHTMLUPDATE.IndexOf("<HTML>") <> -1 Then
            Label_status.Text = "กำลังตรวจสอบ.."

            ' Every "<HTML>" is removed first. The text up to the next "<" becomes the IP, so
            ' "<HTML>AAA<BBB" gives "AAA", and the text after that "<" ("BBB") is the encrypted
            ' part.
            Label_IP.Text = MYHTMLUPDATE.Replace("<HTML>", "").Substring(0, MYHTMLUPDATE.Replace("<HTML>", "").IndexOf("<"))
            Dim MSGMY As String = ""
            MSGMY = MYHTMLUPDATE.Replace("<HTML>", "")
            MSGMY = MSGMY.Substring(MSGMY.IndexOf("<") + 1)
            If Trim(MSGMY) <> "" Then
                MysqlPassword = Form_เข้ารหัส.Decrypt1(Trim(MSGMY), "<DECRYPT_KEY>")
            End If
            ' The form is closed on TimerGo's first tick, not here.
            TimerGo.Enabled = True
        Else
            If MYHTMLUPDATE.IndexOf("IP ไม่ได้รับอนุญาต") <> -1 Then
                Label_status.Text = "ปฏิเสธการเข้าถึง(IP จำกัดสิทธิ์)"
                Label_IP.Text = "IP จำกัดสิทธิ์"
                Button2.Visible = True
            Else
                Label_status.Text = "ไม่รู้จัก,ค้นหาไม่เจอ"
                Label_IP.Text = "-"
                Button2.Visible = True
            End If
        End If
        ' A document arrived, so the timeout stops whichever branch ran.
        Timer1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' No document has completed since the last load_update, so the retry button is offered.
        If WEBOK = False Then
            Button2.Visible = True
            Label_status.Text = "ไม่รู้จัก,ค้นหาไม่เจอ"
            WebBrowser3_UPDATEI_IP.Navigate(New Uri("http://www.drarafen.com"))
        End If
    End Sub

    Private Sub WebBrowser3_UPDATEI_IP_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser3_UPDATEI_IP.Navigating
        ' Every navigation arms the timeout, including the retry and the one made by Timer1_Tick.
        Timer1.Enabled = True
    End Sub

    Private Sub TimerGo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGo.Tick
        TimerGo.Enabled = False
        Me.Close()
    End Sub

    Public Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        close_program = 1
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        load_update()
    End Sub

    Private Sub ButtonX2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' ReadDB_ME runs only after the settings dialog has closed, so it reads DB_SERVER.txt as
        ' that dialog left it.
        FrmSettingsServer.ShowDialog()
        ReadDB_ME()
    End Sub
    Public Sub ReadDB_ME()
        ' A missing file is created holding one empty line, which the branch below turns into the
        ' default Access file.
        If Not System.IO.File.Exists(Path & "\DB_SERVER.txt") Then
            Dim SW As System.IO.StreamWriter = System.IO.File.CreateText(Path & "\DB_SERVER.txt")
            SW.WriteLine()
            SW.Close()
        End If
        Dim myreaderSERVERREAD As System.IO.StreamReader
        myreaderSERVERREAD = New System.IO.StreamReader(Path & "\DB_SERVER.txt", System.Text.Encoding.Default)
        Dim LN1 As String
        Dim SS1() As String
        ' Every line is read, but only the last one is left in LN1 and SS1.
        Do While myreaderSERVERREAD.Peek <> -1
            LN1 = myreaderSERVERREAD.ReadLine()
            SS1 = LN1.Split("|")
        Loop
        myreaderSERVERREAD.Close()
        myreaderSERVERREAD = Nothing

        ' A line without "<" is taken as an Access file path; a line with one is split as server,
        ' user and password for MySQL.
        If LN1.IndexOf("<") = -1 Then
            frmMain1.RibbonBar4.Enabled = True
            Database_Mode = "PHP_SERVER"
            ' An empty line or the bare file name both mean the drarafen_KP.mdb beside the
            ' program.
            If LN1 = "" Or LN1 = "\drarafen_KP.mdb" Then
                DBPATH = Path & "\drarafen_KP.mdb"
            Else
                DBPATH = LN1
            End If

            ' Any error while closing the old connection is ignored, so the new one is still
            ' built.
            Try
                Aconn.Close()
            Catch ex As Exception

            End Try

            AconStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DBPATH & ";Jet OLEDB:Database Password=<DB_PASSWORD>"
            Aconn = New OleDb.OleDbConnection(AconStr)

            Me.Close()
        Else
            Database_Mode = "MY_SQL"
            MysqlServer = SS1(0)
            MysqlUsername = SS1(1)
            MysqlPassword = SS1(2)
            ' A server written "HOST:name" is looked up again through load_update via the Button2
            ' handler; any other server closes the form at once.
            If MysqlServer.IndexOf("HOST:") <> -1 Then
                Label_HOST.Text = Trim(MysqlServer.Replace("HOST:", ""))
                ButtonX2_Click(Nothing, Nothing)
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Label_IP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_IP.TextChanged
        ' Every change to Label_IP, including "-" and the error texts, is shown only after passing
        ' through Hidden_IP.
        Labelip_SHOW.Text = Hidden_IP(Label_IP.Text)
    End Sub

    Private Sub PanelEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx1.Click

    End Sub
End Class
