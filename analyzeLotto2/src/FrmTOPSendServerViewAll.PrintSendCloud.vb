' Builds a tab-separated text list of nonzero amounts from up to eight list views, picked by the
' category argument, then saves it to a file and opens an upload dialog. Lines are appended to the
' rich text box on FormShowCloud, which serves as the text buffer. The section order is fixed:
' two-digit then three-digit for top, bottom and tod, then run top and run bottom. The finished
' text goes to data\tm.txt under Path, and FormUploadFiles is then shown modally.
Imports DevComponents.DotNetBar
Imports System.IO
Imports DevComponents.DotNetBar.Controls
Imports MySql.Data.MySqlClient
Imports System.Management
Imports C1.Win.C1FlexGrid
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub พิมพ์ส่งCloud(ByVal ประเภทเลข As String, ByVal IDD As Integer)

        Try
            ' Any exception from closing the form is caught and ignored, so building the report
            ' goes on either way.
            FormShowCloud.Close()
        Catch ex As Exception

        End Try

        ' Clears the buffer so each call starts from empty text rather than appending to a
        ' previous report.
        FormShowCloud.RichTextBox1.Text = ""

        ' "Rทั้งหมด" matches every section, so all eight lists are appended in this order. Any
        ' other single value selects at most one list.
        If ประเภทเลข = "Rบน" Or ประเภทเลข = "Rทั้งหมด" Then
            Dim i2 As Integer
            For i2 = 0 To L2up.Items.Count - 1
                ' A blank amount ends the scan of this list, so rows after the first blank one are
                ' never read.
                If L2up.Items(i2).SubItems(1).Text = "" Then
                    Exit For
                Else
                    ' Rows whose amount converts to zero are left out of the report.
                    If CDec(L2up.Items(i2).SubItems(1).Text) = 0 Then
                    Else
                        ' Each line has the form name, tab, amount, tab, label. For example, a row
                        ' "ลูกค้า : A" with amount 50 becomes "A", tab, "50", tab, "Rบน".
                        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L2up.Items(i2).SubItems(0).Text.Replace("ลูกค้า : ", "") & vbTab & L2up.Items(i2).SubItems(1).Text & vbTab & "Rบน" & vbCrLf
                    End If
                End If

            Next
        End If

        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "Rทั้งหมด" Then
            Dim i2 As Integer
            ' The three-digit lists have no blank-row stop, so every row's amount goes through
            ' CDec.
            For i2 = 0 To L3up.Items.Count - 1

                If CDec(L3up.Items(i2).SubItems(1).Text) = 0 Then
                Else
                    ' Three-digit top rows carry the same "Rบน" label as the two-digit ones, so
                    ' the output text does not tell the two apart.
                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L3up.Items(i2).SubItems(0).Text.Replace("ลูกค้า : ", "") & vbTab & L3up.Items(i2).SubItems(1).Text & vbTab & "Rบน" & vbCrLf
                End If

            Next
        End If


        If ประเภทเลข = "Rล่าง" Or ประเภทเลข = "Rทั้งหมด" Then
            Dim i2 As Integer
            For i2 = 0 To L2down.Items.Count - 1
                If L2down.Items(i2).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(L2down.Items(i2).SubItems(1).Text) = 0 Then
                    Else
                        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L2down.Items(i2).SubItems(0).Text.Replace("ลูกค้า : ", "") & vbTab & L2down.Items(i2).SubItems(1).Text & vbTab & "Rล่าง" & vbCrLf
                    End If
                End If

            Next
        End If

        If ประเภทเลข = "3ตัวล่าง" Or ประเภทเลข = "Rทั้งหมด" Then
            Dim i2 As Integer
            For i2 = 0 To L3down.Items.Count - 1

                If CDec(L3down.Items(i2).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L3down.Items(i2).SubItems(0).Text.Replace("ลูกค้า : ", "") & vbTab & L3down.Items(i2).SubItems(1).Text & vbTab & "Rล่าง" & vbCrLf
                End If

            Next
        End If


        If ประเภทเลข = "Rโต๊ด" Or ประเภทเลข = "Rทั้งหมด" Then
            Dim i2 As Integer
            For i2 = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i2).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(L2tod.Items(i2).SubItems(1).Text) = 0 Then
                    Else
                        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L2tod.Items(i2).SubItems(0).Text.Replace("ลูกค้า : ", "") & vbTab & L2tod.Items(i2).SubItems(1).Text & vbTab & "Rโต๊ด" & vbCrLf
                    End If
                End If

            Next
        End If


        If ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "Rทั้งหมด" Then
            Dim i2 As Integer
            For i2 = 0 To L3tod.Items.Count - 1

                If CDec(L3tod.Items(i2).SubItems(1).Text) = 0 Then
                Else
                    ' Three-digit tod rows are also labelled "Rโต๊ด".
                    FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & L3tod.Items(i2).SubItems(0).Text.Replace("ลูกค้า : ", "") & vbTab & L3tod.Items(i2).SubItems(1).Text & vbTab & "Rโต๊ด" & vbCrLf
                End If

            Next
        End If


        If ประเภทเลข = "Runบน" Or ประเภทเลข = "Rทั้งหมด" Then
            Dim i2 As Integer
            For i2 = 0 To LrunUp.Items.Count - 1

                If LrunUp.Items(i2).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(LrunUp.Items(i2).SubItems(1).Text) = 0 Then
                    Else
                        ' Run rows reuse the "Rบน" label, and run bottom rows use "Rล่าง".
                        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & LrunUp.Items(i2).SubItems(0).Text.Replace("ลูกค้า : ", "") & vbTab & LrunUp.Items(i2).SubItems(1).Text & vbTab & "Rบน" & vbCrLf
                    End If
                End If
            Next
        End If

        If ประเภทเลข = "Runล่าง" Or ประเภทเลข = "Rทั้งหมด" Then
            Dim i2 As Integer
            For i2 = 0 To LrunDown.Items.Count - 1

                If LrunDown.Items(i2).SubItems(1).Text = "" Then
                    Exit For
                Else
                    If CDec(LrunDown.Items(i2).SubItems(1).Text) = 0 Then
                    Else
                        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & LrunDown.Items(i2).SubItems(0).Text.Replace("ลูกค้า : ", "") & vbTab & LrunDown.Items(i2).SubItems(1).Text & vbTab & "Rล่าง" & vbCrLf
                    End If
                End If
            Next
        End If

        ' A final "." line closes the list.
        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text & "." & vbCrLf

        ' Every remaining occurrence of this text is replaced by "." and a line break, which
        ' inserts extra separator lines.
        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text.Replace("ลูกค้า : ยอดทั้งหมด", "." & vbCrLf)

        ' Path is joined directly to "data\tm.txt", so it must already end with a directory
        ' separator. This StreamWriter constructor overwrites any existing file.
        Dim Write_Renamed As New StreamWriter(Path & "data\tm.txt")
        Write_Renamed.Write(FormShowCloud.RichTextBox1.Text)
        ' Closing flushes the text to disk before the upload dialog opens.
        Write_Renamed.Close()

        ' The value is set before ShowDialog, so it is already in place when the dialog opens.
        FormUploadFiles.TextBoxX2.Text = "5"
        ' The call is modal, so this method returns only after the upload dialog closes.
        FormUploadFiles.ShowDialog()
    End Sub



End Class
