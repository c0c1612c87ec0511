' Handles keyboard shortcuts for a form that holds eight list views of numbers and amounts. F1
' shows a shared export-options dialog, then calls one print routine according to which report
' option is checked. F2 builds a table of every 1-, 2- and 3-digit number string in Num and passes
' each filled list row to AddNum. It then writes that table to a UTF-8 comma-separated file with
' column totals and a grand total. Escape closes the form, and Num is cleared and rebuilt on each
' F2 press before AddNum runs.
#Region "Imports"

Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms
Imports analyze_Lotto2.ModuleStr

#End Region

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Holds four-element String arrays: the number text followed by three value cells, read back
    ''' by index 0 to 3 in the export loop.
    ''' </summary>
    Dim Num As ArrayList
    ''' <summary>
    ''' Handles F1 (print), F2 (export totals) and Escape (close), which go no further; other keys go
    ''' on to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        If keyData = Keys.F1 Then 'พิมพ์

            ' The flag is set before the modal dialog opens, and the choice is read from its
            ' option controls after it closes.
            Formถามส่งออก2.IS_Report3 = True
            Formถามส่งออก2.ShowDialog()
            If Formถามส่งออก2.REPORT1.Checked Then

                Call PrintALL()
            ElseIf Formถามส่งออก2.REPORT2.Checked Then

                Call พิมพ์ต่อตัว_ALL(Formถามส่งออก2.CheckGroup.Checked)

            ElseIf Formถามส่งออก2.REPORT4.Checked Then
                Call พิมพ์ส่งไลน์("TopALL")
            ElseIf Formถามส่งออก2.REPORT5.Checked Then

                Call พิมพ์ส่งCloud("TopALL", 0)
            ElseIf Formถามส่งออก2.REPORT8.Checked Then

                Call พิมพ์ส่ง1000("TopALL", 0)

            Else
                ' Fallback when none of REPORT1, REPORT2, REPORT4, REPORT5 or REPORT8 is checked.
                Call พิมพ์แบบ3("")

            End If
            ' Returning True marks the key as handled, so it does not reach the base handler.
            Return True

        ElseIf keyData = Keys.F2 Then

            ' Cancelling makes Exit Function return the default False, so no file is written and
            ' the base handler is not called.
            If Not SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then Exit Function


            Num.Clear()

            ' Rows are added in a fixed order: 10 single digits, 100 two-digit and 1000
            ' three-digit strings, 1110 in all. For example, seven appears as the separate keys
            ' "7", "07" and "007".
            For i As Integer = 0 To 9
                Dim NewsRow() As String = New String() {i, "", "", ""}
                Num.Add(NewsRow)

            Next
            For i As Integer = 0 To 99
                Dim NewsRow() As String = New String() {Format(i, "00"), "", "", ""}
                Num.Add(NewsRow)

            Next
            For i As Integer = 0 To 999
                Dim NewsRow() As String = New String() {Format(i, "000"), "", "", ""}
                Num.Add(NewsRow)

            Next
            ' Each list loop removes the "-ค" suffix from column 0, so "12-ค" becomes "12", and
            ' skips rows whose column 1 is empty. The third argument is "4" for L2up, L3up and
            ' LrunUp, "10" for the down lists, and "8" for the tod lists.
            For i As Integer = 0 To L2up.Items.Count - 1 ' ค 
                If L2up.Items(i).SubItems(1).Text = "" Or L2up.Items(i).SubItems(1).Text = "" Then Continue For
                Call AddNum(L2up.Items(i).SubItems(0).Text.Replace("-ค", ""), L2up.Items(i).SubItems(1).Text, "4")
            Next


            For i As Integer = 0 To L3up.Items.Count - 1 ' ค 
                If L3up.Items(i).SubItems(1).Text = "" Or L3up.Items(i).SubItems(1).Text = "" Then Continue For
                Call AddNum(L3up.Items(i).SubItems(0).Text.Replace("-ค", ""), L3up.Items(i).SubItems(1).Text, "4")
            Next

            For i As Integer = 0 To L2down.Items.Count - 1 ' ล 
                If L2down.Items(i).SubItems(1).Text = "" Or L2down.Items(i).SubItems(1).Text = "" Then Continue For
                Call AddNum(L2down.Items(i).SubItems(0).Text.Replace("-ค", ""), L2down.Items(i).SubItems(1).Text, "10")
            Next

            For i As Integer = 0 To L3down.Items.Count - 1 ' ล 
                If L3down.Items(i).SubItems(1).Text = "" Or L3down.Items(i).SubItems(1).Text = "" Then Continue For
                Call AddNum(L3down.Items(i).SubItems(0).Text.Replace("-ค", ""), L3down.Items(i).SubItems(1).Text, "10")
            Next

            For i As Integer = 0 To L2tod.Items.Count - 1 ' ต 
                If L2tod.Items(i).SubItems(1).Text = "" Or L2tod.Items(i).SubItems(1).Text = "" Then Continue For
                Call AddNum(L2tod.Items(i).SubItems(0).Text.Replace("-ค", ""), L2tod.Items(i).SubItems(1).Text, "8")
            Next

            For i As Integer = 0 To L3tod.Items.Count - 1 ' ต 
                If L3tod.Items(i).SubItems(1).Text = "" Or L3tod.Items(i).SubItems(1).Text = "" Then Continue For
                Call AddNum(L3tod.Items(i).SubItems(0).Text.Replace("-ค", ""), L3tod.Items(i).SubItems(1).Text, "8")
            Next

            For i As Integer = 0 To LrunUp.Items.Count - 1 ' วบ 
                If LrunUp.Items(i).SubItems(1).Text = "" Or LrunUp.Items(i).SubItems(1).Text = "" Then Continue For
                Call AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("-ค", ""), LrunUp.Items(i).SubItems(1).Text, "4")
            Next
            For i As Integer = 0 To LrunDown.Items.Count - 1 ' ล 
                If LrunDown.Items(i).SubItems(1).Text = "" Or LrunDown.Items(i).SubItems(1).Text = "" Then Continue For
                Call AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("-ค", ""), LrunDown.Items(i).SubItems(1).Text, "10")
            Next


            ' Passing False overwrites any existing file instead of appending to it.
            Using file As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
            file.AutoFlush = True

            Dim TextBlank As String = ""



            file.WriteLine("ตัวเลข" + "," + "เบอร์3ตัว" + "," + "เบอร์2ตัว" + "," + "เบอร์วิ่ง")

            'PreCheck all Dup
            Dim GCheck As String = ""
            Dim GCheck3 As String = ""
            Dim GCheck2 As String = ""
            Dim GCheck1 As String = ""

            Dim SumF3 As Decimal = 0
            Dim SumF2 As Decimal = 0
            Dim SumF1 As Decimal = 0
            ' Non-empty cells are converted to Decimal and added to their column total, and a cell
            ' that is not numeric throws at that point.
            For i As Integer = 0 To Num.Count - 1

                GCheck = Num.Item(i)(0)

                GCheck3 = Num.Item(i)(1)


                GCheck2 = Num.Item(i)(2)


                GCheck1 = Num.Item(i)(3)

                If GCheck3 <> "" Then SumF3 += GCheck3
                If GCheck2 <> "" Then SumF2 += GCheck2
                If GCheck1 <> "" Then SumF1 += GCheck1

                If GCheck3 = "" Then GCheck3 = ""
                If GCheck2 = "" Then GCheck2 = ""
                If GCheck1 = "" Then GCheck1 = ""
                ' Rows with all three value cells empty are left out, so only numbers that
                ' received a value appear in the file.
                If GCheck3 = "" And GCheck2 = "" And GCheck1 = "" Then Continue For
                ' The key and the second and third value cells get a leading apostrophe, but the
                ' first value cell does not.
                file.WriteLine("'" + GCheck + "," + GCheck3 + ",'" + GCheck2 + ",'" + GCheck1 + "")

            Next
            ' The totals row ends with the sum of the three column totals, so 300, 50 and 20 give
            ' 370.
            file.WriteLine("รวม,'" & SumF3 & ",'" & SumF2 & ",'" & SumF1 & ",'" & SumF3 + SumF2 + SumF1)

            file.Close()
            End Using
            ' On Yes, Process.Start opens the saved file with the program associated with its
            ' extension.
            If MessageBox.Show("Open File", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
            End If
            Return True

        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True


        End If
        ' Keys other than F1, F2 and Escape go on to normal processing.
        Return MyBase.ProcessCmdKey(msg, keyData)


    End Function

End Class
