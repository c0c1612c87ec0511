' Option Strict Off lets the DataRow values, typed as Object, be compared directly with day-code
' strings. The method queries the table for each distinct dayCheck value, leaving out rows whose
' numCheck is 'ไม่มีข้อมูล'. It adds one ListView row per recognised day code and then updates the
' summary labels and ButtonShowkey colours from the final item count.
Option Strict Off
Imports analyze_Lotto2.LottoModule

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Timerเลขปิด As Timer

    ''' <summary>
    ''' Rebuilds L1 from scratch on each call, so calling it again refreshes the list rather than
    ''' appending to it.
    ''' </summary>
    Function loadเลขปิด()
        Dim bb As Color
        L1.Items.Clear()

        Dim da1 As DataSet
        ' Rows are sorted by the text of dayCheck, so they come back as Day8, Fri, Mon, Sat, Sun,
        ' Thu, Tue, Wed. The count(*) column is not read.
        da1 = connect("SELECT dayCheck,count(*) FROM tableChekNum80 WHERE numCheck <>'ไม่มีข้อมูล' GROUP BY dayCheck ORDER BY dayCheck ASC")
        For i As Integer = 0 To da1.Tables(0).Rows.Count - 1
            If da1.Tables(0).Rows(i).Item("dayCheck") = "Mon" Then
                ' The row number is i + 1 from the query position. An unmatched code adds no row
                ' but still uses up a number, so the shown numbers can skip, for example 1, 3.
                L1.Items.Add(i + 1)
                L1.Items(L1.Items.Count - 1).SubItems.Add(da1.Tables(0).Rows(i).Item("dayCheck"))
                L1.Items(L1.Items.Count - 1).SubItems.Add("จันทร์")
            ElseIf da1.Tables(0).Rows(i).Item("dayCheck") = "Tue" Then
                L1.Items.Add(i + 1)
                L1.Items(L1.Items.Count - 1).SubItems.Add(da1.Tables(0).Rows(i).Item("dayCheck"))
                L1.Items(L1.Items.Count - 1).SubItems.Add("อังคาร")
            ElseIf da1.Tables(0).Rows(i).Item("dayCheck") = "Wed" Then
                L1.Items.Add(i + 1)
                L1.Items(L1.Items.Count - 1).SubItems.Add(da1.Tables(0).Rows(i).Item("dayCheck"))
                L1.Items(L1.Items.Count - 1).SubItems.Add("พุธ")
            ElseIf da1.Tables(0).Rows(i).Item("dayCheck") = "Thu" Then
                L1.Items.Add(i + 1)
                L1.Items(L1.Items.Count - 1).SubItems.Add(da1.Tables(0).Rows(i).Item("dayCheck"))
                L1.Items(L1.Items.Count - 1).SubItems.Add("พฤหัสบดี")
            ElseIf da1.Tables(0).Rows(i).Item("dayCheck") = "Fri" Then
                L1.Items.Add(i + 1)
                L1.Items(L1.Items.Count - 1).SubItems.Add(da1.Tables(0).Rows(i).Item("dayCheck"))
                L1.Items(L1.Items.Count - 1).SubItems.Add("ศุกร์")
            ElseIf da1.Tables(0).Rows(i).Item("dayCheck") = "Sat" Then
                L1.Items.Add(i + 1)
                L1.Items(L1.Items.Count - 1).SubItems.Add(da1.Tables(0).Rows(i).Item("dayCheck"))
                L1.Items(L1.Items.Count - 1).SubItems.Add("เสาร์")
            ElseIf da1.Tables(0).Rows(i).Item("dayCheck") = "Sun" Then
                L1.Items.Add(i + 1)
                L1.Items(L1.Items.Count - 1).SubItems.Add(da1.Tables(0).Rows(i).Item("dayCheck"))
                L1.Items(L1.Items.Count - 1).SubItems.Add("อาทิตย์")
            ElseIf da1.Tables(0).Rows(i).Item("dayCheck") = "Day8" Then
                L1.Items.Add(i + 1)
                L1.Items(L1.Items.Count - 1).SubItems.Add(da1.Tables(0).Rows(i).Item("dayCheck"))
                L1.Items(L1.Items.Count - 1).SubItems.Add("อังคาร")
            End If
        Next

        ' Both labels report L1.Items.Count, which counts only the day codes that matched.
        LabelX14.Text = "รายการเลขปิด " & L1.Items.Count & " รายการ"
        Labelshowkey.Text = "แสดงรายการเลขปิด " & L1.Items.Count & " รายการ"
        If L1.Items.Count > 0 Then
            Labelshowkey.ForeColor = Color.Red
            ButtonShowkey.BackColor = Color.Red
            ButtonShowkey.ForeColor = Color.White
        Else
            Labelshowkey.ForeColor = Color.Black
            ' bb is never assigned, so the button gets the default Color value.
            ButtonShowkey.BackColor = bb
            ButtonShowkey.ForeColor = Color.Black
        End If
    End Function

End Class
