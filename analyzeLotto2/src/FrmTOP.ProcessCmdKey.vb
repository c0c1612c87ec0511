' Handles the form's function-key shortcuts before the focused control sees them. F1 asks in a
' dialog which report to print and calls the matching print routine. F2 rebuilds the shared Num
' table from the eight list views and writes it to a UTF-8 comma-separated file. F3 to F6 trigger
' buttons, with F3 and F4 only in ADMIN mode, and Escape closes the form; any other key goes to
' the base class.
Imports System.Data.OleDb
Imports analyze_Lotto2.LottoModule
Imports System.Management
Imports System.Text

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' SPEC marks an empty value: Num rows are seeded with it, and list-view rows whose value cell
    ''' holds it are skipped on export. The VR_ strings go to AddNum with up, down and tod rows
    ''' respectively.
    ''' </summary>
    Dim SPEC, THA_Text, VR_2TD, VR_DN2, VR_UP2 As String

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then 'พิมพ์
            ' Set before ShowDialog so the flag is already in place while the dialog is shown.
            Formถามส่งออก2.IS_Report3 = True
            Formถามส่งออก2.ShowDialog()
            ' The options are tested in order, so the first checked one wins; if none of them is
            ' checked, พิมพ์แบบ3 runs with an empty string.
            If Formถามส่งออก2.REPORT1.Checked Then
                PrintALL()
            ElseIf Formถามส่งออก2.REPORT2.Checked Then
                พิมพ์ต่อตัว_ALL(Formถามส่งออก2.CheckGroup.Checked)
            ElseIf Formถามส่งออก2.REPORT4.Checked Then
                พิมพ์ส่งไลน์(THA_Text)
            ElseIf Formถามส่งออก2.REPORT5.Checked Then
                พิมพ์ส่งCloud(THA_Text, 0)
            ElseIf Formถามส่งออก2.REPORT8.Checked Then
                พิมพ์ส่ง1000(THA_Text, 0)
            Else
                พิมพ์แบบ3("")
            End If
        ElseIf keyData = Keys.F2 Then 'ออก Excel

            ' This parses as (ShowDialog = OK) = False, so any result but OK leaves before Num is
            ' touched. Exit Function returns False, so the key is not marked handled.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK = False Then Exit Function

            ' Clearing means each export starts from the same 1110 rows: 10 one-digit, 100
            ' two-digit and 1000 three-digit numbers, each with SPEC in all three value columns.
            Num.Clear()

            For i As Integer = 0 To 9
                Dim number2 = New String() {i, SPEC, SPEC, SPEC}
                Num.Add(number2)
            Next

            For i As Integer = 0 To 99
                ' Format pads with zeros, so 7 becomes "07" here and "007" in the next loop, which
                ' keeps the one-, two- and three-digit keys distinct.
                Dim number2 = New String() {Format(i, "00"), SPEC, SPEC, SPEC}
                Num.Add(number2)
            Next

            For i As Integer = 0 To 999
                Dim number2 = New String() {Format(i, "000"), SPEC, SPEC, SPEC}
                Num.Add(number2)
            Next


            For i As Integer = 0 To L2up.Items.Count - 1
                ' Rows whose value is SPEC or blank are skipped. Otherwise AddNum gets the number
                ' text with character 9586 removed and the value as a Decimal. Or evaluates both
                ' sides, and CDec throws on non-numeric text.
                If L2up.Items(i).SubItems(1).Text = SPEC Or L2up.Items(i).SubItems(1).Text = "" Then Else AddNum(L2up.Items(i).SubItems(0).Text.Replace(ChrW(9586), ""), CDec(L2up.Items(i).SubItems(1).Text), VR_UP2)
            Next
            For i As Integer = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(1).Text = SPEC Or L3up.Items(i).SubItems(1).Text = "" Then Else AddNum(L3up.Items(i).SubItems(0).Text.Replace(ChrW(9586), ""), CDec(L3up.Items(i).SubItems(1).Text), VR_UP2)
            Next

            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = SPEC Or L2down.Items(i).SubItems(1).Text = "" Then Else AddNum(L2down.Items(i).SubItems(0).Text.Replace(ChrW(9586), ""), CDec(L2down.Items(i).SubItems(1).Text), VR_DN2)
            Next
            For i As Integer = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text = SPEC Or L3down.Items(i).SubItems(1).Text = "" Then Else AddNum(L3down.Items(i).SubItems(0).Text.Replace(ChrW(9586), ""), CDec(L3down.Items(i).SubItems(1).Text), VR_DN2)
            Next

            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = SPEC Or L2tod.Items(i).SubItems(1).Text = "" Then Else AddNum(L2tod.Items(i).SubItems(0).Text.Replace(ChrW(9586), ""), CDec(L2tod.Items(i).SubItems(1).Text), VR_2TD)
            Next
            For i As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = SPEC Or L3tod.Items(i).SubItems(1).Text = "" Then Else AddNum(L3tod.Items(i).SubItems(0).Text.Replace(ChrW(9586), ""), CDec(L3tod.Items(i).SubItems(1).Text), VR_2TD)
            Next


            ' Run-up rows go with VR_UP2 and run-down rows with VR_DN2, matching the up and down
            ' lists above.
            For i As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = SPEC Or LrunUp.Items(i).SubItems(1).Text = "" Then Else AddNum(LrunUp.Items(i).SubItems(0).Text.Replace(ChrW(9586), ""), CDec(LrunUp.Items(i).SubItems(1).Text), VR_UP2)
            Next
            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = SPEC Or LrunDown.Items(i).SubItems(1).Text = "" Then Else AddNum(LrunDown.Items(i).SubItems(0).Text.Replace(ChrW(9586), ""), CDec(LrunDown.Items(i).SubItems(1).Text), VR_DN2)
            Next


            ' Passing False overwrites any existing file, and AutoFlush sends each line straight
            ' to disk.
            Dim ExcelWriter As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
            ExcelWriter.AutoFlush = True


            Dim bb As String = ""
            ExcelWriter.WriteLine("บน" & ",4ตัวบน,3ตัวหน้า,3ตัวบน,2ตัวหน้า,2ตัวบน" & ",ล่าง" & ",4ตัวล่าง,3ตัวท้าย,3ตัวล่าง,2ตัวท้าย,2ตัวล่าง")

            Dim NumStr2Lb As String = ""

            Dim V2Lb As String = ""
            Dim V3Lb As String = ""
            Dim V4Ln As String = ""

            Dim G_2Lb, G_3Lb, G_4Ln As Decimal



            For i As Integer = 0 To Num.Count - 1

                NumStr2Lb = Num.Item(i)(0)


                V2Lb = Num.Item(i)(1)
                V3Lb = Num.Item(i)(2)
                V4Ln = Num.Item(i)(3)


                ' The totals are summed before SPEC is blanked out, so every value column,
                ' including SPEC itself, has to convert with CDec.
                G_2Lb += CDec(V2Lb)
                G_3Lb += CDec(V3Lb)
                G_4Ln += CDec(V4Ln)


                If V2Lb = SPEC Then
                    V2Lb = ""
                End If

                If V3Lb = SPEC Then
                    V3Lb = ""
                End If

                If V4Ln = SPEC Then
                    V4Ln = ""
                End If


                ' A row is written only when at least one column holds something other than SPEC
                ' or an empty string.
                If V2Lb = "" And V3Lb = "" And V4Ln = "" Then

                Else

                    ' The leading comma leaves the first column empty, and the number is written
                    ' with an apostrophe in front of it.
                    ExcelWriter.WriteLine(",'" & NumStr2Lb & "," & V2Lb & "," & V3Lb & "," & V4Ln & "")

                End If


            Next
            ' The totals row holds the three column totals followed by their sum; for example,
            ' 100, 50 and 20 give 170.
            ExcelWriter.WriteLine(",รวมบน,," & G_2Lb & "," & G_3Lb & "," & G_4Ln & "," & G_2Lb + G_3Lb + G_4Ln)
            ExcelWriter.Close()
            If MessageBox.Show("ดูรายงาน ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Process.Start opens the file in whatever application is associated with its
                ' type.
                Process.Start(SaveFileDialog1.FileName)
            End If

        ElseIf keyData = Keys.F3 Then 'save
            ' Outside ADMIN mode the key falls through to base handling, as if it were not a
            ' shortcut.
            If program_login_mode <> "ADMIN" Then Return MyBase.ProcessCmdKey(msg, keyData)
            ButtonX2_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F4 Then 'ปุ่มหาย
            If program_login_mode <> "ADMIN" Then Return MyBase.ProcessCmdKey(msg, keyData)
            ButtonX6.Expanded = True
            ButtonX6.Focus()
        ElseIf keyData = Keys.F5 Then
            ButtonX7_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F6 Then
            ButtonX8_Click(Nothing, Nothing)

        ElseIf keyData = Keys.Escape Then
            Me.Close()

        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        ' Returning True marks the key as handled, so it is not passed on to the focused control.
        Return True
    End Function

End Class
