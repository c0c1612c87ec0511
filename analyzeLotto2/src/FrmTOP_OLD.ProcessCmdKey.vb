' Handles form-level keyboard shortcuts. F1 opens a modal dialog of export choices and runs the
' routine matching the checked option. F2 rebuilds the shared Num table of every 1-, 2- and
' 3-digit number and feeds it, through AddNum, the entries from eight list views. It then writes
' the non-empty rows and the column totals to a tab-separated UTF-8 file. Escape closes the form,
' and any other key goes to the base form.
Imports System.IO
Imports System.Text

Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop


Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Created in code and only ever read through its Text, which is passed as the first argument
    ''' to three of the F1 export routines.
    ''' </summary>
    Dim G1Down12 As New Label

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F1 Then

            ' The flag is set before the modal dialog opens. After it closes, the options are
            ' tested in the order REPORT1, REPORT2, REPORT4, REPORT5, REPORT8, so the first
            ' checked one wins. If none is checked, the final branch runs.
            Formถามส่งออก2.IS_Report3 = True
            Formถามส่งออก2.ShowDialog()
            If Formถามส่งออก2.REPORT1.Checked Then
                PrintALL()
            ElseIf Formถามส่งออก2.REPORT2.Checked Then
                พิมพ์ต่อตัว_ALL(Formถามส่งออก2.CheckGroup.Checked)
            ElseIf Formถามส่งออก2.REPORT4.Checked Then
                พิมพ์ส่งไลน์(G1Down12.Text)

            ElseIf Formถามส่งออก2.REPORT5.Checked Then
                พิมพ์ส่งCloud(G1Down12.Text, 0)

            ElseIf Formถามส่งออก2.REPORT8.Checked Then
                พิมพ์ส่ง1000(G1Down12.Text, 0)

            Else
                พิมพ์แบบ3("")
            End If
            ' Returning True marks F1 as handled, so the key is not passed on to the focused
            ' control.
            Return True

        ElseIf keyData = Keys.F2 Then
            ' Cancelling the save dialog leaves through Exit Function, which returns the default
            ' False before Num is touched.
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Function
            Dim newLine As String()
            ' Num is cleared and refilled on every F2, so rows from an earlier export are not
            ' kept.
            Num.Clear()

            ' Rows are laid out as 0–9, then 00–99, then 000–999, 1,110 rows in all, each with
            ' three empty slots. The integer i becomes its plain string, so 5 gives "5". In the
            ' later loops, Format pads 7 to "07" and "007".
            For i As Integer = 0 To 9
                newLine = New String() {i, "", "", ""}
                Num.Add(newLine)
            Next
            For i As Integer = 0 To 99
                newLine = New String() {Format(i, "00"), "", "", ""}
                Num.Add(newLine)
            Next
            For i As Integer = 0 To 999
                newLine = New String() {Format(i, "000"), "", "", ""}
                Num.Add(newLine)
            Next

            ' Rows whose second column is empty are skipped. Otherwise the first column, with the
            ' "เล่น " prefix removed, and the amount go to AddNum with a tag. The same pattern
            ' repeats for each list view below, with the tag given in each call.
            For i As Integer = 0 To L2up.Items.Count - 1
                If L2up.Items(i).SubItems(1).Text = "" Or L2up.Items(i).SubItems(1).Text = "" Then

                Else
                    AddNum(L2up.Items(i).SubItems(0).Text.Replace("เล่น ", ""), L2up.Items(i).SubItems(1).Text, "up")
                End If


            Next
            For i As Integer = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(1).Text = "" Or L3up.Items(i).SubItems(1).Text = "" Then

                Else
                    AddNum(L3up.Items(i).SubItems(0).Text.Replace("เล่น ", ""), L3up.Items(i).SubItems(1).Text, "up")
                End If

            Next
            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Or L2down.Items(i).SubItems(1).Text = "" Then

                Else
                    AddNum(L2down.Items(i).SubItems(0).Text.Replace("เล่น ", ""), L2down.Items(i).SubItems(1).Text, "down")
                End If


            Next
            For i As Integer = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text = "" Or L3down.Items(i).SubItems(1).Text = "" Then

                Else
                    AddNum(L3down.Items(i).SubItems(0).Text.Replace("เล่น ", ""), L3down.Items(i).SubItems(1).Text, "down")
                End If


            Next

            '----------------เรียง2-3	
            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Or L2tod.Items(i).SubItems(1).Text = "" Then

                Else
                    AddNum(L2tod.Items(i).SubItems(0).Text.Replace("เล่น ", ""), L2tod.Items(i).SubItems(1).Text, "tod")

                End If
            Next
            For i As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = "" Or L3tod.Items(i).SubItems(1).Text = "" Then

                Else
                    AddNum(L3tod.Items(i).SubItems(0).Text.Replace("เล่น ", ""), L3tod.Items(i).SubItems(1).Text, "tod")

                End If
            Next
            '-----------------------------------------3ตัว วิ่ง
            For i As Integer = 0 To LrunUp.Items.Count - 1
                ' These two lists reuse the "up" and "down" tags rather than a tag of their own.
                If LrunUp.Items(i).SubItems(1).Text = "" Or LrunUp.Items(i).SubItems(1).Text = "" Then

                Else
                    AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("เล่น ", ""), LrunUp.Items(i).SubItems(1).Text, "up")
                End If
            Next
            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Or LrunDown.Items(i).SubItems(1).Text = "" Then

                Else
                    AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("เล่น ", ""), LrunDown.Items(i).SubItems(1).Text, "down")
                End If
            Next
            '*******************************************************************
            Dim oFile As StreamWriter = New StreamWriter(SaveFileDialog1.FileName, False, Encoding.UTF8)
            Try
            ' AutoFlush writes each line straight through, so lines written before a failure reach
            ' the file. Append is False, so an existing file is overwritten.
            oFile.AutoFlush = True
            '*******************************************************************
            Dim strTypeFile As String = ""
            '*******************************************************************

            oFile.WriteLine("เล่น" + vbTab + "บน" + vbTab + "ล่าง" + vbTab + "โต๊ด" + vbTab + "รวม")
            Dim mStr1 As String = ""
            Dim mStr2 As String = ""
            Dim mStr3 As String = ""
            Dim mStr4 As String = ""
            Dim s1 As Decimal = 0
            Dim s2 As Decimal = 0
            Dim s3 As Decimal = 0
            ' Slots 1 to 3 of each Num row become the three amount columns. Each non-empty slot is
            ' parsed with CDec and added to its column total. A non-numeric slot throws, leaving
            ' the Finally block to close the file.
            For i As Integer = 0 To Num.Count - 1
                mStr1 = Num(i)(0)
                mStr2 = Num(i)(1)
                mStr3 = Num(i)(2)
                mStr4 = Num(i)(3)
                If mStr2 <> "" Then s1 += CDec(mStr2)
                If mStr3 <> "" Then s2 += CDec(mStr3)
                If mStr4 <> "" Then s3 += CDec(mStr4)
                If mStr2 = "" Then mStr2 = ""
                If mStr3 = "" Then mStr3 = ""
                If mStr4 = "" Then mStr4 = ""

                ' Rows with all three slots empty are not written. For example, {"07","10","","5"}
                ' adds 10 to s1 and 5 to s3 and is written as 07, 10, empty, 5, each followed by a
                ' tab.
                If mStr2 = "" And mStr3 = "" And mStr4 = "" Then
                Else
                    oFile.WriteLine("" + mStr1 + vbTab & _
                           "" + mStr2 + vbTab & _
                           "" + mStr3 + vbTab & _
                          "" + mStr4 + vbTab)
                End If
            Next
            ' The totals row has no trailing tab and ends with the grand total s1 + s2 + s3, which
            ' is 15 for the example row alone.
            oFile.WriteLine("รวม" + vbTab & _
                s1 & vbTab & _
                s2 & vbTab & _
                s3 & vbTab & _
                (s1 + s2 + s3))
            Finally
                oFile.Close()
            End Try
            ' Answering Yes passes the saved path to Process.Start, which opens it with the
            ' program associated with its extension.
            If MessageBox.Show("ต้องกรการเปิดไฟล์นี้ขึ้นมาตรวจสอบหรือไม่ ?", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                Process.Start(SaveFileDialog1.FileName)
            End If
            Return True
        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        ' Keys other than F1, F2 and Escape fall through to the base form's normal command-key
        ' handling.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
