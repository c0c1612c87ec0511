' Loads one stored bill into DataGridView1 when the form opens and can also save a picture of the
' filled panel to a file. The load handler exits at once when LottoModule.F5_ID is 0. Otherwise it
' sets the grid headers and radio buttons, then calls LOAD_CUS and LOAD_DATA. LOAD_DATA reads the
' bill's f5 header row and its F5_num detail rows into the grid and text boxes, then calls
' SUMGRID. A non-empty isscreenShort is shared state for screenshot mode: LOAD_DATA drops blank
' rows, and the load handler then saves the image to that path and closes.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridView
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports System.Threading
Imports Microsoft.Office.Interop
Imports System.Drawing.Text
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Metro
Imports System.Drawing.Printing
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports System.Data.SqlClient
Imports System.ServiceProcess
Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub FrmLottoMainF5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Maximum and Value are both 1, so the bar shows as full.
        ProgressBarX1.Maximum = 1
        ProgressBarX1.Value = 1

        ' With no bill ID the form closes before any data is read.
        If LottoModule.F5_ID = 0 Then
            Me.Close()
        Else
            ' In screenshot mode the grid is disabled; the isscreenShort string is also used as
            ' the file path when the image is saved.
            If isscreenShort <> "" Then
                DataGridView1.Enabled = False
            End If

            ' Columns 9 and 20 are the ones LOAD_DATA fills from b_2up and FCC.
            DataGridView1.Columns(9).HeaderText = other_Name
            DataGridView1.Columns(20).HeaderText = other_Name

            ' Any value other than the two tested strings falls to the last branch and selects
            ' Radioไม่ถูก.
            If LottoModule.ดึงข้อมูล = "ทั้งหมด" Then
                Radioถูก.Checked = False
                Radioไม่ถูก.Checked = False
                Radioทั้งหมด.Checked = True
            ElseIf LottoModule.ดึงข้อมูล = "ถูก" Then
                Radioถูก.Checked = True
                Radioไม่ถูก.Checked = False
                Radioทั้งหมด.Checked = False
            Else
                Radioถูก.Checked = False
                Radioไม่ถูก.Checked = True
                Radioทั้งหมด.Checked = False
            End If
            สร้างปุ่มsearchในdg2()

            PanelEx3.Visible = False

            LOAD_CUS()

            ' LOAD_DATA must run before the steps below, because they select the first grid row
            ' and pad and size from the row count.
            LOAD_DATA()


            PanelEx1.Text = "แสดง ไม่แสดง (โต๊ดที่เป็น 00000) รหัสบิล " & Format(LottoModule.F5_ID, "#,##0") & " ชื่อร้าน" & LottoModule.F5_NAME & "   "
            Try
                ' When the grid has no rows, Rows(0) throws, and the empty Catch leaves no current
                ' cell.
                DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(1)
            Catch ex As Exception

            End Try
            If isscreenShort <> "" Then
                ' The grid is padded to ten rows. For example, with 3 rows the loop runs k = 4 to
                ' 10 and adds 7 empty rows.
                If DataGridView1.RowCount + 1 < 10 Then
                    For k = DataGridView1.RowCount + 1 To 10
                        DataGridView1.Rows.Add()
                    Next
                End If
                ' The width is fixed and the height grows 22 per row. With 10 rows it is 11 * 22 +
                ' 233 = 475.
                Panel1.Size = New Size(1747, (DataGridView1.RowCount + 1) * 22 + 233)
                Dim screenCap As Bitmap = TakeScreenShot(Panel1, 0)
                ' The image is written as PNG to the path in isscreenShort, and the bitmap is
                ' disposed before the form closes.
                screenCap.Save(isscreenShort, System.Drawing.Imaging.ImageFormat.Png)
                screenCap.Dispose()
                Me.Close()
            End If
        End If
        ' Timer2 is enabled in every branch, including the ones that called Me.Close.
        Timer2.Enabled = True
    End Sub

    Sub LOAD_DATA()
        Dim ds As DataSet = connect("select * from setting")
        Dim weekend As Boolean = False
        Try
            ' weekend stays False if the setting table is empty or the value cannot be read,
            ' because the exception is swallowed.
            weekend = ds.Tables(0).Rows(0)("weekend")
        Catch ex As Exception

        End Try
        ' m counts skipped detail rows, so that the grid index i - m stays gap-free.
        Dim m As Integer = 0

        ' The bill is looked up by branch and ID. When no row matches, only the renumbering at the
        ' end runs.
        Dim ds_f5 As DataSet = connect("select * from f5 where BID=" & LottoModule.Branch_ID & " and ID=" & LottoModule.F5_ID)
        If ds_f5.Tables(0).Rows.Count <> 0 Then
            Dim ds2 As DataSet = connect("select * from F5_num where f5ID=" & ds_f5.Tables(0).Rows(0)("ID") & " order by ID")
            ' EditID holds the loaded bill's ID.
            EditID = ds_f5.Tables(0).Rows(0)("ID")
            For i As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                Dim xxxonpage As Boolean = True
                ' Blank rows are dropped only in screenshot mode and only when the weekend setting
                ' is False.
                If isscreenShort <> "" And Not weekend Then

                    ' A row counts as blank when all 22 columns shown in cells 1 to 22 give empty
                    ' strings; DBNull also gives "" here.
                    If (ds2.Tables(0).Rows(i)("s_2up").ToString = "" And
                    ds2.Tables(0).Rows(i)("c_2up").ToString = "" And
                    ds2.Tables(0).Rows(i)("S_3TD").ToString = "" And
                  ds2.Tables(0).Rows(i)("C_3TD").ToString = "" And
                    ds2.Tables(0).Rows(i)("S_2D").ToString = "" And
                    ds2.Tables(0).Rows(i)("S_RUNB").ToString = "" And
                    ds2.Tables(0).Rows(i)("C_2D").ToString = "" And
                    ds2.Tables(0).Rows(i)("C_RUNB").ToString = "" And
                    ds2.Tables(0).Rows(i)("b_2up").ToString = "" And
                       ds2.Tables(0).Rows(i)("R_2D").ToString = "" And
                    ds2.Tables(0).Rows(i)("R_3up").ToString = "" And
                      ds2.Tables(0).Rows(i)("R_2up1").ToString = "" And
                       ds2.Tables(0).Rows(i)("LA_Top2").ToString = "" And
                    ds2.Tables(0).Rows(i)("LA_2D1").ToString = "" And
                     ds2.Tables(0).Rows(i)("LA_2down").ToString = "" And
                    ds2.Tables(0).Rows(i)("LA_WinClose").ToString = "" And
                   ds2.Tables(0).Rows(i)("TL").ToString = "" And
                    ds2.Tables(0).Rows(i)("BC").ToString = "" And
                    ds2.Tables(0).Rows(i)("FC").ToString = "" And
                    ds2.Tables(0).Rows(i)("FCC").ToString = "" And
                    ds2.Tables(0).Rows(i)("FX").ToString = "" And
                    ds2.Tables(0).Rows(i)("LC").ToString = "") Then
                        xxxonpage = False
                        ' For example, if source row 1 is blank, source row 2 goes into grid row 1
                        ' and its cell 0 is 3. Cell 0 keeps the source position.
                        m = m + 1
                    End If
                End If
                If xxxonpage Then
                    DataGridView1.Rows.Add()
                    ' Grid row i - m is only the row just added if the grid was empty when
                    ' LOAD_DATA began.
                    DataGridView1.Rows(i - m).Cells(0).Value = i + 1
                    DataGridView1.Rows(i - m).Cells(1).Value = ds2.Tables(0).Rows(i)("s_2up").ToString
                    DataGridView1.Rows(i - m).Cells(2).Value = ds2.Tables(0).Rows(i)("c_2up").ToString
                    DataGridView1.Rows(i - m).Cells(3).Value = ds2.Tables(0).Rows(i)("S_3TD").ToString
                    DataGridView1.Rows(i - m).Cells(4).Value = ds2.Tables(0).Rows(i)("C_3TD").ToString
                    DataGridView1.Rows(i - m).Cells(5).Value = ds2.Tables(0).Rows(i)("S_2D").ToString
                    DataGridView1.Rows(i - m).Cells(6).Value = ds2.Tables(0).Rows(i)("S_RUNB").ToString
                    DataGridView1.Rows(i - m).Cells(7).Value = ds2.Tables(0).Rows(i)("C_2D").ToString
                    DataGridView1.Rows(i - m).Cells(8).Value = ds2.Tables(0).Rows(i)("C_RUNB").ToString
                    DataGridView1.Rows(i - m).Cells(9).Value = ds2.Tables(0).Rows(i)("b_2up").ToString
                    DataGridView1.Rows(i - m).Cells(10).Value = ds2.Tables(0).Rows(i)("R_2D").ToString
                    DataGridView1.Rows(i - m).Cells(11).Value = ds2.Tables(0).Rows(i)("R_3up").ToString
                    DataGridView1.Rows(i - m).Cells(12).Value = ds2.Tables(0).Rows(i)("R_2up1").ToString
                    DataGridView1.Rows(i - m).Cells(13).Value = ds2.Tables(0).Rows(i)("LA_Top2").ToString
                    DataGridView1.Rows(i - m).Cells(14).Value = ds2.Tables(0).Rows(i)("LA_2D1").ToString
                    DataGridView1.Rows(i - m).Cells(15).Value = ds2.Tables(0).Rows(i)("LA_2down").ToString
                    DataGridView1.Rows(i - m).Cells(16).Value = ds2.Tables(0).Rows(i)("LA_WinClose").ToString
                    DataGridView1.Rows(i - m).Cells(17).Value = ds2.Tables(0).Rows(i)("TL").ToString
                    DataGridView1.Rows(i - m).Cells(18).Value = ds2.Tables(0).Rows(i)("BC").ToString
                    DataGridView1.Rows(i - m).Cells(19).Value = ds2.Tables(0).Rows(i)("FC").ToString
                    DataGridView1.Rows(i - m).Cells(20).Value = ds2.Tables(0).Rows(i)("FCC").ToString
                    DataGridView1.Rows(i - m).Cells(21).Value = ds2.Tables(0).Rows(i)("FX").ToString
                    DataGridView1.Rows(i - m).Cells(22).Value = ds2.Tables(0).Rows(i)("LC").ToString
                End If

            Next

            จ่ายก่อน.Text = ds_f5.Tables(0).Rows(0)("จ่ายก่อน")
            จ่ายพิเศษ.Text = ds_f5.Tables(0).Rows(0)("พิเศษ")
            ยอดตก.Text = ds_f5.Tables(0).Rows(0)("ยอดตก")
            ค้างเก่า.Text = ds_f5.Tables(0).Rows(0)("ค้างเก่า")
            ชำระ.Text = ds_f5.Tables(0).Rows(0)("ชำระ")
            ผู้รับเงิน.Text = ds_f5.Tables(0).Rows(0)("Nameman")
            สูญเสีย.Text = ds_f5.Tables(0).Rows(0)("ยอดสูญเสีย")
            เก็บจ่ายedit = Cdec0(ds_f5.Tables(0).Rows(0)("เก็บจ่าย"))
            ' SUMGRID runs after the grid and text boxes are filled, so the check below reads
            ' เก็บจ่ายบาท.Text as it is after summing.
            SUMGRID()
            ' ISEDIT is set when the stored เก็บจ่าย differs from the current เก็บจ่ายบาท value,
            ' both read through Cdec0.
            If เก็บจ่ายedit <> Cdec0(เก็บจ่ายบาท.Text) Then ISEDIT = True
        End If
        ' Outside screenshot mode, cell 0 is renumbered 1 to n over every grid row, which replaces
        ' the source positions set above.
        If isscreenShort = "" Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
        End If

    End Sub

End Class
