' Keyboard shortcuts and a CSV export for this form. ProcessCmdKey maps F1 to F12 and Escape to
' form routines, and is bypassed while PanelEx1 is shown. The mouse wheel over Lno is turned into
' SendKeys calls instead of normal scrolling. ส่งExcel rebuilds the shared Num table, merges into
' it the amounts from eight list views through AddNum, then writes the rows that have any non-zero
' amount to a UTF-8 file, followed by a totals line.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.IO

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' While PanelEx1 is shown the form ignores every key and hands it on to the base handling.
        If PanelEx1.Visible = True Then Return MyBase.ProcessCmdKey(msg, keyData)
        ' F1 to F9 each run one routine defined elsewhere on this form; F10 and F12 work the same
        ' way.
        If keyData = Keys.F1 Then
            ตัดยอด()
        ElseIf keyData = Keys.F2 Then
            ตัดยอด2บน()
        ElseIf keyData = Keys.F3 Then
            ตัดยอด3บน()
        ElseIf keyData = Keys.F4 Then
            ตัดยอด2ล่าง()
        ElseIf keyData = Keys.F5 Then
            ตัดยอด3ล่าง()
        ElseIf keyData = Keys.F6 Then
            ตัดยอด2โต๊ด()
        ElseIf keyData = Keys.F7 Then
            ตัดยอด3โต๊ด()

        ElseIf keyData = Keys.F8 Then
            ตัดยอดวิ่งบน()
        ElseIf keyData = Keys.F9 Then
            ตัดยอดวิ่งล่าง()

        ElseIf keyData = Keys.F10 Then
            F10กระจายเลข()

        ElseIf keyData = Keys.F11 Then
            ' F11 toggles both list views together, using ListViewAfter's visibility as the state
            ' for the pair.
            If ListViewAfter.Visible = True Then
                ListViewAfter.Visible = False
                ListViewBefore.Visible = False
            Else
                ListViewAfter.Visible = True
                ListViewBefore.Visible = True
            End If
        ElseIf keyData = Keys.F12 Then
            ส่งExcel()

        ElseIf keyData = Keys.Escape Then
            ' Keys not listed here fall through to the base handler so normal form keys still
            ' work.
            Me.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        ' Returning True marks a matched key as consumed, so it goes no further.
        Return True
    End Function

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' Setting Handled stops Lno from doing its own wheel scrolling; each wheel notch then
        ' issues ten SendKeys calls, with the direction taken from the sign of Delta.
        Dim eh As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
        eh.Handled = True

        If e.Delta > 0 Then
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
        Else
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
            SendKeys.Send("")
        End If
    End Sub

    ''' <summary>
    ''' Exits at once if the save dialog is cancelled, so Num is left unchanged.
    ''' </summary>
    Public Sub ส่งExcel()
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' Num is cleared and reseeded on every export so amounts from an earlier export are not
        ' added twice.
        Num.Clear()

        ' Seeds 1110 rows in a fixed order: 0 to 9, then 00 to 99, then 000 to 999. Each row gets
        ' three amount columns set to "0.", so the file lists rows in this order.
        For i As Integer = 0 To 9
            Dim data() As String = {CStr(i), "0.", "0.", "0."}
            Num.Add(data)
        Next

        For i As Integer = 0 To 99
            Dim data() As String = {Format$(i, "00"), "0.", "0.", "0."}
            Num.Add(data)
        Next


        For i As Integer = 0 To 999
            Dim data() As String = {Format$(i, "000"), "0.", "0.", "0."}
            Num.Add(data)
        Next

        ' Each list view row passes its number text, with "ตัดยอด" removed, its amount and a code
        ' string to AddNum. Rows whose amount is "0." or empty are skipped, which also keeps CDec
        ' from failing on an empty string.
        For i As Integer = 0 To L2up.Items.Count - 1

            If (L2up.Items(i).SubItems(1).Text = "0.") Or (L2up.Items(i).SubItems(1).Text = "") Then
                Continue For
            End If
            AddNum(L2up.Items(i).SubItems(0).Text.Replace("ตัดยอด", ""), CDec((L2up.Items(i).SubItems(1).Text)), "19")
        Next

        For i As Integer = 0 To L3up.Items.Count - 1

            If (L3up.Items(i).SubItems(1).Text = "0.") Or (L3up.Items(i).SubItems(1).Text = "") Then
                Continue For
            End If
            AddNum(L3up.Items(i).SubItems(0).Text.Replace("ตัดยอด", ""), CDec((L3up.Items(i).SubItems(1).Text)), "19")
        Next

        For i As Integer = 0 To L2down.Items.Count - 1

            If (L2down.Items(i).SubItems(1).Text = "0.") Or (L2down.Items(i).SubItems(1).Text = "") Then
                Continue For
            End If
            AddNum(L2down.Items(i).SubItems(0).Text.Replace("ตัดยอด", ""), CDec((L2down.Items(i).SubItems(1).Text)), "20")
        Next

        For i As Integer = 0 To L3down.Items.Count - 1

            If (L3down.Items(i).SubItems(1).Text = "0.") Or (L3down.Items(i).SubItems(1).Text = "") Then
                Continue For
            End If
            AddNum(L3down.Items(i).SubItems(0).Text.Replace("ตัดยอด", ""), CDec((L3down.Items(i).SubItems(1).Text)), "20")
        Next

        For i As Integer = 0 To L2tod.Items.Count - 1

            If (L2tod.Items(i).SubItems(1).Text = "0.") Or (L2tod.Items(i).SubItems(1).Text = "") Then
                Continue For
            End If
            AddNum(L2tod.Items(i).SubItems(0).Text.Replace("ตัดยอด", ""), CDec((L2tod.Items(i).SubItems(1).Text)), "11")
        Next

        For i As Integer = 0 To L3tod.Items.Count - 1

            If (L3tod.Items(i).SubItems(1).Text = "0.") Or (L3tod.Items(i).SubItems(1).Text = "") Then
                Continue For
            End If
            AddNum(L3tod.Items(i).SubItems(0).Text.Replace("ตัดยอด", ""), CDec((L3tod.Items(i).SubItems(1).Text)), "11")
        Next

        For i As Integer = 0 To LrunUp.Items.Count - 1

            If (LrunUp.Items(i).SubItems(1).Text = "0.") Or (LrunUp.Items(i).SubItems(1).Text = "") Then
                Continue For
            End If
            AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("ตัดยอด", ""), CDec((LrunUp.Items(i).SubItems(1).Text)), "19")
        Next

        For i As Integer = 0 To LrunDown.Items.Count - 1

            If (LrunDown.Items(i).SubItems(1).Text = "0.") Or (LrunDown.Items(i).SubItems(1).Text = "") Then
                Continue For
            End If
            AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("ตัดยอด", ""), CDec((LrunDown.Items(i).SubItems(1).Text)), "20")
        Next

        Dim sFile As String
        Dim Sw As StreamWriter
        ' False overwrites any existing file at the chosen path.
        Sw = New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)

        Sw.AutoFlush = True

        Dim m, v, d3, d2 As String


        sFile = ""

        Sw.WriteLine("เลข,บน,ล่าง")

        Dim sum1, sum2, sum3 As Decimal

        m = ""
        v = ""
        d3 = ""
        d2 = ""

        sum1 = 0
        sum2 = 0
        sum3 = 0

        For i As Integer = 0 To Num.Count - 1

            m = Num(i)(0)
            v = Num(i)(1)
            d3 = Num(i)(2)
            d2 = Num(i)(3)


            ' Totals take in every row, including ones later left out as all-zero; CDec("0.") is
            ' 0, so those rows add nothing.
            sum1 = sum1 + CDec(v)
            sum2 = sum2 + CDec(d3)

            sum3 = sum3 + CDec(d2)


            ' Zero amounts are written as empty cells. A row that is empty in all three columns is
            ' skipped. For example, {"05","120","0.","30"} is written as '05,120,,30.
            If v = "0." Then v = ""
            If d3 = "0." Then d3 = ""
            If d2 = "0." Then d2 = ""
            If v = "" And d3 = "" And d2 = "" Then Continue For

            ' The number is written after a leading apostrophe. Each row has four fields, while
            ' the header names three columns.
            Sw.WriteLine("'" & m & "," & v & "," & d3 & "," & d2 & "")
        Next

        ' The totals line leaves the number column empty, then writes the three column sums and
        ' their combined total.
        Sw.WriteLine("," & sum1 & "," & sum2 & "," & sum3 & "," & (sum1 + sum2 + sum3))
        Sw.Close()

        If MessageBox.Show("save complete! Open file Excel?", "save view", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' Process.Start opens the saved file with the program that Windows has registered for
            ' its extension.
            Process.Start(SaveFileDialog1.FileName)
        End If


    End Sub

End Class
