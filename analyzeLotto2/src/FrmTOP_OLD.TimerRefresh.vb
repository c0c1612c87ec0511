' Runs a countdown on a button caption each timer tick and, when it reaches zero, reloads lottery
' detail rows from the new_detailLotto table into the local DataInReport2 table and refreshes
' eight list views. The shared MaxID field links one refresh to the next. The incremental mode
' reads only rows past MaxID and moves it forward. The full mode zeroes the lists with clear_data,
' reloads the newest 5000 rows and sets MaxID from the top one. The timer stays off for the whole
' refresh and comes back on once the caption is reset to TimeCount.
Imports DevComponents.DotNetBar
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports Microsoft.Win32 
Imports DevComponents.DotNetBar.Rendering
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Tab3"
    
    ''' <summary>
    ''' Each tick lowers the number in ButtonX1's caption by one, and the tick that finds zero runs
    ''' the refresh instead. While ButtonX1 is hidden the ticks do nothing, so the count pauses. For
    ''' example, a caption holding 2 becomes 1, then 0, and the next tick refreshes.
    ''' </summary>
    Private Sub TimerRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRefresh.Tick
        If Not ButtonX1.Visible Then Exit Sub
        ' The count is read back by stripping the same prefix and suffix text that the caption
        ' updates below write, so both places must keep matching text.
        Dim ii As Integer = CInt(ButtonX1.Text.Replace("เว้นระยะ ", "").Replace(" วินาที", ""))
        If ii = 0 Then
            ' Stopping the timer keeps the DoEvents calls during the refresh from handing another
            ' tick to this handler while it is still running.
            TimerRefresh.Enabled = False
            ButtonX1.Text = "Refresh"
            PanelEx1.Text = "Refresh"
            PanelEx1.Visible = True
            EndEditALL()
            Application.DoEvents()
            BginEditALL()
            SortNUM(L2up)
            SortNUM(L3up)
            SortNUM(L2down)
            SortNUM(L3down)
            SortNUM(L2tod)
            SortNUM(L3tod)
            SortNUM(LrunUp)
            SortNUM(LrunDown)
            If RadioNew.Checked Then
                ' Incremental mode reads only rows with idlto above MaxID, in ascending order, so
                ' after the loop MaxID holds the largest id seen. With no new rows the local table
                ' is just emptied and MaxID is unchanged.
                Dim dt As DataSet = connect("select * from new_detailLotto where idlto>" & MaxID & " order by idlto")
                data_local.DataInReport2.Rows.Clear()

                For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
                    ' The ".95" text is removed from the top4 and top3 values before they are
                    ' stored.
                    data_local.DataInReport2.AddDataInReport2Row(dt.Tables(0).Rows(i).Item("num4"), dt.Tables(0).Rows(i).Item("top4").ToString.Replace(".95", ""), dt.Tables(0).Rows(i).Item("num3"), dt.Tables(0).Rows(i).Item("top3").ToString.Replace(".95", ""), dt.Tables(0).Rows(i).Item("num2"), dt.Tables(0).Rows(i).Item("one_time"), dt.Tables(0).Rows(i).Item("runtime"), dt.Tables(0).Rows(i).Item("datetime"))
                    MaxID = dt.Tables(0).Rows(i).Item("idlto")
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

                Dim dt As DataSet = connect("select * from new_detailLotto order by idlto desc limit 5000")
                ' Full mode zeroes the counts first and then reloads the newest 5000 rows, ordered
                ' by descending idlto.
                clear_data()
                data_local.DataInReport2.Rows.Clear()

                For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
                    data_local.DataInReport2.AddDataInReport2Row(dt.Tables(0).Rows(i).Item("num4"), dt.Tables(0).Rows(i).Item("top4").ToString.Replace(".95", ""), dt.Tables(0).Rows(i).Item("num3"), dt.Tables(0).Rows(i).Item("top3").ToString.Replace(".95", ""), dt.Tables(0).Rows(i).Item("num2"), dt.Tables(0).Rows(i).Item("one_time"), dt.Tables(0).Rows(i).Item("runtime"), dt.Tables(0).Rows(i).Item("datetime"))
                    ' Rows come newest first, so MaxID takes the highest id from the first row.
                    If i = 0 Then MaxID = dt.Tables(0).Rows(i).Item("idlto")
                Next
                LOAD_SEMI_2UP()
                ' DoEvents between the loads lets the form repaint and handle input during the
                ' long reload.
                Application.DoEvents()
                LOAD_SEMI_2Down()
                Application.DoEvents()
                LOAD_SEMI_3UP()
                Application.DoEvents()
                LOAD_SEMI_3Down()
                Application.DoEvents()
                LOAD_SEMI_2Tod()
                Application.DoEvents()
                LOAD_SEMI_3Tod()
                Application.DoEvents()
                LOAD_SEMI_RunUp()
                Application.DoEvents()
                LOAD_SEMI_RunDown()
                Application.DoEvents()
            End If
            SumALL()

            EndEditALL()
            PanelEx1.Visible = False
            ' The countdown restarts from TimeCount, and the timer resumes only after everything
            ' is reloaded.
            ButtonX1.Text = "เว้นระยะ " & TimeCount & " วินาที"
            TimerRefresh.Enabled = True
        Else
            ButtonX1.Text = "เว้นระยะ " & ii - 1 & " วินาที"

        End If
    End Sub

 
    ''' <summary>
    ''' Sets the second column of every row in the eight list views to 0 while leaving the rows in
    ''' place. The full reload calls it so the counts start from nothing.
    ''' </summary>
    Sub clear_data()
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

#End Region

End Class
