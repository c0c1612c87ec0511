' Keyboard shortcuts, mouse-wheel scrolling and load-time setup for a form that shows per-number
' amounts in several list views. F2 rebuilds the shared Num table with zeroed rows for every 1-,
' 2- and 3-digit number, then feeds each list view's rows through AddNum into the up, down or tod
' column, and writes the non-zero rows plus totals to a UTF-8 CSV file chosen by the user. AddNum
' depends on Num already being filled, so the table must be rebuilt before any list view is summed
' into it.
Imports DevComponents.DotNetBar
Imports C1.Win.C1Ribbon
Imports MySql.Data.MySqlClient
Imports System.Text
Imports Microsoft.Office.Interop
Imports System.IO.Ports
Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' F1, F2 and Escape return True so the key goes no further; every other key is passed to the
    ''' base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            PrintALL()
        ElseIf keyData = Keys.F2 Then
            ' Cancelling the dialog leaves the table as it was.
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Function

            ' Num is rebuilt from scratch on each export, so totals from an earlier F2 press are
            ' not counted twice.
            Num.Clear()

            ' Single digits are kept as "0" to "9" and two digits as "00" to "99", so "5" and "05"
            ' are separate rows and 1110 rows are built in all.
            For i = 0 To 9 'ถ้าราคาmโหดต้องปรับfor
                Dim list As String() = New String(3) {i, 0, 0, 0}
                Num.Add(list)
            Next

            For i = 0 To 99 'ถ้าราคาmโหดต้องปรับfor
                Dim list As String() = New String(3) {Format(i, "00"), 0, 0, 0}
                Num.Add(list)
            Next

            For i = 0 To 999 'ถ้าราคาmโหดต้องปรับfor
                Dim list As String() = New String(3) {Format(i, "000"), 0, 0, 0}
                Num.Add(list)
            Next

            For i As Integer = 0 To L2up.Items.Count - 1
                ' Reading stops at the first row whose amount is "0" or blank, so no row after it
                ' in that list view is counted.
                If L2up.Items(i).SubItems(1).Text = "0" Or L2up.Items(i).SubItems(1).Text = "" Then Exit For
                ' The "บน " prefix is stripped so the text matches a number key in Num. The list
                ' view picks which column the amount goes to: บน is up, ล่าง is down and โต๊ด is
                ' tod.
                AddNum(L2up.Items(i).SubItems(0).Text.Replace("บน ", ""), CDec(L2up.Items(i).SubItems(1).Text), "บน")
            Next

            For i As Integer = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(1).Text = "0" Or L3up.Items(i).SubItems(1).Text = "" Then Exit For
                AddNum(L3up.Items(i).SubItems(0).Text.Replace("บน ", ""), CDec(L3up.Items(i).SubItems(1).Text), "บน")
            Next

            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "0" Or L2down.Items(i).SubItems(1).Text = "" Then Exit For
                AddNum(L2down.Items(i).SubItems(0).Text.Replace("บน ", ""), CDec(L2down.Items(i).SubItems(1).Text), "ล่าง")
            Next

            For i As Integer = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text = "0" Or L3down.Items(i).SubItems(1).Text = "" Then Exit For
                AddNum(L3down.Items(i).SubItems(0).Text.Replace("บน ", ""), CDec(L3down.Items(i).SubItems(1).Text), "ล่าง")
            Next

            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "0" Or L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                AddNum(L2tod.Items(i).SubItems(0).Text.Replace("บน ", ""), CDec(L2tod.Items(i).SubItems(1).Text), "โต๊ด")
            Next

            For i As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = "0" Or L3tod.Items(i).SubItems(1).Text = "" Then Exit For
                AddNum(L3tod.Items(i).SubItems(0).Text.Replace("บน ", ""), CDec(L3tod.Items(i).SubItems(1).Text), "โต๊ด")
            Next

            For i As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = "0" Or LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("บน ", ""), CDec(LrunUp.Items(i).SubItems(1).Text), "บน")
            Next

            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "0" Or LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("บน ", ""), CDec(LrunDown.Items(i).SubItems(1).Text), "ล่าง")
            Next

            Dim Writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, Encoding.UTF8) 'true=append
            Writer.AutoFlush = True
            Dim mCommand As String = ""
            Writer.WriteLine("number,toup,todown,tod")
            Dim N1 As String = ""
            Dim N2 As String = ""
            Dim N3 As String = ""
            Dim N4 As String = ""
            Dim sum2 As Decimal = 0
            Dim sum3 As Decimal = 0
            Dim sum4 As Decimal = 0
            For i = 0 To Num.Count - 1 'ถ้าราคาmโหดต้องปรับfor
                N1 = Num(i)(0)
                N2 = Num(i)(1)
                N3 = Num(i)(2)
                N4 = Num(i)(3)
                ' The sums are taken before blanking, so they cover every row, including rows that
                ' are skipped below.
                sum2 += CDec(N2)
                sum3 += CDec(N3)
                sum4 += CDec(N4)
                If N2 = "0" Then N2 = ""
                If N3 = "0" Then N3 = ""
                If N4 = "0" Then N4 = ""
                ' Only rows with some non-zero amount are written. For example, "05" with up 20,
                ' down 0 and tod 10 is written as 'ＰＬＡＣＥＨＯＬＤＥＲ.
                If N2 = "" And N3 = "" And N4 = "" Then Continue For
                Writer.WriteLine("'" & N1 & "," & N2 & "," & N3 & "," & N4 & "")
            Next
            ' The SUM line has a fifth field, the grand total of the three columns, which the
            ' header does not name.
            Writer.WriteLine("SUM," & sum2 & "," & sum3 & "," & sum4 & "," & sum2 + sum3 + sum4)

            Writer.Close()
            If MessageBox.Show("โปรแกรมได้สร้าง Text File เรียบร้อยแล้ว " & vbNewLine & "คุณต้องการเปิดอ่านไฟล์นี้เลยหรือไม่", "แจ้งให้ทราบ..", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                ' The file is opened through the shell with whatever program is set up for its
                ' type.
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
            End If

        ElseIf keyData = Keys.Escape Then
            Me.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True
    End Function

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' The event is marked handled so the control does not scroll by itself. Each wheel step
        ' then moves the selection ten rows through simulated arrow-key presses.
        Dim ee As HandledMouseEventArgs = e
        ee.Handled = True
        Lno.Focus()
        ' A positive delta means the wheel rolled away from the user. Zero or a negative delta
        ' moves the selection down.
        If e.Delta > 0 Then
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
    ''' Finds the first row in Num whose number text matches exactly and adds the amount to the
    ''' column chosen by Ntype. If the number is not in Num, nothing changes; an unknown Ntype
    ''' leaves the matched row as it was. Because the array holds strings, the new total is stored
    ''' as text. For example, amounts of 50 and then 30 for "12" up change "0" to "50" and then to
    ''' "80".
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For i = 0 To Num.Count - 1
            If Num(i)(0) = NN Then
                If Ntype = "บน" Then
                    Num(i)(1) = CDec(Num(i)(1)) + Nprice
                ElseIf Ntype = "ล่าง" Then
                    Num(i)(2) = CDec(Num(i)(2)) + Nprice
                ElseIf Ntype = "โต๊ด" Then
                    Num(i)(3) = CDec(Num(i)(3)) + Nprice
                End If
                Exit For
            End If
        Next
    End Sub

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Settings are loaded before the timer starts, so the first tick runs after they are in
        ' place.
        LoadSettings()

        Timer1.Enabled = True
    End Sub
End Class
