' Fills the form's report table from its database table and opens the number-lookup dialog when a
' result list is double-clicked. BeforeReport clears data_local.DataInReport, then copies rows
' from data_local.DataInDB that pass an optional customer filter, an optional page filter and a
' filter selected by MM. Every double-click handler follows one sequence: stop TimerRefresh,
' rebuild the report with no filters, give FormFindNumber the selected number and a type value,
' show it modally, then restart the timer. The remaining buttons send keystrokes or close the
' form.
Imports System.Runtime.CompilerServices
Partial Public Class FrmTOP_laos
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Report"
    ''' <summary>
    ''' The attribute keeps the JIT from inlining this method into its callers. Passing no arguments
    ''' means no filtering beyond the empty-column check below.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)> _
    Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "", Optional ByVal page_no As String = "")
        ' MD holds the current row's Decode(4844) column value. Every MM branch tests it, and it
        ' is the fifth value written to each report row.
        Dim MD As String
        ' The report is rebuilt from scratch on every call, so repeated calls never accumulate
        ' duplicate rows.
        data_local.DataInReport.Rows.Clear()
        MD = ""
        ' If DataInDB has no rows, the report simply stays empty.
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            ' MD is read before the skip checks below, so it is always the value of the row being
            ' examined.
            MD = data_local.DataInDB.Rows(i)(StringDecoder.Decode(4844)).ToString
            ' A row whose Decode(4792) column is empty never reaches the report, even when MM is
            ' empty.
            If data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString = "" Then Continue For
            ' An empty cust_id disables this filter. Otherwise only rows whose Decode(4874) text
            ' exactly equals cust_id go on.
            If cust_id <> "" AndAlso cust_id <> data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString Then Continue For
            ' Both sides are floored before comparing. For example, page_no "3" keeps rows holding
            ' 3 or 3.75 and drops 4, and page_no "2.9" matches rows holding 2.x. CDec raises
            ' InvalidCastException if either text is not numeric, including an empty column value,
            ' while this filter is active.
            If page_no <> "" AndAlso Math.Floor(CDec(page_no)) <> Math.Floor(CDec(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)) Then Continue For
            ' An empty MM copies every row that survived the checks above. An MM value matching
            ' none of the branches copies nothing, leaving the report empty.
            If MM = "" Then
                ' The column order is 4792, 4800, 4816, 4828, MD, 4874, 4860, 4890, so 4874 is
                ' written before 4860. Every branch repeats this same call, so a change to the
                ' report row layout must be made in all seven places.
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString, _
                                                           data_local.DataInDB.Rows(i)(StringDecoder.Decode(4800)).ToString, _
                                                           data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString, _
                                                           data_local.DataInDB.Rows(i)(StringDecoder.Decode(4828)).ToString, _
                                                           MD, _
                                                           data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString, _
                                                           data_local.DataInDB.Rows(i)(StringDecoder.Decode(4860)).ToString, _
                                                           data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)
            ElseIf MM = StringDecoder.Decode(158676) Then
                ' Here a row is kept only when its own value equals the selected MM.
                If MD = StringDecoder.Decode(158676) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString, _
                                                          data_local.DataInDB.Rows(i)(StringDecoder.Decode(4800)).ToString, _
                                                          data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString, _
                                                          data_local.DataInDB.Rows(i)(StringDecoder.Decode(4828)).ToString, _
                                                          MD, _
                                                          data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString, _
                                                          data_local.DataInDB.Rows(i)(StringDecoder.Decode(4860)).ToString, _
                                                          data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)
                End If

            ElseIf MM = StringDecoder.Decode(158684) Then
                ' First, rows whose MD equals this MM are kept.
                If MD = StringDecoder.Decode(158684) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString, _
                                                         data_local.DataInDB.Rows(i)(StringDecoder.Decode(4800)).ToString, _
                                                         data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString, _
                                                         data_local.DataInDB.Rows(i)(StringDecoder.Decode(4828)).ToString, _
                                                         MD, _
                                                         data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString, _
                                                         data_local.DataInDB.Rows(i)(StringDecoder.Decode(4860)).ToString, _
                                                         data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)
                End If
                ' Rows of the Decode(158676) kind are also kept, but only when their Decode(4816)
                ' column equals Decode(346508). This If is independent of the one above, so each
                ' row is checked against both.
                If MD = StringDecoder.Decode(158676) And data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString = StringDecoder.Decode(346508) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString, _
                                                               data_local.DataInDB.Rows(i)(StringDecoder.Decode(4800)).ToString, _
                                                               data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString, _
                                                               data_local.DataInDB.Rows(i)(StringDecoder.Decode(4828)).ToString, _
                                                               MD, _
                                                               data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString, _
                                                               data_local.DataInDB.Rows(i)(StringDecoder.Decode(4860)).ToString, _
                                                               data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)
                End If


            ElseIf MM = StringDecoder.Decode(158696) Then
                ' Here a row is kept only when its own value equals the selected MM.
                If MD = StringDecoder.Decode(158696) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4800)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4828)).ToString, _
                                                        MD, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4860)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)
                End If

            ElseIf MM = StringDecoder.Decode(158706) Then
                ' This MM keeps the union of two MD values, Decode(158676) and Decode(158696).
                If MD = StringDecoder.Decode(158676) Or MD = StringDecoder.Decode(158696) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4800)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4828)).ToString, _
                                                        MD, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4860)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)
                End If
            ElseIf MM = StringDecoder.Decode(158720) Then
                ' This MM keeps Decode(158676) rows plus Decode(158738) rows. Decode(158738) is
                ' not itself one of the MM values tested in this method.
                If MD = StringDecoder.Decode(158676) Or MD = StringDecoder.Decode(158738) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4800)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4828)).ToString, _
                                                        MD, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4860)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)
                End If
            ElseIf MM = StringDecoder.Decode(158752) Then
                ' This MM keeps every Decode(158676) and Decode(158684) row. Unlike the
                ' Decode(158684) branch, it does not apply the Decode(4816) condition.
                If MD = StringDecoder.Decode(158676) Or MD = StringDecoder.Decode(158684) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(StringDecoder.Decode(4792)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4800)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4816)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4828)).ToString, _
                                                        MD, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4874)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4860)).ToString, _
                                                        data_local.DataInDB.Rows(i)(StringDecoder.Decode(4890)).ToString)
                End If
            End If
        Next
    End Sub
#End Region
    ''' <summary>
    ''' The Handles clause decides the source control, so this method runs on double-click of L4
    ''' whatever its name says.
    ''' </summary>
    Private Sub L2up_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L4.DoubleClick
        ' A double-click with no selected item leaves the method before the timer is touched.
        If L4.SelectedItems.Count = 0 Then Exit Sub
        ' A Windows Forms timer keeps ticking while a modal dialog pumps messages. Disabling it
        ' stops TimerRefresh ticks until the dialog returns.
        TimerRefresh.Enabled = False

        ' With no arguments, DataInReport is rebuilt to hold every DataInDB row whose Decode(4792)
        ' column is non-empty, before the dialog is shown.
        BeforeReport()
        ' SubItems(0) is the text of the item's first column. Every occurrence of Decode(311206)
        ' is removed first, then every occurrence of Decode(99250).
        FormFindNumber.เลขจาก = L4.SelectedItems(0).SubItems(0).Text.Replace(StringDecoder.Decode(311206), "").Replace(StringDecoder.Decode(99250), "")
        ' L4 is paired with Decode(158676), the same value BeforeReport's first MM branch tests.
        FormFindNumber.ประเภทจาก = StringDecoder.Decode(158676)
        ' ShowDialog blocks until the dialog closes, so the timer is restarted only afterwards.
        FormFindNumber.ShowDialog()

        ' This restores the refresh that was paused while the dialog was open.
        TimerRefresh.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on double-click of L4tod and follows the same sequence as the L4 handler, with the same
    ''' type value, Decode(158676).
    ''' </summary>
    Private Sub L3up_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L4tod.DoubleClick
        If L4tod.SelectedItems.Count = 0 Then Exit Sub
        TimerRefresh.Enabled = False
        BeforeReport()
        FormFindNumber.เลขจาก = L4tod.SelectedItems(0).SubItems(0).Text.Replace(StringDecoder.Decode(311206), "").Replace(StringDecoder.Decode(99250), "")
        FormFindNumber.ประเภทจาก = StringDecoder.Decode(158676)
        FormFindNumber.ShowDialog()

        TimerRefresh.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on double-click of L3. The type value passed is Decode(158684).
    ''' </summary>
    Private Sub L2down_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L3.DoubleClick
        If L3.SelectedItems.Count = 0 Then Exit Sub
        TimerRefresh.Enabled = False

        BeforeReport()
        FormFindNumber.เลขจาก = L3.SelectedItems(0).SubItems(0).Text.Replace(StringDecoder.Decode(311206), "").Replace(StringDecoder.Decode(99250), "")
        FormFindNumber.ประเภทจาก = StringDecoder.Decode(158684)
        FormFindNumber.ShowDialog()

        TimerRefresh.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on double-click of L3todd, sharing L3's type value Decode(158684).
    ''' </summary>
    Private Sub L3down_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L3todd.DoubleClick
        If L3todd.SelectedItems.Count = 0 Then Exit Sub
        TimerRefresh.Enabled = False

        BeforeReport()
        FormFindNumber.เลขจาก = L3todd.SelectedItems(0).SubItems(0).Text.Replace(StringDecoder.Decode(311206), "").Replace(StringDecoder.Decode(99250), "")
        FormFindNumber.ประเภทจาก = StringDecoder.Decode(158684)
        FormFindNumber.ShowDialog()

        TimerRefresh.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on double-click of L3front. The type value passed is Decode(158696).
    ''' </summary>
    Private Sub L2tod_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L3front.DoubleClick
        If L3front.SelectedItems.Count = 0 Then Exit Sub
        TimerRefresh.Enabled = False

        BeforeReport()
        FormFindNumber.เลขจาก = L3front.SelectedItems(0).SubItems(0).Text.Replace(StringDecoder.Decode(311206), "").Replace(StringDecoder.Decode(99250), "")
        FormFindNumber.ประเภทจาก = StringDecoder.Decode(158696)
        FormFindNumber.ShowDialog()

        TimerRefresh.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on double-click of L2front, sharing L3front's type value Decode(158696).
    ''' </summary>
    Private Sub L3tod_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2front.DoubleClick
        If L2front.SelectedItems.Count = 0 Then Exit Sub
        TimerRefresh.Enabled = False

        BeforeReport()
        FormFindNumber.เลขจาก = L2front.SelectedItems(0).SubItems(0).Text.Replace(StringDecoder.Decode(311206), "").Replace(StringDecoder.Decode(99250), "")
        FormFindNumber.ประเภทจาก = StringDecoder.Decode(158696)
        FormFindNumber.ShowDialog()

        TimerRefresh.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on double-click of L2back. It passes Decode(158676), the same type value as L4 and
    ''' L4tod.
    ''' </summary>
    Private Sub LrunUp_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2back.DoubleClick
        If L2back.SelectedItems.Count = 0 Then Exit Sub
        TimerRefresh.Enabled = False

        BeforeReport()
        FormFindNumber.เลขจาก = L2back.SelectedItems(0).SubItems(0).Text.Replace(StringDecoder.Decode(311206), "").Replace(StringDecoder.Decode(99250), "")
        FormFindNumber.ประเภทจาก = StringDecoder.Decode(158676)
        FormFindNumber.ShowDialog()

        TimerRefresh.Enabled = True
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' SendKeys.Send queues the decoded key sequence to the active window and returns without
        ' waiting for it to be processed.
        SendKeys.Send(StringDecoder.Decode(483314))
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Works like ButtonX3 but sends a different decoded key sequence.
        SendKeys.Send(StringDecoder.Decode(483326))
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Closing raises the form's closing events, where a handler could still cancel the close.
        Me.Close()
    End Sub


End Class
