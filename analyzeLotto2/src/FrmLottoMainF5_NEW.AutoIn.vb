Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The Database_Mode values of the MySQL server and of the Access file, as LottoModule names them.
    Private Const constMySQL As String = "MYSQL"
    Private Const constAccess As String = "ACCESS"

    ''' <summary>
    ''' Rebuilds the grid from the stored rows of customer RUN_CUST, one grid row per page. Every
    ''' row is copied into data_local.DataInDB, and the highest page number sets how many pages
    ''' there are. For each page, BeforeReport and FrmTOPwin_PAGE_NEW.start are called, then the
    ''' ดึง_ values are written into that page's row or left blank, depending on the radio filter.
    ''' </summary>
    Public Sub AUTOIN(ByVal RUN_CUST As String)
        ดึง_45โต๊ด = False

        Dim DataX As DataSet
        Dim DataSizeDv As DataSet
        Dim Tablename As String
        Dim maxloop As Integer = 0
        Dim i As Integer

        ' Any result other than exactly one customer row, including none, opens FrmWin as a modal
        ' dialog before the analysis goes on.
        DataSizeDv = connect(Constants.TCustomer.SELECT_DATASET)

        If DataSizeDv.Tables(0).Rows.Count <> 1 Then
            FrmWin.ShowDialog()
        End If
        ButtonX1.Focus()
        ' Errors from clearing the grid are ignored, so the analysis continues even if the clear
        ' fails.
        Try
            DataGridView1.Rows.Clear()
        Catch y As Exception
        End Try
        ' The sheet counts as edited from here on, even if no rows are found later.
        ISEDIT = True

        ' Renumbers whatever rows are left after the clear; any error is ignored.
        Try
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
        Catch y As Exception
        End Try
        ' Clearing first keeps rows from an earlier call from piling up in DataInDB.
        data_local.DataInDB.Rows.Clear()
        DataX = connect(Constants.TDateLast.SELECT_ALL & RUN_CUST & Constants.TDateLast.WHERE_DO_NOT_ANALYZE)
        Dim Check45Btod As Boolean = False
        ' The MySQL branch and the fallback branch run the same SELECT_BTOD query; only Access
        ' uses SELECT_BTOD_1.
        If Database_Mode = constMySQL Then
            Dim dt As DataSet = connect(Constants.SELECT_BTOD & RUN_CUST & Constants.Data.findcustData)
            ' The query must return at least one row, because Rows(0) is read without a check. Any
            ' value above zero turns on the 45 option for every page.
            If dt.Tables(0).Rows(0).Item(Constants.TableCustM.CONST_45BTOD) > 0 Then
                Check45Btod = True
            End If
        ElseIf Database_Mode = constAccess Then
            Dim dt2 As DataSet = connect(Constants.SELECT_BTOD_1 & RUN_CUST & Constants.Data.findcustData)
            If dt2.Tables(0).Rows(0).Item(Constants.TableCustM.CONST_45BTOD) > 0 Then
                Check45Btod = True
            End If
        Else
            Dim dt3 As DataSet = connect(Constants.SELECT_BTOD & RUN_CUST & Constants.Data.findcustData)
            If dt3.Tables(0).Rows(0).Item(Constants.TableCustM.CONST_45BTOD) > 0 Then
                Check45Btod = True
            End If
        End If

        Tablename = ""
        i = 1

        ' Copies each stored row into DataInDB. The page value is floored before it is turned into
        ' text, so 2.7 is stored as "2".
        For n = 0 To DataX.Tables(0).Rows.Count - 1
            data_local.DataInDB.AddDataInDBRow(DataX.Tables(0).Rows(n)(Constants.TDataBuy.RUN_DATE), _
            DataX.Tables(0).Rows(n)(Constants.TDataBuy.PAGE), _
            DataX.Tables(0).Rows(n)(Constants.TDataBuy.CUSTOMER_NAME), _
            CStr(DataX.Tables(0).Rows(n)(Constants.TDataBuy.NUMBER_BACK2)), _
            CStr(DataX.Tables(0).Rows(n)(Constants.TDataBuy.NUMBER_BACK3)), _
            CStr(DataX.Tables(0).Rows(n)(Constants.TDataBuy.NUMBER_BACK2_BELOW)), _
            CStr(DataX.Tables(0).Rows(n)(Constants.TDataBuy.NUMBER_BACK3_BELOW)), _
            CStr(Math.Floor(CDec(DataX.Tables(0).Rows(n)(Constants.TDataBuy.NUMBER_BNMUN)))), _
            DataX.Tables(0).Rows(n)(Constants.TDataBuy.UNDER), _
            DataX.Tables(0).Rows(n)(Constants.TDataBuy.VBTOD).ToString, "")


            ' Tracks the highest floored page number. For example, values of 2.7, 3 and 1 give
            ' maxloop = 3, so pages 1 to 3 are analysed.
            maxloop = Math.Max(maxloop, Math.Floor(CDec(DataX.Tables(0).Rows(n)(Constants.TDataBuy.NUMBER_BNMUN))))
        Next
        ' A top page of 0 is raised to 1, so that at least one grid row exists whenever there is
        ' data.
        If maxloop = 0 Then
            maxloop = 1
        End If
        ' With no stored rows, nothing is analysed and the grid is simply left empty.
        If DataX.Tables(0).Rows.Count = 0 Then
            Try
                DataGridView1.Rows.Clear()
            Catch y As Exception

            End Try
            ISEDIT = True
        Else


            ' The progress bar counts pages, so its Maximum matches the number of loop passes.
            PanelEx3.Visible = True
            PanelEx3.Text = "กำลังวิเคราะห์"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = maxloop
            ' Adds all page rows at once. Page intLoop1 then lives at row index intLoop1 - 1.
            DataGridView1.Rows.Add((maxloop))

            Dim PF As String = Constants.ณ_ปัจจุบัน
            For intLoop1 As Integer = 1 To maxloop
                ' ดึง_45โต๊ด is reset to False only at the top of AUTOIN, so once it is set it
                ' stays True for every later page.
                If Check45Btod Then
                    ดึง_45โต๊ด = True
                End If
                ProgressBarX1.Value += 1
                ' Fills data_local.DataInReport for this page. An empty result skips the page, and
                ' its grid row stays blank until the renumbering after the loop.
                BeforeReport("", "", intLoop1)

                If data_local.DataInReport.Rows.Count = 0 Then Continue For
                ' winMode and winCid both get the selected customer's ID. The ดึง_ values below
                ' are read after start() returns for this page.
                FrmTOPwin_PAGE_NEW.winMode = FrmSelectCust.CUST_ID
                FrmTOPwin_PAGE_NEW.winCid = FrmSelectCust.CUST_ID
                FrmTOPwin_PAGE_NEW.winPage = intLoop1
                FrmTOPwin_PAGE_NEW.start()
                Dim CompareToOpen As Boolean = False
                ' Radioทั้งหมด shows every page. Radioถูก shows a page only if at least one of the
                ' ten ดึง_ texts is non-empty. The remaining option shows a page only if all ten
                ' are empty.
                If Radioทั้งหมด.Checked Then
                    CompareToOpen = True
                ElseIf Radioถูก.Checked Then
                    Dim a00 As String = ดึง_สองตัวบน
                    Dim a002 As String = ดึง_สามตัวบน
                    Dim a01 As String = ดึง_สองตัวล่าง
                    Dim a02 As String = ดึง_สามตัวล่าง
                    Dim a03 As String = ดึง_สองโต๊ด
                    Dim a04 As String = ดึง_โต๊ด
                    Dim a05 As String = ดึง_วิ่งบน
                    Dim a06 As String = ดึง_วิ่งล่าง
                    Dim a07 As String = ดึง_4โต๊ด
                    Dim a008 As String = ดึง_5โต๊ด
                    If a00 <> "" Or a002 <> "" Or a01 <> "" Or a02 <> "" Or a03 <> "" Or a04 <> "" _
                    Or a05 <> "" Or a06 <> "" Or a07 <> "" Or a008 <> "" Then
                        CompareToOpen = True
                    End If
                Else
                    Dim a00 As String = ดึง_สองตัวบน
                    Dim a002 As String = ดึง_สามตัวบน
                    Dim a01 As String = ดึง_สองตัวล่าง
                    Dim a02 As String = ดึง_สามตัวล่าง
                    Dim a03 As String = ดึง_สองโต๊ด
                    Dim a04 As String = ดึง_โต๊ด
                    Dim a05 As String = ดึง_วิ่งบน
                    Dim a06 As String = ดึง_วิ่งล่าง
                    Dim a07 As String = ดึง_4โต๊ด
                    Dim a008 As String = ดึง_5โต๊ด
                    If a00 = "" And a002 = "" And a01 = "" And a02 = "" And a03 = "" And a04 = "" _
                    And a05 = "" And a06 = "" And a07 = "" And a008 = "" Then
                        CompareToOpen = True
                    End If
                End If
                ' Columns 1 to 11 get the ดึง_เงิน_ amounts and columns 12 to 22 get the matching
                ' ดึง_ values, in the same order. Columns 9 and 20 are always set to "".
                If CompareToOpen Then
                    DataGridView1.Rows(intLoop1 - 1).Cells(0).Value = intLoop1
                    DataGridView1.Rows(intLoop1 - 1).Cells(1).Value = ดึง_เงิน_สองตัวบน
                    DataGridView1.Rows(intLoop1 - 1).Cells(2).Value = ดึง_เงิน_สามตัวบน
                    DataGridView1.Rows(intLoop1 - 1).Cells(3).Value = ดึง_เงิน_สองตัวล่าง
                    DataGridView1.Rows(intLoop1 - 1).Cells(4).Value = ดึง_เงิน_สามตัวล่าง
                    DataGridView1.Rows(intLoop1 - 1).Cells(5).Value = ดึง_เงิน_สองโต๊ด
                    DataGridView1.Rows(intLoop1 - 1).Cells(6).Value = ดึง_เงิน_โต๊ด
                    DataGridView1.Rows(intLoop1 - 1).Cells(7).Value = ดึง_เงิน_วิ่งบน
                    DataGridView1.Rows(intLoop1 - 1).Cells(8).Value = ดึง_เงิน_วิ่งล่าง
                    DataGridView1.Rows(intLoop1 - 1).Cells(9).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(10).Value = ดึง_เงิน_4โต๊ด
                    DataGridView1.Rows(intLoop1 - 1).Cells(11).Value = ดึง_เงิน_5โต๊ด
                    DataGridView1.Rows(intLoop1 - 1).Cells(12).Value = ดึง_สองตัวบน
                    DataGridView1.Rows(intLoop1 - 1).Cells(13).Value = ดึง_สามตัวบน
                    DataGridView1.Rows(intLoop1 - 1).Cells(14).Value = ดึง_สองตัวล่าง
                    DataGridView1.Rows(intLoop1 - 1).Cells(15).Value = ดึง_สามตัวล่าง
                    DataGridView1.Rows(intLoop1 - 1).Cells(16).Value = ดึง_สองโต๊ด
                    DataGridView1.Rows(intLoop1 - 1).Cells(17).Value = ดึง_โต๊ด
                    DataGridView1.Rows(intLoop1 - 1).Cells(18).Value = ดึง_วิ่งบน
                    DataGridView1.Rows(intLoop1 - 1).Cells(19).Value = ดึง_วิ่งล่าง
                    DataGridView1.Rows(intLoop1 - 1).Cells(20).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(21).Value = ดึง_4โต๊ด
                    DataGridView1.Rows(intLoop1 - 1).Cells(22).Value = ดึง_5โต๊ด

                Else
                    ' A page that the filter rejects keeps its row, with only its number, so row
                    ' positions still match page numbers.
                    DataGridView1.Rows(intLoop1 - 1).Cells(0).Value = intLoop1
                    DataGridView1.Rows(intLoop1 - 1).Cells(1).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(2).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(3).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(4).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(5).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(6).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(7).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(8).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(9).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(10).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(11).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(12).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(13).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(14).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(15).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(16).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(17).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(18).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(19).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(20).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(21).Value = ""
                    DataGridView1.Rows(intLoop1 - 1).Cells(22).Value = ""
                End If
                PF = 1
            Next
            ' Totals are worked out once, after all pages are filled. The renumbering then also
            ' numbers the rows that were skipped.
            SUMGRID()
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
            ' ISEDIT is left True, so closing the form or printing saves the analysed sheet.
            ISEDIT = True
            PanelEx3.Visible = False
            PanelEx3.Text = "เสร็จสิ้น"
        End If
    End Sub

    ''' <summary>
    ''' Only a Yes answer clears the grid. The sheet is then marked as edited, so the now empty grid
    ''' is what gets saved.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If MessageBox.Show("ต้องการลบรายการทั้งหมด", "ระบบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ButtonX1.Focus()
            Try
                DataGridView1.Rows.Clear()
            Catch x As Exception
            End Try
            ISEDIT = True
            Try
                For i As Integer = 0 To DataGridView1.Rows.Count - 1
                    DataGridView1.Rows(i).Cells(0).Value = i + 1
                Next
            Catch x As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Follows the same save-then-print steps as ButtonX3, but passes False instead of True as
    ''' Print_INV's third argument.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        จ่ายก่อน.Focus()
        DataGridView1.Focus()
        If ISEDIT = True Then
            SAVE()
        End If
        Dim print As New ArrayList
        print.Add(F5_ID)
        Print_INV(print, True, False, 0)
    End Sub

    ''' <summary>
    ''' Follows the same steps as ButtonX4, but passes False instead of True as Print_INV2's third
    ''' argument.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        จ่ายก่อน.Focus()
        DataGridView1.Focus()
        If ISEDIT = True Then
            SAVE()
        End If
        Dim print As New ArrayList
        print.Add(F5_ID)
        Print_INV2(print, True, False, False, False)
    End Sub

    Private Sub PanelEx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx3.Click

    End Sub

    ''' <summary>
    ''' Removing rows marks the sheet as edited and updates the totals. Rows are renumbered from 1
    ''' only while isscreenShort is empty.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ISEDIT = True
        SUMGRID()
        If isscreenShort = "" Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
        End If
    End Sub


    Private Sub PanelEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx2.Click

    End Sub

    ''' <summary>
    ''' The timer turns itself off on its first tick and does nothing else.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
    End Sub
End Class
