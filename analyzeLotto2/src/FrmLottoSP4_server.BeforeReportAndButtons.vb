' Prepares a filtered report table and handles several small grid, timer and button events for the
' form. BeforeReport is the core: it empties data_local.DataInReport, walks every row of
' data_local.DataInDB and copies the rows that pass its blank-key, customer and MM filters. The
' grid handler picks a cell style by comparing the cell's text with the UP, DOWN, TOD and GROUP
' values. The timer refreshes a clock label. The numbered buttons forward to the F-handlers with
' Nothing for both arguments.
Option Explicit On

Imports System.data.OleDb
Imports System.Drawing.Font

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each constant serves as both the text to match and the name looked up in DG.Styles, so a
    ''' style with that exact name must exist. The four checks are separate Ifs, so if two constants
    ''' were equal, the later style would win. Cells matching none of them keep the style the grid
    ''' already supplied.
    ''' </summary>
    Private Sub dg_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles DG.OwnerDrawCell
        If CStr(DG(e.Row, e.Col)) = UP Then
            e.Style = DG.Styles.Item(UP)
        End If
        If CStr(DG(e.Row, e.Col)) = DOWN Then
            e.Style = DG.Styles.Item(DOWN)
        End If
        If CStr(DG(e.Row, e.Col)) = TOD Then
            e.Style = DG.Styles.Item(TOD)
        End If
        If CStr(DG(e.Row, e.Col)) = GROUP Then
            e.Style = DG.Styles.Item(GROUP)
        End If
    End Sub

    Private Sub _flex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DG.KeyPress

    End Sub

    Private Sub DG_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.StartEdit

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Runs on every Timer1 tick, so the label's refresh rate is the timer's interval; the
        ' pattern comes from _StrFormat(103532).
        Ltime.Text = Format(Date.Now, _StrFormat(103532))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Both parameters default to an empty string, which turns the matching filter off. Calling
    ''' with no arguments therefore copies every DataInDB row that has a non-empty _StrFormat(4792)
    ''' value.
    ''' </summary>
    Public Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "")
        ' Clearing first keeps repeated calls from piling rows on top of the previous report.
        data_local.DataInReport.Rows.Clear()
        Dim MM1 As String = ""
        For I1 = 0 To data_local.DataInDB.Rows.Count - 1
            ' MM1 is read before the skip checks because the later branches compare it with the MM
            ' filter and also pass it on as the fifth report column.
            MM1 = data_local.DataInDB.Rows(I1).Item(_StrFormat(4844)).ToString
            ' Rows with an empty _StrFormat(4792) value never reach the report; GoTo I99 jumps
            ' straight to Next.
            If data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString = "" Then
                GoTo I99
            End If
            If cust_id <> "" Then
                ' A non-empty cust_id must equal the row's _StrFormat(4874) text exactly, or the
                ' row is skipped.
                If cust_id <> data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString Then
                    GoTo I99
                End If
            End If
            If MM = "" Then
                ' Every branch passes the same eight values in the same order (4792, 4800, 4816,
                ' 4828, MM1, 4874, 4860, 4890), so report rows share one layout whichever filter
                ' chose them.
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4800)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4828)).ToString, MM1, data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4860)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4890)).ToString)
            ElseIf MM = _StrFormat(158676) Then
                ' This MM value accepts only rows whose own MM1 equals it.
                If MM1 = _StrFormat(158676) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4800)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4828)).ToString, MM1, data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4860)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4890)).ToString)
                End If
            ElseIf MM = _StrFormat(158684) Then
                If MM1 = _StrFormat(158684) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4800)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4828)).ToString, MM1, data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4860)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4890)).ToString)
                End If
                ' For this MM value, rows with the _StrFormat(158676) code are also let in, but
                ' only when column _StrFormat(4816) holds _StrFormat(346508).
                If MM1 = _StrFormat(158676) And data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString = _StrFormat(346508) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4800)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4828)).ToString, MM1, data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4860)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4890)).ToString)
                End If
            ElseIf MM = _StrFormat(158696) Then
                If MM1 = _StrFormat(158696) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4800)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4828)).ToString, MM1, data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4860)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4890)).ToString)
                End If
            ElseIf MM = _StrFormat(158706) Then
                ' This branch widens the filter to two codes. Example: with MM =
                ' _StrFormat(158706) and rows whose MM1 is 158676, 158684 and 158696, only the
                ' first and third are copied.
                If MM1 = _StrFormat(158676) Or MM1 = _StrFormat(158696) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4800)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4828)).ToString, MM1, data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4860)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4890)).ToString)
                End If
            ElseIf MM = _StrFormat(158720) Then
                ' Pairs the 158676 code with 158738, a code that no other branch takes on its own.
                If MM1 = _StrFormat(158676) Or MM1 = _StrFormat(158738) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4800)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4828)).ToString, MM1, data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4860)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4890)).ToString)
                End If
            ElseIf MM = _StrFormat(158752) Then
                ' Accepts the union of the 158676 and 158684 codes.
                If MM1 = _StrFormat(158676) Or MM1 = _StrFormat(158684) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I1).Item(_StrFormat(4792)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4800)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4816)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4828)).ToString, MM1, data_local.DataInDB.Rows(I1).Item(_StrFormat(4874)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4860)).ToString, data_local.DataInDB.Rows(I1).Item(_StrFormat(4890)).ToString)
                End If
            End If
' Target of the skip jumps. An MM value that matches no branch lands here for every row, which
' leaves the report empty.
I99:
        Next I1
    End Sub

    ''' <summary>
    ''' Button3 through Button10 map in order onto F1 through F8, each passing Nothing as sender and
    ''' event args.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F1_Click(Nothing, Nothing)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F2_Click(Nothing, Nothing)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F3_Click(Nothing, Nothing)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        F4_Click(Nothing, Nothing)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        F5_Click(Nothing, Nothing)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        F6_Click(Nothing, Nothing)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        F7_Click(Nothing, Nothing)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        F8_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Button19 carries the sequence on to F9.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        F9_Click(Nothing, Nothing)
    End Sub

End Class
