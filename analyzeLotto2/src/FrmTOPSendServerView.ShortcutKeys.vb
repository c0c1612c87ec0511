' Keyboard shortcuts for the server-view form, caught in ProcessCmdKey before the focused control
' sees them. F1 shows a modal options form, then reads its checked choice to call one of this
' form's print or send routines, some with KEEPID. F2 rebuilds the shared Num list with one row
' per one-, two- and three-digit key. It then passes the entries of eight list views through
' AddNum and writes the rows that hold a value, plus a totals line, to a UTF-8 CSV file the user
' picks.
Imports System.Text
Imports System.IO
Imports System.IO.DriveInfo
Imports System.Data.OleDb
Imports ADODB
Imports System.Drawing.Printing
Imports System.Math
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography


Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handles F1 (pick and run a report), F2 (export totals to CSV) and Esc (close), and reports
    ''' them as handled; other keys go on to normal key processing.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


        If keyData = Keys.F1 Then
            ' The flag is set on the shared options form before it is shown, so the dialog is
            ' configured before it opens.
            Formถามส่งออก2.IS_Report3 = True
            Formถามส่งออก2.ShowDialog()


            ' The dialog's result is not checked, so this chain follows whichever option is
            ' checked after it closes. The options are tested in this order, and anything
            ' unmatched falls through to พิมพ์แบบ3.
            If Formถามส่งออก2.REPORT1.Checked = True Then
                PrintALL(KEEPID)
            ElseIf Formถามส่งออก2.REPORT2.Checked = True Then
                พิมพ์ต่อตัว_ALL(Formถามส่งออก2.CheckGroup.Checked)
            ElseIf Formถามส่งออก2.REPORT4.Checked = True Then 'LineNotifiers
                พิมพ์ส่งไลน์("ทั้งหมด")
            ElseIf Formถามส่งออก2.REPORT5.Checked = True Then  'API CLOUD
                พิมพ์ส่งCloud("ทั้งหมด", KEEPID)
            ElseIf Formถามส่งออก2.REPORT8.Checked = True Then
                พิมพ์ส่ง1000("2ตัว", KEEPID)
            Else
                พิมพ์แบบ3(KEEPID)
            End If
        ElseIf keyData = Keys.F2 Then
            ' Cancelling the save dialog returns False, so the key counts as unhandled and nothing
            ' is cleared or written.
            If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Return False
            ' Num is emptied and reseeded on every export, so totals never carry over between
            ' presses.
            Num.Clear()
            ' Seeds 10 + 100 + 1000 = 1110 rows. Each row holds a key followed by three empty
            ' slots, whose order matches the CSV header columns that follow the key. Keys are
            ' "0".."9", then "00".."99", then "000".."999".
            For i = 0 To 9
                Dim Row(3) As String
                Row(0) = i
                Row(1) = ""
                Row(2) = ""
                Row(3) = ""
                Num.Add(Row)
            Next
            For i = 0 To 99
                Dim Row(3) As String
                Row(0) = Format(i, "00")
                Row(1) = ""
                Row(2) = ""
                Row(3) = ""
                Num.Add(Row)
            Next

            For i = 0 To 999
                Dim Row(3) As String
                Row(0) = Format(i, "000")
                Row(1) = ""
                Row(2) = ""
                Row(3) = ""
                Num.Add(Row)
            Next

            ' List rows whose second sub-item is empty are skipped. Dashes are removed from the
            ' key, so "12-3" is passed as "123", along with the amount text and a column label.
            For i = 0 To L2up.Items.Count - 1
                If L2up.Items.Item(i).SubItems(1).Text = "" Or L2up.Items.Item(i).SubItems(1).Text = "" Then Continue For
                AddNum(L2up.Items.Item(i).SubItems(0).Text.Replace("-", ""), L2up.Items.Item(i).SubItems(1).Text, "บน")
            Next i

            For i = 0 To L3up.Items.Count - 1
                If L3up.Items.Item(i).SubItems(1).Text = "" Or L3up.Items.Item(i).SubItems(1).Text = "" Then Continue For
                AddNum(L3up.Items.Item(i).SubItems(0).Text.Replace("-", ""), L3up.Items.Item(i).SubItems(1).Text, "บน")
            Next i

            For i = 0 To L2down.Items.Count - 1
                If L2down.Items.Item(i).SubItems(1).Text = "" Or L2down.Items.Item(i).SubItems(1).Text = "" Then Continue For
                AddNum(L2down.Items.Item(i).SubItems(0).Text.Replace("-", ""), L2down.Items.Item(i).SubItems(1).Text, "ล่าง")
            Next i


            For i = 0 To L3down.Items.Count - 1
                If L3down.Items.Item(i).SubItems(1).Text = "" Or L3down.Items.Item(i).SubItems(1).Text = "" Then Continue For
                AddNum(L3down.Items.Item(i).SubItems(0).Text.Replace("-", ""), L3down.Items.Item(i).SubItems(1).Text, "ล่าง")
            Next i

            For i = 0 To L2tod.Items.Count - 1
                If L2tod.Items.Item(i).SubItems(1).Text = "" Or L2tod.Items.Item(i).SubItems(1).Text = "" Then Continue For
                AddNum(L2tod.Items.Item(i).SubItems(0).Text.Replace("-", ""), L2tod.Items.Item(i).SubItems(1).Text, "โต๊ด")
            Next i

            For i = 0 To L3tod.Items.Count - 1
                If L3tod.Items.Item(i).SubItems(1).Text = "" Or L3tod.Items.Item(i).SubItems(1).Text = "" Then Continue For
                AddNum(L3tod.Items.Item(i).SubItems(0).Text.Replace("-", ""), L3tod.Items.Item(i).SubItems(1).Text, "โต๊ด")
            Next i


            ' The running lists reuse the same labels as the two- and three-digit lists, so their
            ' amounts go through AddNum under those labels as well.
            For i = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items.Item(i).SubItems(1).Text = "" Or LrunUp.Items.Item(i).SubItems(1).Text = "" Then Continue For
                AddNum(LrunUp.Items.Item(i).SubItems(0).Text.Replace("-", ""), LrunUp.Items.Item(i).SubItems(1).Text, "บน")
            Next i

            For i = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items.Item(i).SubItems(1).Text = "" Or LrunDown.Items.Item(i).SubItems(1).Text = "" Then Continue For
                AddNum(LrunDown.Items.Item(i).SubItems(0).Text.Replace("-", ""), LrunDown.Items.Item(i).SubItems(1).Text, "ล่าง")
            Next i

            Dim s As StreamWriter
            ' False overwrites any existing file rather than appending to it.
            s = New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
            Try
            s.AutoFlush = True
            Dim D$ = ""
            s.WriteLine("เลข,  บน,  โต๊ด,  ล่าง")
            Dim n As String = ""
            Dim up As String = ""
            Dim tod As String = ""
            Dim down As String = ""
            Dim stup As Decimal = 0
            Dim sttod As Decimal = 0
            Dim stdown As Decimal = 0
            ' Every row adds to the column totals, even rows that are not written out.
            For i = 0 To Num.Count - 1
                n = Num.Item(i)(0)
                up = Num.Item(i)(1)
                tod = Num.Item(i)(2)
                down = Num.Item(i)(3)
                ' CDec throws on non-numeric text, and the Finally block still closes the writer
                ' when that happens.
                If up <> "" Then stup += CDec(up)
                If tod <> "" Then sttod += CDec(tod)
                If down <> "" Then stdown += CDec(down)
                If up = "" Then up = ""
                If tod = "" Then tod = ""
                If down = "" Then down = ""
                ' Rows where all three slots are empty are left out. For example, a row "12" with
                ' up "10" and down "5" is written as "'12,  10,  ,  5".
                If up = "" And tod = "" And down = "" Then Continue For
                s.WriteLine("'" & n & ",  " & up & ",  " & tod & ",  " & down & "")

            Next
            ' The totals line has one more field than the header: the sum of the three totals. For
            ' example, 30, 0 and 5 produce "รวม,  30,  0,  5,  35".
            s.WriteLine("รวม,  " & stup & ",  " & sttod & ",  " & stdown & ",  " & stup + sttod + stdown)

            Finally
            ' Closing here releases the file before the user is offered to open it.
            s.Close()
            End Try
            ' Process.Start opens the saved CSV with whatever application is associated with that
            ' file type.
            If MessageBox.Show("Do you want to open the file?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
            End If

        ElseIf keyData = Keys.Escape Then
            Me.Close()
        Else
            ' Any other key goes to the base handler, so normal shortcuts and navigation keep
            ' working.
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        ' F1, F2 after a confirmed save, and Esc are reported as handled, so they go no further.
        Return True
    End Function

End Class
