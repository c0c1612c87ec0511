' Adds keyboard shortcuts, a wheel handler and a per-number export to the form. F12 rebuilds the
' shared Num list with one row for each one-, two- and three-digit number. It then reads every
' amount list view and calls AddNum to add each amount into one of three columns of that number's
' row. Rows holding any amount are written to a file the user picks, followed by a totals line.
' AddNum needs Num to hold those rows already, so the rebuild must run before the list views are
' read.
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Imports Microsoft.VisualBasic
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returning True marks the key as consumed; keys other than F1, F12 and Escape go to the base
    ''' class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = System.Windows.Forms.Keys.F1) Then
            PrintALL("")
        ElseIf (keyData = System.Windows.Forms.Keys.F12) Then
            If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                ' Cancelling the dialog returns False and leaves Num and the file untouched.
                Exit Function
            End If
            ' Each row is a four-string array: the number text, then three amount columns that
            ' start empty so AddNum can treat them as zero.
            Num.Clear()
            For j As Integer = 0 To 9
                Dim Temp(3) As String
                Temp(0) = j
                Temp(1) = ""
                Temp(2) = ""
                Temp(3) = ""
                Num.Add(Temp)
            Next

            For j As Integer = 0 To 99
                Dim Temp(3) As String
                ' The padding keeps keys distinct across groups: "5" matches only the single-digit
                ' row and "05" only the two-digit row.
                Temp(0) = Format(j, "00")
                Temp(1) = ""
                Temp(2) = ""
                Temp(3) = ""
                Num.Add(Temp)
            Next


            For j As Integer = 0 To 999
                Dim Temp(3) As String
                Temp(0) = Format(j, "000")
                Temp(1) = ""
                Temp(2) = ""
                Temp(3) = ""
                Num.Add(Temp)
            Next

            ' Reading stops at the first row whose amount text is empty, so later rows in the same
            ' view are skipped. CDec throws on non-numeric amount text.
            For i As Integer = 0 To L2up.Items.Count - 1
                If (L2up.Items(i).SubItems(1).Text = "" Or L2up.Items(i).SubItems(1).Text = "") Then Exit For
                ' The label text is stripped from the number so it can match a key in Num; the
                ' type code picks the column AddNum adds to.
                AddNum(L2up.Items(i).SubItems(0).Text.Replace("บน", ""), CDec(L2up.Items(i).SubItems(1).Text), "76")
            Next

            For i As Integer = 0 To L3up.Items.Count - 1
                If (L3up.Items(i).SubItems(1).Text = "" Or L3up.Items(i).SubItems(1).Text = "") Then Exit For
                AddNum(L3up.Items(i).SubItems(0).Text.Replace("บน", ""), CDec(L3up.Items(i).SubItems(1).Text), "76")
            Next

            For i As Integer = 0 To L2down.Items.Count - 1
                If (L2down.Items(i).SubItems(1).Text = "" Or L2down.Items(i).SubItems(1).Text = "") Then Exit For
                AddNum(L2down.Items(i).SubItems(0).Text.Replace("บน", ""), CDec(L2down.Items(i).SubItems(1).Text), "91")
            Next
            For i As Integer = 0 To L3down.Items.Count - 1
                If (L3down.Items(i).SubItems(1).Text = "" Or L3down.Items(i).SubItems(1).Text = "") Then Exit For
                AddNum(L3down.Items(i).SubItems(0).Text.Replace("บน", ""), CDec(L3down.Items(i).SubItems(1).Text), "91")
            Next

            For i As Integer = 0 To L2tod.Items.Count - 1
                If (L2tod.Items(i).SubItems(1).Text = "" Or L2tod.Items(i).SubItems(1).Text = "") Then Exit For
                AddNum(L2tod.Items(i).SubItems(0).Text.Replace("บน", ""), CDec(L2tod.Items(i).SubItems(1).Text), "118")
            Next
            For i As Integer = 0 To L3tod.Items.Count - 1
                If (L3tod.Items(i).SubItems(1).Text = "" Or L3tod.Items(i).SubItems(1).Text = "") Then Exit For
                AddNum(L3tod.Items(i).SubItems(0).Text.Replace("บน", ""), CDec(L3tod.Items(i).SubItems(1).Text), "118")
            Next

            For i As Integer = 0 To LrunUp.Items.Count - 1
                If (LrunUp.Items(i).SubItems(1).Text = "" Or LrunUp.Items(i).SubItems(1).Text = "") Then Exit For
                AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("บน", ""), CDec(LrunUp.Items(i).SubItems(1).Text), "76")
            Next

            For i As Integer = 0 To LrunDown.Items.Count - 1
                If (LrunDown.Items(i).SubItems(1).Text = "" Or LrunDown.Items(i).SubItems(1).Text = "") Then Exit For
                AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("บน", ""), CDec(LrunDown.Items(i).SubItems(1).Text), "91")
            Next

            ' False overwrites any existing file. The Finally block closes the writer even if a
            ' write throws.
            Dim sw As New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
            Try
            sw.AutoFlush = True
            Dim stp As String = ""
            sw.WriteLine("<numbers>")
            Dim Number, u2, L2, L3 As String : Number = "" : u2 = "" : L2 = "" : L3 = ""
            Dim U2N, L2N, L3N As Decimal : U2N = 0 : L2N = 0 : L3N = 0
            For i As Integer = 0 To Num.Count - 1
                Number = Num.Item(i)(0)
                u2 = Num.Item(i)(1)
                L2 = Num.Item(i)(2)
                L3 = Num.Item(i)(3)
                ' Column totals build up over every row, including rows skipped below.
                U2N += If(u2 = "", 0D, CDec(u2))
                L2N += If(L2 = "", 0D, CDec(L2))
                L3N += If(L3 = "", 0D, CDec(L3))
                If (u2 = "") Then u2 = ""
                If (L2 = "") Then L2 = ""
                If (L3 = "") Then L3 = ""
                ' Rows with no amount in any column are left out of the file.
                If u2 = "" And L2 = "" And L3 = "" Then Continue For
                sw.WriteLine("<diger number=""" & Number & """ single=""" & u2 & """ L2=""" & L2 & """ L2=""" & L3 & stp)
            Next
            ' The last value is the grand total of all three columns. Example: column totals of
            ' 15, 20 and 0 give 35.
            sw.WriteLine("<balance number=""" & U2N & """ L2=""" & L2N & """ L2=""" & L3N & """ L2=""" & (U2N + L2N + L3N))
            Finally
            sw.Close()
            End Try
            If (MessageBox.Show("คุณต้องการเปิดไฟล์รายการหรือไม่",
                        "บันทึกเสร็จสิ้น",
                        MessageBoxButtons.YesNo,
                        MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes) Then
                ' Opens the saved file with the program the system associates with its type.
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
            End If
        ElseIf (keyData = System.Windows.Forms.Keys.Escape) Then
            Me.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

        Return True
    End Function
    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' Setting Handled stops the list's own wheel scrolling, so only the keystrokes below move
        ' it.
        Dim he As System.Windows.Forms.HandledMouseEventArgs = e
        he.Handled = True
        Lno.Focus()

        If e.Delta > 0 Then

            ' Ten Up keystrokes per wheel event move the focused list ten rows per notch.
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
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
        End If

    End Sub
    ''' <summary>
    ''' Adds Nprice to one amount column of the first Num row whose key equals NN. A number with no
    ''' matching row is ignored.
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For i As Integer = 0 To Num.Count - 1
            If (CStr(Num.Item(i)(0)) = NN) Then
                ' Type codes "76", "91" and "118" select columns 1, 2 and 3. Any other code
                ' changes nothing, but the loop still ends at the matching row.
                If (Ntype = "76") Then
                    ' An empty cell counts as zero, and the Decimal sum is stored back as text.
                    ' Example: adding 10 and then 5 to an empty cell leaves "15".
                    Num.Item(i)(1) = If(CStr(Num.Item(i)(1)) = "", 0D, CDec(Num.Item(i)(1))) + Nprice
                ElseIf (Ntype = "91") Then
                    Num.Item(i)(2) = If(CStr(Num.Item(i)(2)) = "", 0D, CDec(Num.Item(i)(2))) + Nprice
                ElseIf (Ntype = "118") Then
                    Num.Item(i)(3) = If(CStr(Num.Item(i)(3)) = "", 0D, CDec(Num.Item(i)(3))) + Nprice
                End If
                Exit Sub
            End If

        Next
    End Sub
End Class
