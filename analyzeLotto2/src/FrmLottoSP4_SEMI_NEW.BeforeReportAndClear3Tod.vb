' Builds the report table from the loaded bets and blanks three-digit tod amounts in the entry
' grid. It also tracks which grid row is under the pointer for a manual insert or delete.
' BeforeReport empties DataInReport, then copies each row of DataInDB_SEMI_NEWW that has a lottery
' number, matches the optional customer and fits the price types picked by MM. Clear3TOD reads DG
' top to bottom, and the section header rows in column 1 set the price type for the number rows
' below them. The mouse handlers keep SELECTROW and SELECTMODE in step with the cell under the
' pointer, with 0 and an empty string meaning nothing is chosen.
Imports LottoModule.data_local
Imports LottoModule.G
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms
Imports LottoModule
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports LottoModule.MyClasses




Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The price types of the tod and group sections, and the reports that join the upper
    ' section with the group or the lower one.
    Private Const TD As String = "TD"
    Private Const TG As String = "TG"
    Private Const ONE_TECH As String = "AG"
    Private Const LOOPP As String = "AB"

    ''' <summary>
    ''' MM picks the filter. An empty MM copies every row; TOP and TD copy rows of that price type;
    ''' BOTTOM copies BOTTOM rows plus the upper 3TOD rows; "AS" copies TOP and TD; ONE_TECH copies
    ''' TOP and TG; LOOPP copies TOP and BOTTOM. Any other MM leaves the report empty. An empty
    ''' cust_id keeps every customer's rows.
    ''' </summary>
    Public Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "")
        ' Cleared first so each call rebuilds the report from scratch instead of adding to the
        ' rows of an earlier call.
        LottoModule.data_local.DataInReport.Rows.Clear()
        Dim type_price As String = ""
        Dim i As Integer
        For i = 0 To LottoModule.data_local.DataInDB_SEMI_NEWW.Rows.Count - 1
            type_price = LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("price_type").ToString

            ' Rows without a lottery number never reach the report, whatever the filter.
            If LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString = "" Then Continue For
            If cust_id <> "" AndAlso cust_id <> LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString Then Continue For

            If MM = "" Then
                LottoModule.data_local.DataInReport.AddDataInReportRow(LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("set").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("amount").ToString, type_price, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_name").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("id").ToString)

            ElseIf MM = TOP Then
                If type_price = TOP Then
                    LottoModule.data_local.DataInReport.AddDataInReportRow(LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("set").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("amount").ToString, type_price, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_name").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("id").ToString)
                End If

            ElseIf MM = BOTTOM Then
                If type_price = BOTTOM Then
                    LottoModule.data_local.DataInReport.AddDataInReportRow(LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("set").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("amount").ToString, type_price, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_name").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("id").ToString)
                End If

                ' The bottom report also carries upper rows whose lotto_type is "3TOD". Such a row
                ' therefore shows up in both the TOP and the BOTTOM report.
                If type_price = TOP And LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString = "3TOD" Then
                    LottoModule.data_local.DataInReport.AddDataInReportRow(LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("set").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("amount").ToString, type_price, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_name").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("id").ToString)
                End If

            ElseIf MM = TD Then
                If type_price = TD Then
                    LottoModule.data_local.DataInReport.AddDataInReportRow(LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("set").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("amount").ToString, type_price, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_name").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("id").ToString)
                End If

            ElseIf MM = "AS" Then
                ' Example: with MM "AS", a TD row and a TOP row are both copied, while a BOTTOM or
                ' TG row is dropped.
                If type_price = TOP Or type_price = TD Then
                    LottoModule.data_local.DataInReport.AddDataInReportRow(LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("set").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("amount").ToString, type_price, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_name").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("id").ToString)

                End If

            ElseIf MM = ONE_TECH Then
                If type_price = TOP Or type_price = TG Then
                    LottoModule.data_local.DataInReport.AddDataInReportRow(LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("set").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("amount").ToString, type_price, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_name").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("id").ToString)

                End If

            ElseIf MM = LOOPP Then
                If type_price = TOP Or type_price = BOTTOM Then
                    LottoModule.data_local.DataInReport.AddDataInReportRow(LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lottery").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("set").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("lotto_type").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("amount").ToString, type_price, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_id").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("customer_name").ToString, LottoModule.data_local.DataInDB_SEMI_NEWW.Rows(i)("id").ToString)

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Example: after a TOD header row, the number 123 gets column 3 set to 0, while 12 keeps its
    ''' value. After an UP header, 123 with "3tod" in column 4 gets column 5 set to 0. Rows above
    ''' any header and rows under DOWN or GROUP headers are left as they are.
    ''' </summary>
    Public Sub Clear3TOD()
        ' Kept across loop passes. It holds the type of the last header seen, so a section's
        ' header must come before its number rows in grid order.
        Dim type_price As String = ""
        ' Starts at 1 so the fixed header row 0 is never read as data.
        For i = 1 To DG.Rows.Count - 1
            If DG(i, 1) = UP Then
                type_price = TOP
            ElseIf DG(i, 1) = DOWN Then
                type_price = BOTTOM
            ElseIf DG(i, 1) = TOD Then
                type_price = TD
            ElseIf DG(i, 1) = GROUP Then
                type_price = TG
            ElseIf DG(i, 1) = "" Then
                ' Blank rows are skipped without ending the current section.
                Continue For
            Else

                If type_price = TOP Then
                    ' Skips cells with no value, so ToUpper is only called on real text.
                    If DG(i, 4) <> Nothing Then
                        ' Only three-character numbers are cleared. The type check ignores letter
                        ' case because of ToUpper.
                        If CStr(DG(i, 4)).ToUpper = "3TOD" And CStr(DG(i, 1)).Length = 3 Then
                            DG(i, 5) = 0
                        End If
                    End If


                ElseIf type_price = TD Then
                    ' In the tod section every three-character number has column 3 zeroed, with no
                    ' check on column 4.
                    If CStr(DG(i, 1)).Length = 3 Then
                        DG(i, 3) = 0
                    End If

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Records the row when the pointer enters column 7 showing "ins_manual" or column 8 showing
    ''' "del_manual", the markers LOADแผ่น puts there. Any other text in those columns clears the
    ''' selection. Other columns leave it as it was.
    ''' </summary>
    Private Sub DG_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseEnterCell
        ' Columns 7 and 8 are checked separately. Entering any other column keeps the current
        ' choice, which MouseLeaveCell has already reset.
        If e.Col = 7 Then
            If CStr(DG(e.Row, 7)) = "ins_manual" Then
                SELECTROW = e.Row
                SELECTMODE = "ins_manual"
            Else
                ' Row 0 is the grid's header row, so 0 serves as "no row chosen".
                SELECTROW = 0
                SELECTMODE = ""
            End If
        End If
        If e.Col = 8 Then
            If CStr(DG(e.Row, 8)) = "del_manual" Then
                SELECTROW = e.Row
                SELECTMODE = "del_manual"
            Else
                SELECTROW = 0
                SELECTMODE = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets on every leave, so a marker row stays chosen only while the pointer rests on its
    ''' marker cell.
    ''' </summary>
    Private Sub DG_MouseLeaveCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseLeaveCell
        SELECTROW = 0
        SELECTMODE = ""
    End Sub

End Class
