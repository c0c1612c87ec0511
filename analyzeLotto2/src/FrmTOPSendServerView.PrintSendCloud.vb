' Handles scrolling in the Lno list and builds a text listing of number entries to upload. The
' mouse wheel handler turns each wheel event into ten arrow-key presses sent to Lno. The build
' routine collects entries from the list views for the chosen category, or from all of them, and
' fills FormShowCloud.RichTextBox1 with them. It then writes that text to top.txt under
' LottoModule.Path and opens FormUploadFiles modally with an upload command that carries the given
' id.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Management
Imports System.IO
Imports System.IO.StreamReader

Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Lno_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' The cast lets the handler set Handled to True, which stops the list's own wheel
        ' scrolling so that only the simulated keys move it.
        Dim hme As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
        hme.Handled = True
        Lno.Focus()
        ' A positive Delta moves the selection up ten rows for each wheel event; a zero or
        ' negative Delta falls to the else branch and moves it down ten rows.
        If e.Delta > 0 Then
            ' SendKeys goes to the focused control, so Lno takes focus first.
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
        Else
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
        End If
    End Sub


    ''' <summary>
    ''' A category of "ทั้งหมด" runs every block below in a fixed order: two-digit top, three-digit
    ''' top, two-digit bottom, three-digit bottom, two-digit tod, three-digit tod, run top, run
    ''' bottom. Any other matching category runs only its own block.
    ''' </summary>
    Sub พิมพ์ส่งCloud(ByVal ประเภทเลข As String, ByVal IDD As Integer)
        ' Closing the form first is wrapped in a Try so any exception from Close is swallowed and
        ' the build still goes ahead.
        Try
            FormShowCloud.Close()
        Catch ex As Exception
        End Try
        ' Assigning the header replaces whatever text the box held from an earlier call.
        FormShowCloud.RichTextBox1.Text = "TOP=" & vbNewLine

        If ประเภทเลข = "2ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2up.Items.Count - 1
                ' The two-digit and run lists stop at the first row with an empty amount, so rows
                ' after it are never read.
                If L2up.Items(i).SubItems(1).Text = "" Then
                    Exit For
                ElseIf CDec(L2up.Items(i).SubItems(1).Text) = 0 Then
                Else
                    With FormShowCloud.RichTextBox1
                        ' Dashes are stripped from the number column; for example, a row "1-2"
                        ' with amount "50" appends "12=50#" and a new line.
                        .Text = .Text & L2up.Items(i).SubItems(0).Text.Replace("-", "") & "=" & L2up.Items(i).SubItems(1).Text & "#" & vbNewLine
                    End With
                End If
            Next
        End If
        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3up.Items.Count - 1
                ' The three-digit lists have no blank-amount check, so every row must hold text
                ' that CDec can convert or the exception leaves this method.
                If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then
                Else
                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L3up.Items(i).SubItems(0).Text.Replace("-", "") & "=" & L3up.Items(i).SubItems(1).Text & "#" & vbNewLine
                    End With
                End If
            Next
        End If
        If ประเภทเลข = "2ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then
                    Exit For
                ElseIf CDec(L2down.Items(i).SubItems(1).Text) = 0 Then
                Else
                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L2down.Items(i).SubItems(0).Text.Replace("-", "") & "=" & L2down.Items(i).SubItems(1).Text & "#" & vbNewLine
                    End With
                End If
            Next
        End If
        If ประเภทเลข = "3ตัวล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3down.Items.Count - 1
                If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then
                Else
                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L3down.Items(i).SubItems(0).Text.Replace("-", "") & "=" & L3down.Items(i).SubItems(1).Text & "#" & vbNewLine
                    End With
                End If
            Next
        End If
        If ประเภทเลข = "2ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Then
                    Exit For
                ElseIf CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then
                Else
                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L2tod.Items(i).SubItems(0).Text.Replace("-", "") & "=" & L2tod.Items(i).SubItems(1).Text & "#" & vbNewLine
                    End With
                End If
            Next
        End If
        If ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To L3tod.Items.Count - 1
                If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then
                Else
                    With FormShowCloud.RichTextBox1
                        .Text = .Text & L3tod.Items(i).SubItems(0).Text.Replace("-", "") & "=" & L3tod.Items(i).SubItems(1).Text & "#" & vbNewLine
                    End With
                End If
            Next
        End If
        If ประเภทเลข = "วิ่งบน" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = "" Then
                    Exit For
                ElseIf CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then
                Else
                    With FormShowCloud.RichTextBox1
                        .Text = .Text & LrunUp.Items(i).SubItems(0).Text.Replace("-", "") & "=" & LrunUp.Items(i).SubItems(1).Text & "#" & vbNewLine
                    End With
                End If
            Next
        End If
        If ประเภทเลข = "วิ่งล่าง" Or ประเภทเลข = "ทั้งหมด" Then
            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Then
                    Exit For
                ElseIf CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then
                Else
                    With FormShowCloud.RichTextBox1
                        .Text = .Text & LrunDown.Items(i).SubItems(0).Text.Replace("-", "") & "=" & LrunDown.Items(i).SubItems(1).Text & "#" & vbNewLine
                    End With
                End If
            Next
        End If
        With FormShowCloud.RichTextBox1
            ' The listing always ends with an "OK=" line, even when no entry was added.
            .Text = .Text & "OK=" & vbNewLine
        End With
        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text.Replace("#OK=", "OK=" & vbNewLine)
        ' The StreamWriter overwrites any existing top.txt with the final box text.
        Dim sr As New StreamWriter(LottoModule.Path & "\top.txt")
        sr.Write(FormShowCloud.RichTextBox1.Text)
        sr.Close()
        '------------Upload--------------
        FormUploadFiles.TextBoxX2.Text = "UPLOADTOP=" & IDD

        ' ShowDialog is modal, so this method returns only after the upload form closes; its
        ' TextBoxX2 has already been set to "UPLOADTOP=" followed by IDD.
        FormUploadFiles.ShowDialog()
    End Sub

End Class
