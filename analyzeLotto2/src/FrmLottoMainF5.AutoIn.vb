' Fills the form's page grid with per-page totals for one customer, and also clears the grid or
' saves and prints it. The customer comes either from the FrmSelectCust picker in ButtonX5_Click
' or from the caller in AUTOIN. Both fill paths first load the customer's rows into
' data_local.DataInDB and take the largest floored LIMIT_RUN as the page count. For each page they
' call BeforeReport and, when data_local.DataInReport has rows, FrmTOPwin_PAGE_NEW.start(), then
' copy the shared ดึง_ totals into one grid row. Every path that changes the grid sets ISEDIT,
' which Button7_Click checks to decide whether to call SAVE before printing.
Imports System.Data.SqlClient
Imports System.Data.DataRow
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Office.Interop
Imports C1.Win.C1Ribbon
Imports DevComponents.DotNetBar
Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The first value of the page marker that ButtonX5_Click and its twin set to 1 once a page holds rows.
    Private Const VO As String = "VO"

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ดึง_45โต๊ด = False
        Dim MAX_ROW As DataSet
        Dim LEFT_MAX_ROW As Integer = 0
        MAX_ROW = connect(mysql.max_row)
        ' An empty mysql.max_row result opens FrmWin modally first, and the customer picker still
        ' follows it.
        If MAX_ROW.Tables(0).Rows.Count = 0 Then FrmWin.ShowDialog()
        FrmSelectCust.ShowDialog()
        ' An empty CUST_ID, such as when the picker returns no customer, leaves both the grid and
        ' DataInDB untouched.
        If FrmSelectCust.CUST_ID <> "" Then
            Dim ds As DataSet
            Dim ru_true As Boolean
            Dim tp As String = ""
            Dim page As Integer = 1
            ' Cleared so DataInDB holds only the selected customer's rows, and the grid only their
            ' pages.
            data_local.DataInDB.Rows.Clear()
            Me.DataGridView1.Rows.Clear()
            ' The ID is placed inside a quoted SQL literal, so each single quote in it is doubled
            ' to stay inside the literal; for example, A'B becomes A''B.
            ds = connect("" + mysql.select_รายชื่อแม่ให้หวย + Replace(FrmSelectCust.CUST_ID, "'", "''") + "'")
            ru_true = False
            ' Only RD_SQL uses a different count query, while MS and every other mode share one.
            ' The check reads Rows(0) directly, so the query must return at least one row, and a
            ' SUM_O above zero sets ru_true.
            If Database_Mode = "MS" Then
                Dim rs_check_9XX1 As DataSet = connect("" + mysql.ดูว่าแม่เสือยิงเจาะกี่ตัว + Replace(FrmSelectCust.CUST_ID, "'", "''") + mysql.โครงเจาะวิ่ง)
                If rs_check_9XX1.Tables(0).Rows(0).Item("SUM_O") > 0 Then
                    ru_true = True
                End If
            ElseIf Database_Mode = "RD_SQL" Then
                Dim rs_check_9XX1 As DataSet = connect("" + mysql.ดูแม่เสือที่เฟืองยิงเจาะกี่ตัว + Replace(FrmSelectCust.CUST_ID, "'", "''") + mysql.โครงเจาะวิ่ง)
                If rs_check_9XX1.Tables(0).Rows(0).Item("SUM_O") > 0 Then
                    ru_true = True
                End If
            Else
                Dim rs_check_9XX1 As DataSet = connect("" + mysql.ดูว่าแม่เสือยิงเจาะกี่ตัว + Replace(FrmSelectCust.CUST_ID, "'", "''") + mysql.โครงเจาะวิ่ง)
                If rs_check_9XX1.Tables(0).Rows(0).Item("SUM_O") > 0 Then
                    ru_true = True
                End If
            End If
            ' Each customer row is copied into DataInDB with LIMIT_RUN floored and a zeroed
            ' six-slot list as the last field.
            For I = 0 To ds.Tables(0).Rows.Count - 1
                data_local.DataInDB.AddDataInDBRow(ds.Tables(0).Rows(I)(pro.CUST_NAME), ds.Tables(0).Rows(I)(pro.CUST_ID), ds.Tables(0).Rows(I)(pro.TELNO), ds.Tables(0).Rows(I)(pro.WINPERCENT), ds.Tables(0).Rows(I)(pro.INTEREST), ds.Tables(0).Rows(I)(pro.DEFAULT_BSALES), ds.Tables(0).Rows(I)(pro.Field_Type), Math.Floor(CDec(ds.Tables(0).Rows(I)(pro.LIMIT_RUN))), ds.Tables(0).Rows(I)(pro.UP_LW_TYPE), ds.Tables(0).Rows(I)(pro.LEFT_MAX_ROW).ToString, "0,0,0,0,0,0,")
                ' The page count is the largest floored LIMIT_RUN. For example, rows with 2.9 and
                ' 4 floor to 2 and 4, giving 4 pages. With no rows it stays 0, and the page loop
                ' below does not run.
                LEFT_MAX_ROW = Math.Max(LEFT_MAX_ROW, Math.Floor(CDec(ds.Tables(0).Rows(I)(pro.LIMIT_RUN))))
            Next
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังดึงยอดเงินกลับมา"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LEFT_MAX_ROW
            Dim CCD As String = VO
            For I = 1 To LEFT_MAX_ROW

                Me.ProgressBarX1.Value += 1
                ' Once ru_true holds, the flag is raised again on every page, and it is cleared
                ' only at the top of the method.
                If ru_true = True Then
                    ดึง_45โต๊ด = True
                End If
                ' BeforeReport runs for page I, and its result is judged by DataInReport's row
                ' count. A page with no report rows still gets a blank grid row, so grid rows stay
                ' in step with page numbers.
                BeforeReport("", "", I)
                If data_local.DataInReport.Rows.Count = 0 Then
                    DataGridView1.Rows.Add()
                Else
                    FrmTOPwin_PAGE_NEW.winMode = FrmSelectCust.CUST_ID
                    FrmTOPwin_PAGE_NEW.winCid = FrmSelectCust.CUST_ID
                    FrmTOPwin_PAGE_NEW.winPage = 1
                    FrmTOPwin_PAGE_NEW.start()
                    Me.DataGridView1.Rows.Add()
                    ' After Rows.Add, RowCount - 2 is the row just added as long as the grid keeps
                    ' its trailing new-row entry last.
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(0).Value = I
                    ' Column 1 sums the eight money figures, each passed through Cdec2, and then
                    ' passes the sum through Cdec3; for example, 100 and 50 with the rest 0 gives
                    ' Cdec3(150). Column 2 does the same for the two running figures.
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(1).Value = Cdec3(Cdec2(ดึง_เงิน_สองตัวบน) + Cdec2(ดึง_เงิน_สามตัวบน) + Cdec2(ดึง_เงิน_สองตัวล่าง) + Cdec2(ดึง_เงิน_สามตัวล่าง) + Cdec2(ดึง_เงิน_สองโต๊ด) + Cdec2(ดึง_เงิน_โต๊ด) + Cdec2(ดึง_เงิน_4โต๊ด) + Cdec2(ดึง_เงิน_5โต๊ด))
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(2).Value = Cdec3(Cdec2(ดึง_เงิน_วิ่งบน) + Cdec2(ดึง_เงิน_วิ่งล่าง))
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(3).Value = ดึง_สองตัวบน
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(4).Value = ดึง_สามตัวบน
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(5).Value = ดึง_สองตัวล่าง
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(6).Value = ดึง_สามตัวล่าง
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(7).Value = ดึง_สองโต๊ด
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(8).Value = ดึง_โต๊ด
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(9).Value = ดึง_วิ่งบน
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(10).Value = ดึง_วิ่งล่าง
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(11).Value = ดึง_4โต๊ด
                    Me.DataGridView1.Rows(Me.DataGridView1.RowCount - 2).Cells(12).Value = ดึง_5โต๊ด
                    CCD = 1
                End If
            Next
            ' SUMGRID runs only after every page is filled. Column 0 is then rewritten with
            ' positions starting at 1, replacing the page numbers set above.
            SUMGRID()

            For i = 0 To Me.DataGridView1.Rows.Count - 1
                Me.DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next

            ' ISEDIT marks the grid as changed, so Button7_Click saves before printing.
            ISEDIT = True

            PanelEx3.Visible = False
            PanelEx3.Text = "Please Wait..."
        End If
    End Sub

    ''' <summary>
    ''' Performs the same fill as ButtonX5_Click for a customer ID supplied by the caller, without
    ''' the picker; the differences are noted below.
    ''' </summary>
    Public Sub AUTOIN(ByVal RUN_CUST As String)
        ดึง_45โต๊ด = False
        Dim MAX_ROW As DataSet
        Dim LEFT_MAX_ROW As Integer = 0
        MAX_ROW = connect(mysql.max_row)
        If MAX_ROW.Tables(0).Rows.Count = 0 Then FrmWin.ShowDialog()
        ButtonX1.Focus()
        ' Clearing and renumbering the grid swallow any exception, so a failure there does not
        ' stop the load.
        Try
            Me.DataGridView1.Rows.Clear()
        Catch ex As Exception

        End Try
        ISEDIT = True
        Try
            For i = 0 To Me.DataGridView1.Rows.Count - 1
                Me.DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
        Catch ex As Exception

        End Try


        data_local.DataInDB.Rows.Clear()
        Dim ds As DataSet = connect("" + mysql.select_รายชื่อแม่ให้หวย & Replace(RUN_CUST, "'", "''") & "'")
        Dim ru_true As Boolean = False
        If Database_Mode = "MS" Then
            Dim rs_check_9XX1 As DataSet = connect("" + mysql.ดูว่าแม่เสือยิงเจาะกี่ตัว + Replace(RUN_CUST, "'", "''") + mysql.โครงเจาะวิ่ง)
            If rs_check_9XX1.Tables(0).Rows(0).Item("SUM_O") > 0 Then
                ru_true = True
            End If
        ElseIf Database_Mode = "RD_SQL" Then
            Dim rs_check_9XX1 As DataSet = connect("" + mysql.ดูแม่เสือที่เฟืองยิงเจาะกี่ตัว + Replace(RUN_CUST, "'", "''") + mysql.โครงเจาะวิ่ง)
            If rs_check_9XX1.Tables(0).Rows(0).Item("SUM_O") > 0 Then
                ru_true = True
            End If
        Else
            Dim rs_check_9XX1 As DataSet = connect("" + mysql.ดูว่าแม่เสือยิงเจาะกี่ตัว + Replace(RUN_CUST, "'", "''") + mysql.โครงเจาะวิ่ง)
            If rs_check_9XX1.Tables(0).Rows(0).Item("SUM_O") > 0 Then
                ru_true = True
            End If
        End If
        Dim tp As String = ""
        Dim page As Integer = 1
        For I = 0 To ds.Tables(0).Rows.Count - 1

            data_local.DataInDB.AddDataInDBRow(ds.Tables(0).Rows(I)(pro.CUST_NAME), ds.Tables(0).Rows(I)(pro.CUST_ID), ds.Tables(0).Rows(I)(pro.TELNO), ds.Tables(0).Rows(I)(pro.WINPERCENT), ds.Tables(0).Rows(I)(pro.INTEREST), ds.Tables(0).Rows(I)(pro.DEFAULT_BSALES), ds.Tables(0).Rows(I)(pro.Field_Type), Math.Floor(CDec(ds.Tables(0).Rows(I)(pro.LIMIT_RUN))), ds.Tables(0).Rows(I)(pro.UP_LW_TYPE), ds.Tables(0).Rows(I)(pro.LEFT_MAX_ROW).ToString, "0,0,0,0,0,0,")
            LEFT_MAX_ROW = Math.Max(LEFT_MAX_ROW, Math.Floor(CDec(ds.Tables(0).Rows(I)(pro.LIMIT_RUN))))
        Next

        ' At least one page is kept, so a customer whose LIMIT_RUN values all floor to 0 still
        ' gets one grid row.
        If LEFT_MAX_ROW = 0 Then
            LEFT_MAX_ROW = 1
        End If
        ' With no customer rows, the grid is simply cleared again and the progress panel is never
        ' shown.
        If ds.Tables(0).Rows.Count = 0 Then
            Try
                Me.DataGridView1.Rows.Clear()
            Catch ex As Exception

            End Try
            ISEDIT = True
        Else
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังดึงยอดเงินกลับมา"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LEFT_MAX_ROW
            DataGridView1.Update()
            Dim CCD As String = VO
            ' All page rows are added up front, so page i writes to row i - 1 and a page with no
            ' report rows leaves its row blank. For example, LEFT_MAX_ROW 3 adds rows 0 to 2.
            DataGridView1.Rows.Add(LEFT_MAX_ROW)
            For i = 1 To LEFT_MAX_ROW
                If ru_true = True Then
                    ดึง_45โต๊ด = True
                End If
                Me.ProgressBarX1.Value += 1
                BeforeReport("", "", i)
                If data_local.DataInReport.Rows.Count = 0 Then
                Else
                    ' FrmTOPwin_PAGE_NEW takes its mode and customer from FrmSelectCust.CUST_ID,
                    ' and page 1 on every pass.
                    FrmTOPwin_PAGE_NEW.winMode = FrmSelectCust.CUST_ID
                    FrmTOPwin_PAGE_NEW.winCid = FrmSelectCust.CUST_ID
                    FrmTOPwin_PAGE_NEW.winPage = 1
                    FrmTOPwin_PAGE_NEW.start()
                    Me.DataGridView1.Rows(i - 1).Cells(0).Value = i
                    Me.DataGridView1.Rows(i - 1).Cells(1).Value = Cdec3(Cdec2(ดึง_เงิน_สองตัวบน) + Cdec2(ดึง_เงิน_สามตัวบน) + Cdec2(ดึง_เงิน_สองตัวล่าง) + Cdec2(ดึง_เงิน_สามตัวล่าง) + Cdec2(ดึง_เงิน_สองโต๊ด) + Cdec2(ดึง_เงิน_โต๊ด) + Cdec2(ดึง_เงิน_4โต๊ด) + Cdec2(ดึง_เงิน_5โต๊ด))
                    Me.DataGridView1.Rows(i - 1).Cells(2).Value = Cdec3(Cdec2(ดึง_เงิน_วิ่งบน) + Cdec2(ดึง_เงิน_วิ่งล่าง))
                    Me.DataGridView1.Rows(i - 1).Cells(3).Value = ดึง_สองตัวบน
                    Me.DataGridView1.Rows(i - 1).Cells(4).Value = ดึง_สามตัวบน
                    Me.DataGridView1.Rows(i - 1).Cells(5).Value = ดึง_สองตัวล่าง
                    Me.DataGridView1.Rows(i - 1).Cells(6).Value = ดึง_สามตัวล่าง
                    Me.DataGridView1.Rows(i - 1).Cells(7).Value = ดึง_สองโต๊ด
                    Me.DataGridView1.Rows(i - 1).Cells(8).Value = ดึง_โต๊ด
                    Me.DataGridView1.Rows(i - 1).Cells(9).Value = ดึง_วิ่งบน
                    Me.DataGridView1.Rows(i - 1).Cells(10).Value = ดึง_วิ่งล่าง
                    Me.DataGridView1.Rows(i - 1).Cells(11).Value = ดึง_4โต๊ด
                    Me.DataGridView1.Rows(i - 1).Cells(12).Value = ดึง_5โต๊ด
                    CCD = 1
                End If
            Next
            SUMGRID()

            For i = 0 To Me.DataGridView1.Rows.Count - 1
                Me.DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
            ' EndEdit commits any cell still in edit mode before the grid is marked as changed.
            DataGridView1.EndEdit()
            ISEDIT = True

            PanelEx3.Visible = False
            PanelEx3.Text = "Please Wait..."
        End If

    End Sub

    ''' <summary>
    ''' After a Yes confirmation the grid is cleared and marked as changed, so Button7_Click calls
    ''' SAVE before its next print.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If MessageBox.Show("ต้องการล้างข้อมูลหรือไม่ ?", "คำยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' Focus moves off the grid first, ending any cell edit before the rows are removed.
            ButtonX1.Focus()
            Try
                Me.DataGridView1.Rows.Clear()
            Catch ex As Exception

            End Try
            ISEDIT = True


            ' Any rows left after Clear are renumbered from 1, and errors here are ignored.
            Try
                For i = 0 To Me.DataGridView1.Rows.Count - 1
                    Me.DataGridView1.Rows(i).Cells(0).Value = i + 1
                Next
            Catch ex As Exception

            End Try


        End If
    End Sub

    ''' <summary>
    ''' Saves when ISEDIT is set, then prints the invoice for F5_ID.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Moving focus to PTT1 and back to the grid makes the grid leave edit mode, so a typed but
        ' uncommitted cell value is included in what SAVE sees.
        PTT1.Focus()
        Me.DataGridView1.Focus()
        If ISEDIT Then
            SAVE()
        End If
        ' Print_INV receives the ID inside an ArrayList, which here holds only F5_ID.
        Dim array = New ArrayList()
        array.Add(F5_ID)
        PrintReport.Print_INV(array, True, False, 0)
    End Sub

End Class
