' Loads one chosen customer's bets, splits them into pages and fills DataGridView1 with one row
' per page, holding money amounts and the ดึง_ values for each bet type. ButtonX5_Click runs the
' licence query, asks for a customer through FrmSelectCust, copies the bets into
' data_local.DataInDB and checks bml2 to set the ดึง_45โต๊ด flag. For each page from 1 to the
' largest floored total, it calls BeforeReport and then FrmTOPwin_PAGE_NEW.start, and only then
' reads the shared ดึง_ fields, so their values at that point decide the row. The radio buttons
' decide which pages keep their values, and then SUMGRID runs and the rows are renumbered.
Imports System.ServiceProcess
Imports System.Management
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic.FileIO
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The licence query and the two halves of the query of a customer's bets, which ButtonX5_Click runs.
    Private Const txt_license As String = "txt_license"
    Private Const txt_ReadingLotoInDB As String = "txt_ReadingLotoInDB"
    Private Const txt_ReadingLotoInDB2 As String = "txt_ReadingLotoInDB2"

    ''' <summary>
    ''' maxPage ends up as the highest floored total among the customer's bets, and that sets how
    ''' many pages are processed.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Dim maxPage As Integer = 0
        Dim chkk As DataSet = connect(txt_license)

        ' When the licence query returns no rows, FrmWin is shown modally, and once it closes
        ' execution still goes on to customer selection.
        If chkk.Tables(0).Rows.Count = 0 Then
            FrmWin.ShowDialog()
        End If

        FrmSelectCust.ShowDialog()

        ' An empty CUST_ID leaves the grid and data_local untouched.
        If FrmSelectCust.CUST_ID <> "" Then
            ' Cleared first so that only this customer's bets are split into pages, and only their
            ' pages fill the grid and its totals.
            data_local.DataInDB.Rows.Clear()
            DataGridView1.Rows.Clear()
            ' The customer id is placed between the two query halves with each single quote
            ' doubled, so the id stays inside the SQL string literal.
            Dim stLotto As DataSet = connect(txt_ReadingLotoInDB & Replace(FrmSelectCust.CUST_ID, "'", "''") & txt_ReadingLotoInDB2)
            Dim isเพิ่ม45 As Boolean = False

            ' All three database modes run the same bml2 query, and in each one the flag is raised
            ' only when the summed countx is greater than zero.
            If Database_Mode = "postgresql" Then
                Dim chkBml2 As DataSet = connect("Select sum(countx) as countx from bml2 where cust_id='" & Replace(FrmSelectCust.CUST_ID, "'", "''") & "'")
                If Cdec0(chkBml2.Tables(0).Rows(0)("countx").ToString) > 0 Then
                    isเพิ่ม45 = True
                End If
            ElseIf Database_Mode = "mysql" Then
                Dim chkBml2 As DataSet = connect("Select sum(countx) as countx from bml2 where cust_id='" & Replace(FrmSelectCust.CUST_ID, "'", "''") & "'")
                If Cdec0(chkBml2.Tables(0).Rows(0)("countx").ToString) > 0 Then
                    isเพิ่ม45 = True
                End If
            Else
                Dim chkBml2 As DataSet = connect("Select sum(countx) as countx from bml2 where cust_id='" & Replace(FrmSelectCust.CUST_ID, "'", "''") & "'")
                If Cdec0(chkBml2.Tables(0).Rows(0)("countx").ToString) > 0 Then
                    isเพิ่ม45 = True
                End If

            End If

            Dim CUST_CODE As String = ""
            Dim page As Integer = 1
            For i = 0 To stLotto.Tables(0).Rows.Count - 1
                ' Each bet is copied with its total floored; promotion_id goes through ToString so
                ' a DBNull becomes an empty string instead of failing the row add.
                data_local.DataInDB.AddDataInDBRow(stLotto.Tables(0).Rows(i).Item("CUST_CODE"), stLotto.Tables(0).Rows(i).Item("gameid"), stLotto.Tables(0).Rows(i).Item("number"), stLotto.Tables(0).Rows(i).Item("type"), stLotto.Tables(0).Rows(i).Item("price"), stLotto.Tables(0).Rows(i).Item("layer"), stLotto.Tables(0).Rows(i).Item("spacial"), Math.Floor(CDec(stLotto.Tables(0).Rows(i).Item("total"))), stLotto.Tables(0).Rows(i).Item("price_deposit"), stLotto.Tables(0).Rows(i).Item("promotion_id").ToString, "ตามใบ")
                ' For example, totals 2.7, 5 and 3.2 floor to 2, 5 and 3, which gives maxPage 5
                ' and pages 1 to 5. With no bets maxPage stays 0 and the page loop does not run.
                maxPage = Math.Max(maxPage, Math.Floor(CDec(stLotto.Tables(0).Rows(i).Item("total"))))
            Next

            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังแยกข้อมูลในบิล"
            ProgressBarX1.Value = 0
            ' Each page adds 1 to the bar, so it reaches Maximum exactly on the last page.
            ProgressBarX1.Maximum = maxPage

            Dim cPage As String = 1
            For p = 1 To maxPage
                ProgressBarX1.Value += 1
                ' The flag is set before BeforeReport so that it is already in effect when this
                ' page's report is built.
                If isเพิ่ม45 = True Then
                    ดึง_45โต๊ด = True
                End If
                BeforeReport("", "", p)
                ' A page whose report has no rows still gets a grid row, but with no page number
                ' or values.
                If data_local.DataInReport.Rows.Count = 0 Then
                    DataGridView1.Rows.Add()
                Else
                    ' Both winMode and winCid get the customer id, and the form starts minimized
                    ' with page 1. start() has to run before the ดึง_ values below are read for
                    ' this page.
                    FrmTOPwin_PAGE_NEW.winMode = FrmSelectCust.CUST_ID
                    FrmTOPwin_PAGE_NEW.winCid = FrmSelectCust.CUST_ID
                    FrmTOPwin_PAGE_NEW.winPage = 1

                    FrmTOPwin_PAGE_NEW.WindowState = FormWindowState.Minimized
                    FrmTOPwin_PAGE_NEW.start()
                    Dim haveRow As Boolean = False
                    ' Radioทั้งหมด keeps every page, Radioถูก keeps a page only when at least one
                    ' of the ten ดึง_ strings is non-empty, and the last branch keeps a page only
                    ' when all ten are empty. For example, if only ดึง_โต๊ด holds a value, the
                    ' page is kept under Radioถูก and dropped under the last branch.
                    If Radioทั้งหมด.Checked Then
                        haveRow = True
                    ElseIf Radioถูก.Checked Then 'ถูก
                        Dim _สองตัวบน As String = ดึง_สองตัวบน
                        Dim _สามตัวบน As String = ดึง_สามตัวบน
                        Dim _สองตัวล่าง As String = ดึง_สองตัวล่าง
                        Dim _สามตัวล่าง As String = ดึง_สามตัวล่าง
                        Dim _สองโต๊ด As String = ดึง_สองโต๊ด
                        Dim _โต๊ด As String = ดึง_โต๊ด
                        Dim _วิ่งบน As String = ดึง_วิ่งบน
                        Dim _วิ่งล่าง As String = ดึง_วิ่งล่าง
                        Dim _4โต๊ด As String = ดึง_4โต๊ด
                        Dim _5โต๊ด As String = ดึง_5โต๊ด


                        ' Each test reads as (x = "") = False, which means x is not empty.
                        If _สองตัวบน = "" = False Or _สามตัวบน = "" = False Or _สองตัวล่าง = "" = False Or _สามตัวล่าง = "" = False Or _สองโต๊ด = "" = False Or _โต๊ด = "" = False Or _วิ่งบน = "" = False Or _วิ่งล่าง = "" = False Or _4โต๊ด = "" = False Or _5โต๊ด = "" = False Then
                            haveRow = True
                        End If

                    Else
                        Dim _สองตัวบน As String = ดึง_สองตัวบน
                        Dim _สามตัวบน As String = ดึง_สามตัวบน
                        Dim _สองตัวล่าง As String = ดึง_สองตัวล่าง
                        Dim _สามตัวล่าง As String = ดึง_สามตัวล่าง
                        Dim _สองโต๊ด As String = ดึง_สองโต๊ด
                        Dim _โต๊ด As String = ดึง_โต๊ด
                        Dim _วิ่งบน As String = ดึง_วิ่งบน
                        Dim _วิ่งล่าง As String = ดึง_วิ่งล่าง
                        Dim _4โต๊ด As String = ดึง_4โต๊ด
                        Dim _5โต๊ด As String = ดึง_5โต๊ด
                        If _สองตัวบน = "" And _สามตัวบน = "" And _สองตัวล่าง = "" And _สามตัวล่าง = "" And _สองโต๊ด = "" And _โต๊ด = "" And _วิ่งบน = "" And _วิ่งล่าง = "" And _4โต๊ด = "" And _5โต๊ด = "" Then
                            haveRow = True
                        End If
                    End If

                    If haveRow Then
                        ' Indexing at RowCount - 2 assumes the grid keeps a trailing new-row
                        ' placeholder as its last row. For example, on the first add RowCount
                        ' becomes 2 and the new row is at index 0.
                        DataGridView1.Rows.Add()
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(0).Value = p

                        ' Cells 1 to 11 hold the amounts and cells 12 to 22 hold the matching
                        ' values in the same bet-type order. Cells 9 and 20 are left empty.
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(1).Value = ดึง_เงิน_สองตัวบน
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(2).Value = ดึง_เงิน_สามตัวบน
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(3).Value = ดึง_เงิน_สองตัวล่าง
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(4).Value = ดึง_เงิน_สามตัวล่าง
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(5).Value = ดึง_เงิน_สองโต๊ด
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(6).Value = ดึง_เงิน_โต๊ด
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(7).Value = ดึง_เงิน_วิ่งบน
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(8).Value = ดึง_เงิน_วิ่งล่าง

                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(9).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(10).Value = ดึง_เงิน_4โต๊ด
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(11).Value = ดึง_เงิน_5โต๊ด

                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(12).Value = ดึง_สองตัวบน
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(13).Value = ดึง_สามตัวบน
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(14).Value = ดึง_สองตัวล่าง
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(15).Value = ดึง_สามตัวล่าง
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(16).Value = ดึง_สองโต๊ด
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(17).Value = ดึง_โต๊ด
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(18).Value = ดึง_วิ่งบน
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(19).Value = ดึง_วิ่งล่าง

                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(20).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(21).Value = ดึง_4โต๊ด
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(22).Value = ดึง_5โต๊ด
                    Else
                        ' A page that fails the filter still takes a numbered row, but every value
                        ' cell is blank, so the row count matches the pages processed.
                        DataGridView1.Rows.Add()
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(0).Value = p
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(1).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(2).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(3).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(4).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(5).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(6).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(7).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(8).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(9).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(10).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(11).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(12).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(13).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(14).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(15).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(16).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(17).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(18).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(19).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(20).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(21).Value = ""
                        DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(22).Value = ""
                    End If

                    cPage = 1
                End If
            Next

            ' SUMGRID runs only after every page row exists. The loop after it overwrites cell 0
            ' with sequential numbers 1, 2, 3 and so on, so the page numbers written above are
            ' replaced, and rows from empty reports are counted too.
            SUMGRID()
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next

            ISEDIT = True
            ' The progress panel is hidden only after every page has been added and totalled.
            PanelEx3.Visible = False
            PanelEx3.Text = "เสร็จเรียบร้อยแล้ว"
        End If
    End Sub
  
End Class
