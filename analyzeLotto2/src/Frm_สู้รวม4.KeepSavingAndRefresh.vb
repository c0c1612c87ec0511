' Handles the entry boxes and the countdown-driven auto refresh for this form. Losing focus in any
' of the eight entry boxes normalises its text to a number, runs a query built from all eight
' boxes, then recolours and re-totals the form. A timer counts down in ButtonX1's caption, which
' holds the countdown state. When the count reaches zero, the timer reloads rows from the 3up
' table and rebuilds the report table and lists. It then recomputes totals and restarts the
' countdown.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Runtime.InteropServices


Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Shared LostFocus handler for all eight entry boxes, so whichever box loses focus triggers
    ''' the same query and recalculation.
    ''' </summary>
    Private Sub lost(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles KeepRunUp.LostFocus, KeepRunDown.LostFocus, Keep3tod.LostFocus, _
    Keep2tod.LostFocus, Keep3Down.LostFocus, Keep2Down.LostFocus, _
    Keep3Up.LostFocus, Keep2Up.LostFocus

        Dim Sql As String

        ' Blank or non-numeric text becomes "0" before the query is built, so NumberText reads a
        ' usable number from the box that just lost focus.
        If sender.Text = "" Then : sender.Text = 0 : End If
        If Not IsNumeric(sender.Text) Then : sender.Text = 0 : End If

        ' Each of the eight columns is compared with the value from one box, and the conditions
        ' are joined with OR.
        Sql = "select * from semi_2set where "
        Sql = Sql & " down_dated=" & NumberText(Keep2Up) + " OR "
        Sql = Sql & " up_dated=" & NumberText(Keep3Up) + " OR "
        Sql = Sql & " down_dates2=" & NumberText(Keep2Down) + " OR "
        Sql = Sql & " down_dates3=" & NumberText(Keep3Down) + " OR "
        Sql = Sql & " keep_num2=" & NumberText(Keep2tod) + " OR "
        Sql = Sql & " keep_num3=" & NumberText(Keep3tod) + " OR "
        Sql = Sql & " up_down=" & NumberText(KeepRunUp) + " OR "
        Sql = Sql & " down_down=" & NumberText(KeepRunDown)
        connect(Sql)
        ResetColor()
        SumALL()

    End Sub

    Private Function NumberText(ByVal box As DevComponents.DotNetBar.Controls.TextBoxX) As String
        If box.Text <> "" AndAlso IsNumeric(box.Text) Then
            ' The "R" format with the invariant culture always writes a dot as the decimal
            ' separator, so the SQL text stays valid whatever the user's locale. For example, 2.50
            ' is written as "2.5".
            Return CDbl(box.Text).ToString("R", System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "0"
    End Function

    Private Sub Keep2Up_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keep2Up.TextChanged

    End Sub

    ''' <summary>
    ''' Toggles the countdown. When the caption shows the stop text, the countdown restarts from
    ''' TimeCount. When the timer is running, it stops and the stop text is shown. While a load is
    ''' in progress the timer is disabled, so a click then changes nothing.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ButtonX1.Text = "หยุด Refresh" Then
            ButtonX1.Text = "Refresh : อีก " & TimeCount & " วินาที"
            TimerRefresh.Enabled = True
        ElseIf TimerRefresh.Enabled Then
            TimerRefresh.Enabled = False
            ButtonX1.Text = "หยุด Refresh"
        End If
    End Sub

    Private Sub TimerRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRefresh.Tick
        Dim value As Integer
        Dim dt, dt1 As DataSet

        If ButtonX1.Visible = False Then : Exit Sub : End If
        ' The remaining seconds are read back from the caption text itself. For example, "Refresh
        ' : อีก 5 วินาที" gives 5, and the next tick shows 4.
        value = CInt(ButtonX1.Text.Replace("Refresh : อีก ", "").Replace(" วินาที", ""))

        If value = 0 Then

            ' The timer is disabled during the load so a tick cannot start a second reload over
            ' the first.
            TimerRefresh.Enabled = False
            ButtonX1.Text = "รอโหลดข้อมูล . . ." : PanelEx1.Text = "รอโหลดข้อมูล . . ." : PanelEx1.Visible = True

            EndEditALL()
            ' DoEvents lets the waiting caption and panel paint before the slow load begins.
            Application.DoEvents()
            BginEditALL()

            SortNUM(L2up) : SortNUM(L3up)
            SortNUM(L2down) : SortNUM(L3down)
            SortNUM(L2tod) : SortNUM(L3tod)

            SortNUM(LrunUp) : SortNUM(LrunDown)
            ' The incremental mode fetches only rows whose id is above MaxID. The other mode
            ' reloads every row after zeroing the list counts.
            If RadioNew.Checked = True Then
                dt = connect("select * from 3up where id > " & MaxID & " order by id asc")
                ' The report table is emptied on every refresh, so in incremental mode it holds
                ' only the newly fetched rows.
                data_local.DataInReport2.Rows.Clear()
                For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
                    data_local.DataInReport2.AddDataInReport2Row( _
                                                    dt.Tables(0).Rows(i).Item("date_up"), dt.Tables(0).Rows(i).Item("time_up").ToString.Replace("07:01:01", "17:00:01"), _
                                                    dt.Tables(0).Rows(i).Item("date_down"), dt.Tables(0).Rows(i).Item("time_down").ToString.Replace("07:01:01", "17:00:01"), _
                                                    dt.Tables(0).Rows(i).Item("db2"), dt.Tables(0).Rows(i).Item("db3"), dt.Tables(0).Rows(i).Item("td"), dt.Tables(0).Rows(i).Item("run"))
                    ' Rows are ordered by ascending id, so MaxID ends on the largest id fetched.
                    ' If nothing was fetched, MaxID keeps its old value.
                    MaxID = dt.Tables(0).Rows(i).Item("id") 'อ่านค่า ที่มากที่สุดที่เข้าตรงตามเงือนไขออกมา
                Next
                LOAD_SEMI_2UP()
                LOAD_SEMI_2Down()
                LOAD_SEMI_3UP()
                LOAD_SEMI_3Down()
                LOAD_SEMI_2Tod()
                LOAD_SEMI_3Tod()
                LOAD_SEMI_RunUp()
                LOAD_SEMI_RunDown()
            Else
                dt1 = connect("select * from 3up order by id asc")
                clear_data()
                data_local.DataInReport2.Rows.Clear()
                For i As Integer = 0 To dt1.Tables(0).Rows.Count - 1
                    data_local.DataInReport2.AddDataInReport2Row( _
                                                    dt1.Tables(0).Rows(i).Item("date_up"), dt1.Tables(0).Rows(i).Item("time_up").ToString.Replace("07:01:01", "17:00:01"), _
                                                    dt1.Tables(0).Rows(i).Item("date_down"), dt1.Tables(0).Rows(i).Item("time_down").ToString.Replace("07:01:01", "17:00:01"), _
                                                    dt1.Tables(0).Rows(i).Item("db2"), dt1.Tables(0).Rows(i).Item("db3"), dt1.Tables(0).Rows(i).Item("td"), dt1.Tables(0).Rows(i).Item("run"))
                    MaxID = dt1.Tables(0).Rows(i).Item("id") 'อ่านค่า ที่มากที่สุดที่เข้าตรงตามเงือนไขออกมา
                Next
                ' In the full reload, each list load is followed by DoEvents so the form keeps
                ' repainting between loads.
                LOAD_SEMI_2UP() : Application.DoEvents()
                LOAD_SEMI_2Down() : Application.DoEvents()
                LOAD_SEMI_3UP() : Application.DoEvents()
                LOAD_SEMI_3Down() : Application.DoEvents()
                LOAD_SEMI_2Tod() : Application.DoEvents()
                LOAD_SEMI_3Tod() : Application.DoEvents()
                LOAD_SEMI_RunUp() : Application.DoEvents()
                LOAD_SEMI_RunDown() : Application.DoEvents()

            End If

            ' Totals are recomputed after all lists are loaded, and then the countdown restarts
            ' from TimeCount.
            SumALL()
            EndEditALL()
            PanelEx1.Visible = False
            ButtonX1.Text = "Refresh : อีก " & TimeCount & " วินาที"
            TimerRefresh.Enabled = True
        Else
            ' Any nonzero value just counts down by one second per tick.
            ButtonX1.Text = "Refresh : อีก " & value - 1 & " วินาที"
        End If

    End Sub

    ''' <summary>
    ''' Sets the second column of every row in all eight lists to 0. The full reload in
    ''' TimerRefresh_Tick calls this first, so no count from a previous load survives it.
    ''' </summary>
    Public Sub clear_data()
        For a As Integer = 0 To L2up.Items.Count - 1
            L2up.Items(a).SubItems(1).Text = 0
        Next
        For a As Integer = 0 To L3up.Items.Count - 1
            L3up.Items(a).SubItems(1).Text = 0
        Next
        For a As Integer = 0 To L2down.Items.Count - 1
            L2down.Items(a).SubItems(1).Text = 0
        Next
        For a As Integer = 0 To L3down.Items.Count - 1
            L3down.Items(a).SubItems(1).Text = 0
        Next
        For a As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items(a).SubItems(1).Text = 0
        Next
        For a As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items(a).SubItems(1).Text = 0
        Next
        For a As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(a).SubItems(1).Text = 0
        Next
        For a As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(a).SubItems(1).Text = 0
        Next

    End Sub

End Class
