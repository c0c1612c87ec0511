' Lists the .mdb backup files in a folder and lets the user restore one over the working database
' or delete selected ones. Loading the form points the folder at LottoModule.Path\backup and arms
' Timer2, whose single tick fills ListView1 through ListLocalFiles; choosing another folder or
' deleting files refills it the same way. Each list row keeps a number, the file name, its
' creation time and its size. The restore paths rebuild each file's full path from TextBox1 and
' the name in sub-item 1, so TextBox1 must still hold the folder that was listed.
Imports System.IO
Public Class FrmRestoreAuto

    '======================== CLOSE FORM ======================================
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape is reported as handled; other keys still go through normal processing.
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    '======================= SELECT DIR ========================================
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only a confirmed choice changes the folder; Cancel leaves both the text box and the list
        ' as they were.
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
            ListLocalFiles(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub
    Private Sub FrmRestoreAuto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Emptying the list on close leaves no stale rows if this form instance is shown again.
        ListView1.Items.Clear()
    End Sub

    '================= LOAD DATA FROM DIR ======================================
    Private Sub FrmRestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBarX1.Value = 0
        PanelEx2.Visible = False
        TextBox1.Text = LottoModule.Path & "\backup"
        FolderBrowserDialog1.SelectedPath = LottoModule.Path & "\backup"
        ' The first listing waits for Timer2's tick instead of running inside Load.
        Timer2.Enabled = True
    End Sub
    Private Sub ListLocalFiles(ByVal ParentPath As String)
        ' Both action buttons stay disabled until a row is selected in the new list.
        PanelEx2.Visible = True
        ลบ.Enabled = False
        ButtonX1.Enabled = False
        Dim InfoFolder As New System.IO.DirectoryInfo(ParentPath), aFiles() As FileInfo
        aFiles = InfoFolder.GetFiles("*.mdb")
        ' The order of the rows comes from clsCompareFileInfo.
        System.Array.Sort(aFiles, New clsCompareFileInfo)
        'defines the maximum value for the progress bar
        ProgressBarX1.Maximum = aFiles.Length
        ProgressBarX1.Value = 0
        ListView1.Items.Clear()
        ListView1.BeginUpdate()
        Application.DoEvents()
        Dim intC As Integer = 0, ff As FileInfo, strF As String, lvItem As ListViewItem
        ' At most 2000 files are shown. With 2500 files the bar's Maximum becomes 2000 and the
        ' loop leaves after the 2000th row, so Value never passes Maximum.
        If aFiles.Length > 2000 Then
            ProgressBarX1.Maximum = 2000
        End If
        For Each ff In aFiles
            intC = intC + 1
            strF = ff.FullName
            lvItem = New ListViewItem
            lvItem.SubItems(0).Text = intC
            lvItem.SubItems.Add(FilenameFromPath(strF))
            ' Sub-item 2 holds the creation time and sub-item 3 the size in KB; the restore
            ' confirmation shows sub-item 2.
            lvItem.SubItems.Add(File.GetCreationTime(strF))
            lvItem.SubItems.Add(ByteUnits(New FileInfo(strF).Length))
            ' Tag keeps the full path, but the restore and delete handlers rebuild the path from
            ' TextBox1 and sub-item 1.
            lvItem.Tag = strF
            ListView1.Items.Add(lvItem)
            lvItem = Nothing
            ProgressBarX1.Value = intC
            If intC = 2000 Then Exit For
        Next
        ListView1.EndUpdate()
        PanelEx2.Visible = False
    End Sub

    Public Function FilenameFromPath(ByVal FilePath As String) As String
        Return (GetFilenameFromPath(FilePath, "\"))
    End Function
    ' Function: Get filename portion from path string
    Private Function GetFilenameFromPath(ByVal FilePath As String, _
                      ByVal PathCharacter As String) As String
        Dim RetVal As String
        Dim index As Integer
        ' A string without the separator, such as "a.mdb", gives an empty result. A trailing
        ' separator, as in "C:\b\", gives an empty result too. "C:\b\x.mdb" gives "x.mdb".
        If FilePath = vbNullString Then
            RetVal = ""
        ElseIf FilePath.Length > 0 Then
            ' Parse plain path
            Dim strSplit As String() = FilePath.Split(PathCharacter)
            If (strSplit.GetUpperBound(0) > 0) Then
                ' Get last entry in split array
                index = strSplit(strSplit.GetUpperBound(0)).Length
                ' Check last entry for length
                If (index = 0) Then
                    RetVal = ""
                Else
                    ' This is the filename
                    RetVal = strSplit(strSplit.GetUpperBound(0))
                End If
            Else
                RetVal = ""
            End If
        Else
            ' Seems to be empty
            RetVal = ""
        End If
        Return RetVal
    End Function
    Public Function ByteUnits(ByVal NumberOfBytes As Single, Optional ByVal DecimalPlaces As Integer = 1) As String
        Dim NumDivs As Single
        Dim RetVal As String = ""
        ' Every size is shown in KB whatever its magnitude. For example, 2560 bytes gives "2.5 KB"
        ' at the default one decimal place.
        NumDivs = 1024
        NumberOfBytes = NumberOfBytes / NumDivs
        RetVal = " KB"

        Return FormatNumber(NumberOfBytes, DecimalPlaces) & RetVal
    End Function
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Clearing the selection does not disable the buttons; only ListLocalFiles disables them.
        If ListView1.SelectedItems.Count <> 0 Then
            ลบ.Enabled = True
            ButtonX1.Enabled = True
        End If
    End Sub

    Private Sub ลบ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบ.Click
        ' In networked use (Server_STATUS "ON") only the ADMIN login mode may restore.
        If LottoModule.Server_STATUS = "ON" And LottoModule.program_login_mode <> "ADMIN" Then
            MessageBox.Show("เฉพาะ Admin เท่านั้น...สำหรับโปรแกรมที่ใช้แบบเครือข่าย", "Admin Only", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If ListView1.SelectedItems.Count <> 1 Then
            MessageBox.Show("กรุณาเลือกเพียง 1 Field เท่านั้น ", "เลือกมากเกินไป", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("ต้องการ Restore ฐานข้อมูล " & ListView1.SelectedItems(0).SubItems(2).Text & " เพื่อใช้งานต่อ ใช่หรือไม่ ", "Restore ฐานข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' The restore itself is handed to frmImportExcelData. It gets the backup's full path,
            ' then its ButtonX2 handler is run directly before this form closes.
            Dim ff = New frmImportExcelData
            ff.Show()
            ff.TextBoxX1.Text = TextBox1.Text & "\" & ListView1.SelectedItems(0).SubItems(1).Text
            ff.ButtonX2_Click(Nothing, Nothing)
            ff.TopMost = True
            Me.Close()
        End If
    End Sub
    '======================== Restore =======================
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick moves the bar up by one, and the restore starts once it reaches 100. Timer1
        ' turns itself off first so GoRestore runs only once.
        If ProgressBarX1.Value = 100 Then
            Timer1.Enabled = False
            GoRestore()
        ElseIf ProgressBarX1.Value = 50 Then
            ProgressBarX1.Value += 1
        Else
            ProgressBarX1.Value += 1
        End If
    End Sub
    Sub GoRestore()
        ' The connection is closed before the file at DBPATH is deleted and replaced.
        Aconn.Close()
        '====================DELETE DATABASE =====================
        Try
            ' The backup is opened before the delete, so a missing or unreadable backup, or a
            ' failed delete, leaves the working database in place.
            File.OpenRead(TextBox1.Text & "\" & ListView1.SelectedItems(0).SubItems(1).Text).Close()
            File.Delete(DBPATH)
        Catch
            MsgBox("เกิดความผิดพลาด")
            Exit Sub
        End Try

        Try
            ' The copy overwrites DBPATH. A failure here is reported and stops the restore before
            ' the success message.
            File.Copy(TextBox1.Text & "\" & ListView1.SelectedItems(0).SubItems(1).Text, DBPATH, True)
        Catch
            MsgBox("เกิดความผิดพลาด")
            Exit Sub
        End Try
        MessageBox.Show("กำลัง Restore ฐานข้อมูล " & ListView1.SelectedItems(0).SubItems(1).Text & " เพื่อใช้งานต่อ เสร็จเรียบร้อย")
        ' Closing frmMain1 follows only a successful copy.
        frmMain1.Close()
    End Sub
    '=========================== DELETE BUTTON ======================
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' A file that cannot be deleted is reported and skipped.
        For i = 0 To ListView1.SelectedItems.Count - 1
            Try
                File.Delete(TextBox1.Text & "\" & ListView1.SelectedItems(i).SubItems(1).Text)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Next
        ' Listing again drops the deleted rows and disables the buttons until a new selection is
        ' made.
        ListLocalFiles(TextBox1.Text)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The timer turns itself off before listing, so this runs only once per form load.
        Timer2.Enabled = False
        ListLocalFiles(LottoModule.Path & "\backup")
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The folder path goes to Process.Start, which opens it in the system shell.
        System.Diagnostics.Process.Start(TextBox1.Text)
    End Sub
End Class
