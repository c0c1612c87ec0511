' Refreshes the lotto data by zeroing eight counter lists and eight matching flags, reloading the
' report table from the number_set table and then starting eight worker threads and TimerCheckCut.
' The counters, flags and report rows are shared form state. They are reset before the threads
' start, so the threads begin from zeros and fresh rows. clear_data separately blanks the
' on-screen totals.
Imports System.Management
Imports System.ServiceProcess

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub Refreshข้อมูลใหม่(Optional ByVal ForceReQuery As Boolean = False)
        ' The refresh timer is left off here; only TimerCheckCut is switched back on at the end.
        TimerRefresh.Enabled = False
        ButtonX1.Text = "HIT"

        ' Each list is zeroed in place, so it keeps its length; an empty list is simply skipped.
        For i As Integer = 0 To arr2Up.Count - 1
            arr2Up.Item(i) = 0
        Next

        For i As Integer = 0 To arr2down.Count - 1
            arr2down.Item(i) = 0
        Next

        For i As Integer = 0 To arr3Up.Count - 1
            arr3Up.Item(i) = 0
        Next

        For i As Integer = 0 To arr3down.Count - 1
            arr3down.Item(i) = 0
        Next

        For i As Integer = 0 To arr3tod.Count - 1
            arr3tod.Item(i) = 0
        Next

        For i As Integer = 0 To arr2tod.Count - 1
            arr2tod.Item(i) = 0
        Next

        For i As Integer = 0 To arrrunUp.Count - 1
            arrrunUp.Item(i) = 0
        Next

        For i As Integer = 0 To arrrundown.Count - 1
            arrrundown.Item(i) = 0
        Next

        ok2Up = False : ok2down = False
        ok3Up = False : ok3down = False : ok3tod = False : ok2tod = False
        okrunUp = False : okrundown = False

        ' Sorting on 1+id descending gives the same order as id descending, so the highest id
        ' comes first.
        Dim newDs As DataSet = connect("SELECT * FROM number_set ORDER BY 1+id desc;")
        ' Clearing first leaves only this query's rows in the report.
        data_local.DataInReport.Rows.Clear()
        For id As Integer = 0 To (newDs.Tables(0).Rows.Count) - 1

            ' Removing the dot turns a rate such as "1.50" into "150". CStr throws if any of these
            ' columns holds DBNull.
            data_local.DataInReport.AddDataInReportRow(CStr(newDs.Tables(0).Rows(id).Item("number_in_data")), newDs.Tables(0).Rows(id).Item("rate_win").ToString().Replace(".", ""), CStr(newDs.Tables(0).Rows(id).Item("number_out_data")), newDs.Tables(0).Rows(id).Item("rate_lose").ToString().Replace(".", ""), CStr(newDs.Tables(0).Rows(id).Item("when_to_win")), CStr(newDs.Tables(0).Rows(id).Item("number_price_win")), CStr(newDs.Tables(0).Rows(id).Item("group_data")), CStr(newDs.Tables(0).Rows(id).Item("detail_data")))

        Next

        ' Started only after all counters, flags and report rows are reset.
        StartThread1()
        StartThread2()
        StartThread3()
        StartThread4()
        StartThread5()
        StartThread6()
        StartThread7()
        StartThread8()
        TimerCheckCut.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets the second column of every row in the eight list views to the text "0", converted from
    ''' the integer 0; the counter lists are left unchanged.
    ''' </summary>
    Public Sub clear_data()


        For i As Integer = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(1).Text = 0
        Next

        For i As Integer = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(1).Text = 0
        Next

        For i As Integer = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(1).Text = 0
        Next

        For i As Integer = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(1).Text = 0
        Next

        For i As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(1).Text = 0
        Next

        For i As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(1).Text = 0
        Next

        For i As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(1).Text = 0
        Next

        For i As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(1).Text = 0
        Next

    End Sub


End Class
