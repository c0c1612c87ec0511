' Builds per-digit totals for the LrunUp and LrunDown lists from the TopAllN table, re-sorts eight
' number lists when ComboBox1 changes, and fills the DataInReport table from DataInDB for a later
' search form. The two LOAD_SEMI routines add into numbers already held in the list items, so
' those items must exist before either routine runs. BeforeReport clears DataInReport and then
' refills it using three filters: customer, page and an MM group. The double-click handlers call
' BeforeReport with no filter, pass the clicked number and a type marker to FormFindNumber, and
' pause TimerRefresh while that dialog is open.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports System.Threading

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads every TopAllN row and keeps only rows whose CNAME is one character and whose MM is
    ''' "%บน". It adds each kept TOTAL to the second column of the LrunUp item at index CNAME, so
    ''' item n must stand for digit n. For example, CNAME "7" with TOTAL 150 on a cell holding "20"
    ''' leaves "170". The routine adds to whatever the cell already holds, so a second call without
    ''' resetting the cells counts every total twice.
    ''' </summary>
    Sub LOAD_SEMI_RunUp()

        Me.PanelEx1.Text = "เลขวิ่งขาขึ้น"
        With data_local
            For i = 0 To .Tables("TopAllN").Rows.Count - 1
                Dim rvl As String = CStr(.Tables("TopAllN").Rows(i).Item("CNAME"))
                Dim rpn = ""
                Dim rval As Decimal = 0 : Dim rvaln As Decimal = 0
                ' A blank or DBNull TOTAL gives "" from ToString, so rval stays 0 and the row adds
                ' nothing.
                If .Tables("TopAllN").Rows(i).Item("TOTAL").ToString <> "" Then rval = .Tables("TopAllN").Rows(i).Item("TOTAL")
                ' Only single-character names reach the list; longer numbers are skipped.
                If .Tables("TopAllN").Rows(i).Item("CNAME").ToString.Length <> 1 Then
                    Continue For

                End If
                If .Tables("TopAllN").Rows(i).Item("MM").ToString <> "%บน" Then
                    Continue For
                End If
                ' IsNumeric stops a non-digit character from reaching CInt, which would throw, or
                ' from being used as an item index.
                If IsNumeric(rvl) = True Then LrunUp.Items(CInt(rvl)).SubItems(1).Text = CDec(LrunUp.Items(CInt(rvl)).SubItems(1).Text) + rval

            Next

            ' Sorting happens once, after every row has been added, so the list order reflects the
            ' final totals.
            Sort(LrunUp)
        End With
    End Sub
    ''' <summary>
    ''' Does the same work as LOAD_SEMI_RunUp, but for rows whose MM is "%ล่าง" and into LrunDown,
    ''' with the same indexing rule and the same adding into existing values.
    ''' </summary>
    Sub LOAD_SEMI_RunDown()

        Me.PanelEx1.Text = "เลขวิ่งขาลง"
        With data_local
            For i = 0 To .Tables("TopAllN").Rows.Count - 1
                Dim rvl As String = CStr(.Tables("TopAllN").Rows(i).Item("CNAME"))
                Dim rpn = ""
                Dim rval As Decimal = 0 : Dim rvaln As Decimal = 0
                If .Tables("TopAllN").Rows(i).Item("TOTAL").ToString <> "" Then rval = .Tables("TopAllN").Rows(i).Item("TOTAL")
                If .Tables("TopAllN").Rows(i).Item("CNAME").ToString.Length <> 1 Then
                    Continue For

                End If
                If .Tables("TopAllN").Rows(i).Item("MM").ToString <> "%ล่าง" Then
                    Continue For
                End If
                If IsNumeric(rvl) = True Then LrunDown.Items(CInt(rvl)).SubItems(1).Text = CDec(LrunDown.Items(CInt(rvl)).SubItems(1).Text) + rval

            Next

            Sort(LrunDown)
        End With
    End Sub

    Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Does nothing until IS_LOADed is True, so a selection change raised before loading
        ' finishes leaves the lists untouched.
        If Me.IS_LOADed = True Then
            ' Index 0 applies SortNUM to all eight lists; any other index applies Sort to the same
            ' eight.
            If ComboBox1.SelectedIndex = 0 Then
                SortNUM(L2up)
                SortNUM(L3up)
                SortNUM(L2down)
                SortNUM(L3down)
                SortNUM(L2tod)
                SortNUM(L3tod)
                SortNUM(LrunUp)
                SortNUM(LrunDown)
            Else
                Sort(L2up)
                Sort(L3up)
                Sort(L2down)
                Sort(L3down)
                Sort(L2tod)
                Sort(L3tod)
                Sort(LrunUp)
                Sort(LrunDown)
            End If
        End If




    End Sub
    ''' <summary>
    ''' Rebuilds DataInReport from scratch, copying each DataInDB row that has a non-empty CNAME and
    ''' passes every filter that was supplied. An empty argument means that filter is not applied.
    ''' Each copied row keeps its own MM value, whichever group selected it. An MM value that none
    ''' of the branches names copies no rows at all.
    ''' </summary>
    Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "", Optional ByVal page_no As String = "")
        data_local.DataInReport.Rows.Clear()
        Dim val_m = ""


        For i = 0 To data_local.DataInDB.Rows.Count - 1
            val_m = data_local.DataInDB.Rows(i).Item("MM").ToString
            If data_local.DataInDB.Rows(i).Item("CNAME").ToString = "" Then Continue For
            If cust_id <> "" Then

                ' When cust_id is given, a row must match CUST_ID exactly as text.
                If cust_id <> data_local.DataInDB.Rows(i).Item("CUST_ID").ToString Then Continue For

            End If
            If page_no <> "" Then
                ' Pages are compared by whole part only: page_no "3" matches PAGENO "3.2" and
                ' "3.9" but not "4". CDec throws if either value is not numeric, and that includes
                ' a blank PAGENO.
                If Math.Floor(CDec(page_no)) <> Math.Floor(CDec(data_local.DataInDB.Rows(i).Item("PAGENO").ToString)) Then Continue For

            End If

            ' With no MM argument, every row that passes the customer and page filters is copied.
            If MM = "" Then
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("CNAME").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("RND").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("WNAME").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("OLINE").ToString, val_m, data_local.DataInDB.Rows(i).Item("CUST_ID").ToString, data_local.DataInDB.Rows(i).Item("SYORT").ToString, data_local.DataInDB.Rows(i).Item("PAGENO").ToString)
            ElseIf MM = "%บน" Then
                If val_m = "%บน" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("CNAME").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("RND").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("WNAME").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("OLINE").ToString, val_m, data_local.DataInDB.Rows(i).Item("CUST_ID").ToString, data_local.DataInDB.Rows(i).Item("SYORT").ToString, data_local.DataInDB.Rows(i).Item("PAGENO").ToString)

                End If
            ElseIf MM = "%ล่าง" Then
                If val_m = "%ล่าง" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("CNAME").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("RND").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("WNAME").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("OLINE").ToString, val_m, data_local.DataInDB.Rows(i).Item("CUST_ID").ToString, data_local.DataInDB.Rows(i).Item("SYORT").ToString, data_local.DataInDB.Rows(i).Item("PAGENO").ToString)

                End If
                ' The "%ล่าง" group also takes "%บน" rows whose WNAME is "หลัง", so such a row is
                ' copied once, through this test.
                If val_m = "%บน" And data_local.DataInDB.Rows(i).Item("WNAME").ToString = "หลัง" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("CNAME").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("RND").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("WNAME").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("OLINE").ToString, val_m, data_local.DataInDB.Rows(i).Item("CUST_ID").ToString, data_local.DataInDB.Rows(i).Item("SYORT").ToString, data_local.DataInDB.Rows(i).Item("PAGENO").ToString)
                End If
            ElseIf MM = "%วิ่ง" Then
                If val_m = "%วิ่ง" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("CNAME").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("RND").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("WNAME").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("OLINE").ToString, val_m, data_local.DataInDB.Rows(i).Item("CUST_ID").ToString, data_local.DataInDB.Rows(i).Item("SYORT").ToString, data_local.DataInDB.Rows(i).Item("PAGENO").ToString)


                End If
            ElseIf MM = "%วิ่งบน" Then
                ' The "%วิ่งบน" group merges the "%บน" and "%วิ่ง" rows.
                If val_m = "%บน" Or val_m = "%วิ่ง" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("CNAME").ToString, _
                                                                data_local.DataInDB.Rows(i).Item("RND").ToString, _
                                                                data_local.DataInDB.Rows(i).Item("WNAME").ToString, _
                                                                data_local.DataInDB.Rows(i).Item("OLINE").ToString, val_m, data_local.DataInDB.Rows(i).Item("CUST_ID").ToString, data_local.DataInDB.Rows(i).Item("SYORT").ToString, data_local.DataInDB.Rows(i).Item("PAGENO").ToString)

                End If
            ElseIf MM = "%บนลุด" Then
                ' The "%บนลุด" group merges the "%บน" and "%ลุด" rows.
                If val_m = "%บน" Or val_m = "%ลุด" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("CNAME").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("RND").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("WNAME").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("OLINE").ToString, val_m, data_local.DataInDB.Rows(i).Item("CUST_ID").ToString, data_local.DataInDB.Rows(i).Item("SYORT").ToString, data_local.DataInDB.Rows(i).Item("PAGENO").ToString)

                End If
            ElseIf MM = "%หน้า" Then
                ' The "%หน้า" group merges the "%บน" and "%ล่าง" rows, without the WNAME condition
                ' used in the "%ล่าง" branch.
                If val_m = "%บน" Or val_m = "%ล่าง" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("CNAME").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("RND").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("WNAME").ToString, _
                                                              data_local.DataInDB.Rows(i).Item("OLINE").ToString, val_m, data_local.DataInDB.Rows(i).Item("CUST_ID").ToString, data_local.DataInDB.Rows(i).Item("SYORT").ToString, data_local.DataInDB.Rows(i).Item("PAGENO").ToString)

                End If

            End If


        Next
    End Sub
    ''' <summary>
    ''' Returns at once when nothing is selected, because the handler reads SelectedItems(0).
    ''' </summary>
    Private Sub L2up_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2up.DoubleClick
        If L2up.SelectedItems.Count = 0 Then Exit Sub
        ' The timer stays disabled while the modal dialog is open and is re-enabled only after
        ' ShowDialog returns.
        TimerRefresh.Enabled = False
        ' Called with no arguments, so DataInReport receives every DataInDB row that has a CNAME,
        ' whatever its customer, page or MM.
        BeforeReport()
        FormFindNumber.cust_no = GET_CUST_ID
        FormFindNumber.comno = ""
        FormFindNumber.Text = "ค้นหาสถิติย้อนหลัง"

        ' Removes "-" and "*" from the item text before passing it on, so "12*" is sent as "12".
        FormFindNumber.เลขจาก = Me.L2up.SelectedItems(0).SubItems(0).Text.Replace("-", "").Replace("*", "")

        FormFindNumber.ประเภทจาก = "%บน"
        FormFindNumber.ShowDialog()
        TimerRefresh.Enabled = True

    End Sub

    ''' <summary>
    ''' Works like the L2up handler, but reads the number from the selected L3up item and also sends
    ''' "%บน".
    ''' </summary>
    Private Sub L3up_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L3up.DoubleClick
        If L3up.SelectedItems.Count = 0 Then Exit Sub
        TimerRefresh.Enabled = False
        BeforeReport()
        FormFindNumber.cust_no = GET_CUST_ID
        FormFindNumber.comno = ""
        FormFindNumber.Text = "ค้นหาสถิติย้อนหลัง"

        FormFindNumber.เลขจาก = Me.L3up.SelectedItems(0).SubItems(0).Text.Replace("-", "").Replace("*", "")

        FormFindNumber.ประเภทจาก = "%บน"
        FormFindNumber.ShowDialog()
        TimerRefresh.Enabled = True

    End Sub

    ''' <summary>
    ''' Works like the L2up handler, but reads the number from L2down and sends "%ล่าง" as the type.
    ''' </summary>
    Private Sub L2down_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2down.DoubleClick
        If L2down.SelectedItems.Count = 0 Then Exit Sub
        TimerRefresh.Enabled = False
        BeforeReport()
        FormFindNumber.cust_no = GET_CUST_ID
        FormFindNumber.comno = ""
        FormFindNumber.Text = "ค้นหาสถิติย้อนหลัง"

        FormFindNumber.เลขจาก = L2down.SelectedItems(0).SubItems(0).Text.Replace("-", "").Replace("*", "")

        FormFindNumber.ประเภทจาก = "%ล่าง"
        FormFindNumber.ShowDialog()
        TimerRefresh.Enabled = True

    End Sub
End Class
