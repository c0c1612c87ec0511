' Lists the .pdb backup files in a folder, lets the user delete selected ones, or restores one of
' them over the working database at DBPATH. Loading the form lists the "backup" folder under Path,
' and choosing a folder with Button1 lists that folder instead. Each listing disables ลบ and
' ButtonX1 until an item is selected. A restore closes Aconn, replaces DBPATH with the chosen
' backup and then closes frmMain1, so the program must be started again.
Imports System.IO
Imports DevComponents.DotNetBar

Public Class FrmRestore

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim R = FolderBrowserDialog1.ShowDialog()
        If R = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
            ListLocalFiles(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub FrmRestore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBarX1.Value = 0
        PanelEx2.Visible = False

        ' Path is joined to "backup" with no separator added, so Path has to end with one.
        TextBox1.Text = Path & "backup"
        FolderBrowserDialog1.SelectedPath = Path & "backup"
        ListLocalFiles(Path & "backup")
    End Sub

    ''' <summary>
    ''' The progress panel is shown only while the list is being rebuilt.
    ''' </summary>
    Private Sub ListLocalFiles(ByVal ParentPath As String)
        PanelEx2.Visible = True
        ลบ.Enabled = False : ButtonX1.Enabled = False
        Dim dir As IO.DirectoryInfo
        Dim flist2048() As IO.FileInfo
        dir = New DirectoryInfo(ParentPath)
        ' Only .pdb files directly in the folder are listed, in the order set by
        ' clsCompareFileInfo.
        flist2048 = dir.GetFiles("*.pdb")
        Array.Sort(flist2048, New clsCompareFileInfo)
        ProgressBarX1.Maximum = flist2048.Length
        ProgressBarX1.Value = 0

        ListView1.Items.Clear()
        ListView1.BeginUpdate()
        ' Lets the panel and the cleared list repaint before the loop fills the list.
        Application.DoEvents()
        ' At most 2000 files are listed, so Maximum is capped to match and Value, which counts
        ' listed items, stays within range.
        If flist2048.Length > 2000 Then
            ProgressBarX1.Maximum = 2000
        End If
        Dim iCounter = Convert.ToInt32(0)
        For Each finfo In flist2048
            iCounter += 1
            Dim s = finfo.FullName
            Dim li As New ListViewItem
            li.SubItems(0).Text = FilenameFromPath(s)
            ' Column 1 holds the creation time as text, and the confirmation and completion
            ' messages show it.
            li.SubItems.Add(File.GetCreationTime(s))
            li.SubItems.Add(ByteUnits(New IO.FileInfo(s).Length))
            ' Tag keeps the full path, but restore and delete rebuild the path from TextBox1 and
            ' column 0.
            li.Tag = s
            ListView1.Items.Add(li)
            li = Nothing
            ProgressBarX1.Value = iCounter
            If iCounter = 2000 Then
                Exit For
            End If
        Next
        ListView1.EndUpdate()
        PanelEx2.Visible = False
    End Sub

    Public Function FilenameFromPath(ByVal FilePath As String) As String

        Return GetFilenameFromPath(FilePath, "\")

    End Function

    Private Function GetFilenameFromPath(ByVal FilePath As String, _
                           ByVal PathCharacter As String) As String

        Dim sPieces() As String
        Dim iFilenamePos As Integer

        'Get rid of special cases
        If FilePath = vbNullString Then Return ""
        If FilePath.Length <= 0 Then Return ""

        ' For "C:\b\x.pdb" the pieces are "C:", "b" and "x.pdb", so "x.pdb" is returned. A
        ' trailing "\" leaves an empty last piece, and a string with no "\" has upper bound 0, so
        ' both return "".
        sPieces = FilePath.Split(PathCharacter)
        If sPieces.GetUpperBound(0) > 0 Then
            'get length of slice at end of array (last piece of path string)
            iFilenamePos = sPieces(sPieces.GetUpperBound(0)).Length
            If iFilenamePos = 0 Then Return ""

            Return sPieces(sPieces.GetUpperBound(0))
        End If

        'Should get here only if no path character appears in the string
        Return ""

    End Function

    Public Function ByteUnits(ByVal NumberOfBytes As Single, _
    Optional ByVal DecimalPlaces As Integer = 1) As String

        '1048576     -- Megabyte
        '1024        -- Kilobyte
        ByteUnits = "Bytes"

        Dim Granularity As Single = 1024

        ' Divides by 1024 while the value is still above 1024, up to gigabytes. For example, 1536
        ' becomes "1.5Kilobytes" with no space. Exactly 1024 is not above the limit, so it stays
        ' "1024Bytes" and is not formatted.
        If NumberOfBytes > Granularity Then
            NumberOfBytes = CSng(NumberOfBytes / Granularity)
            ByteUnits = "Kilobytes"
            If NumberOfBytes > Granularity Then
                NumberOfBytes = CSng(NumberOfBytes / Granularity)
                ByteUnits = "Megabytes"
                If NumberOfBytes > Granularity Then
                    NumberOfBytes = CSng(NumberOfBytes / Granularity)
                    ByteUnits = "Gigabytes"
                End If
            End If
            ByteUnits = FormatNumber(NumberOfBytes, DecimalPlaces) & ByteUnits
        Else
            ByteUnits = NumberOfBytes.ToString & ByteUnits
        End If
    End Function

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The buttons are only enabled here; an emptied selection leaves them enabled.
        If ListView1.SelectedItems.Count <> 0 Then
            ลบ.Enabled = True : ButtonX1.Enabled = True
        End If
    End Sub

    Private Sub ลบ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบ.Click
        ' A restore needs exactly one selected file.
        If ListView1.SelectedItems.Count <> 1 Then
            MessageBox.Show("คุณเลือกไฟล์ยังไม่ถูกต้อง" & vbCrLf & "กรุณาเลือกไฟล์ให้ถูกต้อง.", "ตรวจสอบการเลือกไฟล์", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim R = MessageBox.Show(": คุณต้องการจะคืนข้อมูลกลับจาก " & ListView1.SelectedItems(0).SubItems(1).Text & " จริงหรือเปล่า ", "ยืนยัน.", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If R = Windows.Forms.DialogResult.Yes Then
                PanelEx2.Visible = True
                GoRestore()
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds one to the bar; at 50 it closes Aconn, and at 100 it stops the timer and
        ' restores.
        If ProgressBarX1.Value = 100 Then
            Timer1.Enabled = False
            GoRestore()
        ElseIf ProgressBarX1.Value = 50 Then
            Aconn.Close()
            ProgressBarX1.Value = ProgressBarX1.Value + 1
        Else
            ProgressBarX1.Value = ProgressBarX1.Value + 1
        End If

    End Sub

    Public Sub GoRestore()
        ' The shared connection is closed before DBPATH is deleted or overwritten.
        Aconn.Close()
        Try
            ' The backup is opened before the delete, so a missing or unreadable backup, or a
            ' failed delete, leaves the working database in place.
            System.IO.File.OpenRead(TextBox1.Text & "\" & ListView1.SelectedItems(0).SubItems(0).Text).Close()
            System.IO.File.Delete(DBPATH)
        Catch ex As Exception
            MsgBox(ex.Message + vbNewLine + "กำลังยกเลิกการทำงาน.")
            Return
        End Try

        Try
            ' Overwrite is allowed, but by this point DBPATH has already been deleted, so a failed
            ' copy returns without a database file in place.
            System.IO.File.Copy(TextBox1.Text & "\" & ListView1.SelectedItems(0).SubItems(0).Text, DBPATH, True)
        Catch ex1 As Exception
            MsgBox(ex1.Message + vbNewLine + "กำลังยกเลิกการทำงาน.")
            Return
        End Try

        MessageBox.Show(": ทำการกู้ข้อมูลเสร็จเรียบร้อยแล้ว" & vbCrLf & " เวลา " & ListView1.SelectedItems(0).SubItems(1).Text & vbCrLf & "จะกลับเข้าสู่โปรแกรมหลัก.กรุณาเปิดโปรแกรมใหม่อีกครั้ง.")
        ' Closing the main form ends the session, because the restored file is only used after a
        ' restart.
        frmMain1.Close()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim i As Integer = 0
        ' A failed delete shows its message and the loop goes on to the other selected files; the
        ' relist afterwards shows what remains and disables the buttons.
        For i = 0 To ListView1.SelectedItems.Count - 1
            Try
                System.IO.File.Delete(TextBox1.Text & "\" & ListView1.SelectedItems(i).SubItems(0).Text)
            Catch ex1 As Exception
                MsgBox(ex1.Message)
            End Try
        Next
        ListLocalFiles(TextBox1.Text)
    End Sub

End Class
