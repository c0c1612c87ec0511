Imports analyze_Lotto2

Public Class EncryptionTests

    <Fact>
    Public Sub Decrypt1GivesBackWhatEncrypt1KeptAsOneLineOfText()
        ' The shape that login keeps in PASS_LOG.txt: "user|password", Thai text included.
        Dim plain As String = "ผู้ใช้|pass 123"
        Dim kept As String = Form_เข้ารหัส.Encrypt1(plain, "pass123456")
        Assert.NotEqual(plain, kept)
        Assert.DoesNotContain(vbLf, kept)
        Assert.Equal(plain, Form_เข้ารหัส.Decrypt1(kept, "pass123456"))
    End Sub

    <Fact>
    Public Sub Decrypt1WithAnotherKeyDoesNotGiveTheTextBack()
        Dim kept As String = Form_เข้ารหัส.Encrypt1("secret", "RENT_K")
        Dim back As String = Nothing
        Try
            back = Form_เข้ารหัส.Decrypt1(kept, "RENT_X")
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual("secret", back)
    End Sub

End Class

Public Class QueryTraceTests

    <Fact>
    Public Sub ConnectWritesEachQueryToTheLogWindowOnlyWhileItIsOpen()
        Dim mode As String = LottoModule.Database_Mode
        ' A mode that reaches no database: connect still logs the query first.
        LottoModule.Database_Mode = "NONE"
        Try
            ' The window that frmMain1 opens: the program's default instance, which connect writes to.
            Dim log = analyze_Lotto2.My.MyProject.Forms.FrmTestLog
            log.Show()
            LottoModule.connect("SELECT 1 FROM traced")
            Dim list = log.ListView1
            log.Close()
            LottoModule.connect("SELECT 2 FROM untraced")
            Dim lines = list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
            Assert.Single(lines.Where(Function(l) l.EndsWith(" : SELECT 1 FROM traced")))
            Assert.Empty(lines.Where(Function(l) l.Contains("untraced")))
        Finally
            LottoModule.Database_Mode = mode
        End Try
    End Sub

End Class
