' Builds the rows of a per-number print report from the form's list views, then shows that report
' in a preview dialog. The selector string picks one category, or "ALL" to run every category
' block in turn. Each block appends to the shared DataReport3 table, which is cleared once at the
' start. Each block fills a fixed-size table indexed by number from its list view. It then writes
' one row per possible number, but only when that category's total text box is nonzero. Whether
' any three-digit block wrote rows decides which of two report classes is bound to the viewer.
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The text of T2Up is read as the 2up total and decides whether 2up rows are written at all.
    ''' CDec throws if that text is not numeric.
    ''' </summary>
    Friend WithEvents T2Up As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' ประเภทเลข takes "2up", "3up", "2down", "3down", "2tod", "3tod", "runUp", "runDown" or "ALL".
    ''' Any other value adds no rows, yet the smaller report is still shown, bound to an empty
    ''' table.
    ''' </summary>
    Sub พิมพ์ส่ง1000(ByVal ประเภทเลข As String, ByVal Snum As String)
        ' check_num records that a three-digit block wrote rows, and it alone chooses the report
        ' class at the end.
        Dim check1 As Boolean = False
        Dim check_num As Boolean = False
        ' The table is cleared only here, so under "ALL" the rows of every category pile up in one
        ' table in block order.
        data_local.DataReport3.Rows.Clear()

        If ประเภทเลข = "2up" Or ประเภทเลข = "ALL" Then
            ' There is one slot per number from 00 to 99, each starting at 0, so numbers missing
            ' from the list still print as 0.00.
            Dim ArrayNum As New ArrayList
            Dim i As Integer = 0
            While i <= 99
                ArrayNum.Add(0)
                i += 1
            End While

            ' Rows are read in list order. For the two-digit and run lists, a blank amount ends
            ' the reading, so any rows after it are ignored.
            For zz As Integer = 0 To L2up.Items.Count - 1
                If L2up.Items.Item(zz).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L2up.Items.Item(zz).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                ' The number column, with any "โต๊ด" removed, becomes the index. For example,
                ' "12โต๊ด" with amount "150" sets slot 12 to 150. A later row for the same number
                ' overwrites an earlier one, and a number outside 0–99 makes the ArrayList throw.
                ArrayNum(CInt(L2up.Items.Item(zz).SubItems.Item(0).Text.Replace("โต๊ด", ""))) = CDec(L2up.Items.Item(zz).SubItems.Item(1).Text)
            Next

            ' Nothing is written for this category when its total is zero, even if the list holds
            ' amounts.
            If CDec(Me.T2Up.Text) <> 0 Then

                For zz As Integer = 0 To ArrayNum.Count - 1
                    ' Writes all 100 numbers, zero-padded so 7 becomes "07". The amount and the
                    ' total are both formatted as "#,##0.00", so 1500 prints as "1,500.00".
                    data_local.DataReport3.AddDataReport3Row("2ตัวบน" & COMMNOO, Format(zz, "00"), Format(CDec(ArrayNum(zz)), "#,##0.00"), "", "", "", "", "", Format(CDec(Me.T2Up.Text), "#,##0.00"))
                Next

                check1 = True
            End If

        End If
        If ประเภทเลข = "3up" Or ประเภทเลข = "ALL" Then
            Dim ArrayNum As New ArrayList
            Dim i As Integer = 0
            ' Three-digit categories use 1000 slots, printed as 000 to 999.
            While i <= 999
                ArrayNum.Add(0)
                i += 1
            End While
            For zz As Integer = 0 To L3up.Items.Count - 1
                ' Unlike the two-digit lists, a blank row is skipped here without ending the list.
                If L3up.Items.Item(zz).SubItems(1).Text = "" OrElse CDec(L3up.Items.Item(zz).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                ArrayNum(CInt(L3up.Items.Item(zz).SubItems.Item(0).Text.Replace("โต๊ด", ""))) = CDec(L3up.Items.Item(zz).SubItems.Item(1).Text)
            Next

            If CDec(Me.T3Up.Text) <> 0 Then

                For zz As Integer = 0 To ArrayNum.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3ตัวบน" & COMMNOO, Format(zz, "000"), Format(CDec(ArrayNum(zz)), "#,##0.00"), "", "", "", "", "", Format(CDec(Me.T3Up.Text), "#,##0.00"))
                Next
                ' Setting this makes the larger report class be used for the whole printout.
                check_num = True

            End If

        End If
        ' Follows the 2up pattern, reading L2down and gated by T2Down.
        If ประเภทเลข = "2down" Or ประเภทเลข = "ALL" Then
            Dim ArrayNum As New ArrayList
            Dim i As Integer = 0
            While i <= 99
                ArrayNum.Add(0)
                i += 1
            End While

            For zz As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items.Item(zz).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L2down.Items.Item(zz).SubItems(1).Text) = 0 Then

                    Continue For
                End If
                ArrayNum(CInt(L2down.Items.Item(zz).SubItems.Item(0).Text.Replace("โต๊ด", ""))) = CDec(L2down.Items.Item(zz).SubItems.Item(1).Text)
            Next

            If CDec(Me.T2Down.Text) <> 0 Then

                For zz As Integer = 0 To ArrayNum.Count - 1
                    data_local.DataReport3.AddDataReport3Row("2ตัวล่าง" & COMMNOO, Format(zz, "00"), Format(CDec(ArrayNum(zz)), "#,##0.00"), "", "", "", "", "", Format(CDec(Me.T2Down.Text), "#,##0.00"))
                Next

                check1 = True
            End If
        End If
        If ประเภทเลข = "3down" Or ประเภทเลข = "ALL" Then
            Dim ArrayNum As New ArrayList
            Dim i As Integer = 0
            While i <= 999
                ArrayNum.Add(0)
                i += 1
            End While

            For zz As Integer = 0 To L3down.Items.Count - 1
                If L3down.Items.Item(zz).SubItems(1).Text = "" OrElse CDec(L3down.Items.Item(zz).SubItems(1).Text) = 0 Then

                    Continue For
                End If
                ArrayNum(CInt(L3down.Items.Item(zz).SubItems.Item(0).Text.Replace("โต๊ด", ""))) = CDec(L3down.Items.Item(zz).SubItems.Item(1).Text)
            Next

            If CDec(Me.T3Down.Text) <> 0 Then

                For zz As Integer = 0 To ArrayNum.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3ตัวล่าง" & COMMNOO, Format(zz, "000"), Format(CDec(ArrayNum(zz)), "#,##0.00"), "", "", "", "", "", Format(CDec(Me.T3Down.Text), "#,##0.00"))
                Next

                check_num = True
            End If
        End If

        ' Follows the 2up pattern, reading L2tod and gated by T2tod. The "โต๊ด" suffix is stripped
        ' before the number is parsed.
        If ประเภทเลข = "2tod" Or ประเภทเลข = "ALL" Then
            Dim ArrayNum As New ArrayList
            Dim i As Integer = 0
            While i <= 99
                ArrayNum.Add(0)
                i += 1
            End While
            For zz As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items.Item(zz).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L2tod.Items.Item(zz).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                ArrayNum(CInt(L2tod.Items.Item(zz).SubItems.Item(0).Text.Replace("โต๊ด", ""))) = CDec(L2tod.Items.Item(zz).SubItems.Item(1).Text)
            Next

            If CDec(Me.T2tod.Text) <> 0 Then
                For zz As Integer = 0 To ArrayNum.Count - 1
                    data_local.DataReport3.AddDataReport3Row("2ตัวโต๊ด" & COMMNOO, Format(zz, "00"), Format(CDec(ArrayNum(zz)), "#,##0.00"), "", "", "", "", "", Format(CDec(Me.T2tod.Text), "#,##0.00"))
                Next

                check1 = True
            End If
        End If

        ' Follows the 3up pattern, reading L3tod and gated by T3tod, with blank rows skipped
        ' rather than ending the loop.
        If ประเภทเลข = "3tod" Or ประเภทเลข = "ALL" Then
            Dim ArrayNum As New ArrayList
            Dim i As Integer = 0
            While i <= 999
                ArrayNum.Add(0)
                i += 1
            End While
            For zz As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items.Item(zz).SubItems(1).Text = "" OrElse CDec(L3tod.Items.Item(zz).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                ArrayNum(CInt(L3tod.Items.Item(zz).SubItems.Item(0).Text.Replace("โต๊ด", ""))) = CDec(L3tod.Items.Item(zz).SubItems.Item(1).Text)
            Next

            If CDec(Me.T3tod.Text) <> 0 Then
                For zz As Integer = 0 To ArrayNum.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3ตัวโต๊ด" & COMMNOO, Format(zz, "000"), Format(CDec(ArrayNum(zz)), "#,##0.00"), "", "", "", "", "", Format(CDec(Me.T3tod.Text), "#,##0.00"))
                Next

                check_num = True
            End If
        End If

        If ประเภทเลข = "runUp" Or ประเภทเลข = "ALL" Then
            Dim ArrayNum As New ArrayList
            Dim i As Integer = 0
            ' Run categories have ten slots, 0 to 9, printed as single digits with the "0" format.
            While i <= 9
                ArrayNum.Add(0)
                i += 1
            End While
            For zz As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items.Item(zz).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(LrunUp.Items.Item(zz).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                ArrayNum(CInt(LrunUp.Items.Item(zz).SubItems.Item(0).Text.Replace("โต๊ด", ""))) = CDec(LrunUp.Items.Item(zz).SubItems.Item(1).Text)
            Next

            If CDec(Me.TrunUp.Text) <> 0 Then
                For zz As Integer = 0 To ArrayNum.Count - 1
                    data_local.DataReport3.AddDataReport3Row("วิ่งบน" & COMMNOO, Format(zz, "0"), Format(CDec(ArrayNum(zz)), "#,##0.00"), "", "", "", "", "", Format(CDec(Me.TrunUp.Text), "#,##0.00"))
                Next

                check1 = True
            End If
        End If

        ' Follows the runUp pattern, reading LrunDown and gated by TrunDown.
        If ประเภทเลข = "runDown" Or ประเภทเลข = "ALL" Then
            Dim ArrayNum As New ArrayList
            Dim i As Integer = 0
            While i <= 9
                ArrayNum.Add(0)
                i += 1
            End While
            For zz As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items.Item(zz).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(LrunDown.Items.Item(zz).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                ArrayNum(CInt(LrunDown.Items.Item(zz).SubItems.Item(0).Text.Replace("โต๊ด", ""))) = CDec(LrunDown.Items.Item(zz).SubItems.Item(1).Text)
            Next

            If CDec(Me.TrunDown.Text) <> 0 Then
                For zz As Integer = 0 To ArrayNum.Count - 1
                    data_local.DataReport3.AddDataReport3Row("วิ่งล่าง" & COMMNOO, Format(zz, "0"), Format(CDec(ArrayNum(zz)), "#,##0.00"), "", "", "", "", "", Format(CDec(Me.TrunDown.Text), "#,##0.00"))
                Next

                check1 = True
            End If
        End If

        ' Closes the default FrmPrint instance first, so it can be given a fresh report source and
        ' shown again as a dialog.
        My.Forms.FrmPrint.Close()
        ' One three-digit category with a nonzero total is enough to switch the whole printout,
        ' two-digit and run rows included, to ReportSEND5_1000.
        If check_num Then
            Dim rpt1000 As New ReportSEND5_1000
            ' The whole data_local set is bound to the report, so DataReport3 must already be
            ' filled by this point.
            rpt1000.SetDataSource(data_local)
            My.Forms.FrmPrint.CrystalReportViewer1.ReportSource = rpt1000
            My.Forms.FrmPrint.CrystalReportViewer1.RefreshReport()
            ' ShowDialog blocks until the preview window is closed, and only then does this method
            ' return.
            My.Forms.FrmPrint.ShowDialog()
        Else
            ' Used whenever no three-digit rows were written, including the case where no rows
            ' were added at all.
            Dim rpt100 As New ReportSEND5_100
            rpt100.SetDataSource(data_local)
            My.Forms.FrmPrint.CrystalReportViewer1.ReportSource = rpt100
            My.Forms.FrmPrint.CrystalReportViewer1.RefreshReport()
            My.Forms.FrmPrint.ShowDialog()
        End If

    End Sub

End Class
