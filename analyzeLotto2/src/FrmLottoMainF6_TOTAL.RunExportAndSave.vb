' Computes and displays an export summary for a lottery form, and saves the rows of a grid as
' records. RUN_EXPORT reads percentage rates from the first row of the reward table and totals the
' price column of eight order tables. It then asks FrmTOPwinSend for a win amount and derives a
' remaining balance and a status, all held as text in the T_ textboxes. SAVE writes each row of
' DataGridView2 into finial_win. Both methods call SumALL, and both rely on LottoModule's connect
' helper to run SQL.
Imports analyze_Lotto2.LottoModule
Imports System
Imports System.Data
Imports System.Windows.Forms


Imports DevComponents.DotNetBar

Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports DevComponents.DotNetBar.SuperGrid


Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The four amount boxes are reset to "0" rather than cleared, because every later step parses
    ''' them with CDec before adding to them.
    ''' </summary>
    Public Sub RUN_EXPORT()
        T_ส่งออก.Text = 0
        T_ส่งออกถูก.Text = 0
        T_ส่งออกหักPER.Text = 0
        T_ส่งออกคงเหลือ.Text = 0
        T_สถานะ.Text = ""

        Dim dataSet As DataSet
        Dim per_3_ตัวบน As Object
        Dim per_2_ตัวบน As Object
        Dim per_2_ตัวล่าง As Object
        Dim per_3_โต๊ด As Object
        Dim per_2_โต๊ด As Object
        Dim per_3_ตัวล่าง As Object
        Dim per_วิ่ง_ตัวบน As Object
        Dim per_วิ่ง_ตัวล่าง As Object


        Dim dataSet_per As DataSet

        ' Only the first row of reward is read, so the table must hold at least one row or Rows(0)
        ' fails.
        dataSet_per = connect("SELECT * FROM reward")
        per_3_ตัวบน = dataSet_per.Tables(0).Rows(0)("per_3_ตัวบน")
        per_2_ตัวบน = dataSet_per.Tables(0).Rows(0)("per_2_ตัวบน")
        per_2_ตัวล่าง = dataSet_per.Tables(0).Rows(0)("per_2_ตัวล่าง")
        per_3_โต๊ด = dataSet_per.Tables(0).Rows(0)("per_3_โต๊ด")
        per_2_โต๊ด = dataSet_per.Tables(0).Rows(0)("per_2_โต๊ด")
        per_3_ตัวล่าง = dataSet_per.Tables(0).Rows(0)("per_3_ตัวล่าง")
        per_วิ่ง_ตัวบน = dataSet_per.Tables(0).Rows(0)("per_วิ่ง_ตัวบน")
        per_วิ่ง_ตัวล่าง = dataSet_per.Tables(0).Rows(0)("per_วิ่ง_ตัวล่าง")


        dataSet = connect("SELECT * FROM win_order")

        Dim SUM As Decimal = 0
        ' An empty table leaves SUM at 0, so that table adds nothing to either total.
        For i = 0 To dataSet.Tables(0).Rows.Count - 1
            SUM += Cdec2(dataSet.Tables(0).Rows(i)("price"), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + SUM
        ' Each table adds its raw sum to T_ส่งออก and the sum less a percentage to T_ส่งออกหักPER;
        ' for example, a sum of 1000 at a rate of 15 adds 1000 - 150 = 850.
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + SUM - (SUM * per_3_ตัวบน) / 100

        dataSet = connect("SELECT * FROM win_order_tode_3")
        SUM = 0
        For i = 0 To dataSet.Tables(0).Rows.Count - 1
            SUM += Cdec2(dataSet.Tables(0).Rows(i)("price"), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + SUM
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + SUM - (SUM * per_2_ตัวบน) / 100


        dataSet = connect("SELECT * FROM win_order_2_topl")
        SUM = 0
        For i = 0 To dataSet.Tables(0).Rows.Count - 1
            SUM += Cdec2(dataSet.Tables(0).Rows(i)("price"), False)
        Next

        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + SUM
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + SUM - (SUM * per_2_ตัวล่าง) / 100


        dataSet = connect("SELECT * FROM win_order_2_tode")
        SUM = 0
        For i = 0 To dataSet.Tables(0).Rows.Count - 1
            SUM += Cdec2(dataSet.Tables(0).Rows(i)("price"), False)
        Next

        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + SUM
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + SUM - (SUM * per_3_โต๊ด) / 100


        dataSet = connect("SELECT * FROM win_order_tode_2")
        SUM = 0
        For i = 0 To dataSet.Tables(0).Rows.Count - 1
            SUM += Cdec2(dataSet.Tables(0).Rows(i)("price"), False)
        Next

        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + SUM
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + SUM - (SUM * per_2_โต๊ด) / 100


        dataSet = connect("SELECT * FROM win_order_3top_tode")
        SUM = 0
        For i = 0 To dataSet.Tables(0).Rows.Count - 1
            SUM += Cdec2(dataSet.Tables(0).Rows(i)("price"), False)
        Next

        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + SUM
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + SUM - (SUM * per_3_ตัวล่าง) / 100

        dataSet = connect("SELECT * FROM win_order_run_top")
        SUM = 0
        For i = 0 To dataSet.Tables(0).Rows.Count - 1
            SUM += Cdec2(dataSet.Tables(0).Rows(i)("price"), False)
        Next

        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + SUM
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + SUM - (SUM * per_วิ่ง_ตัวบน) / 100

        dataSet = connect("SELECT * FROM win_order_run_bottom")
        SUM = 0
        For i = 0 To dataSet.Tables(0).Rows.Count - 1
            SUM += Cdec2(dataSet.Tables(0).Rows(i)("price"), False)
        Next

        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + SUM
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + SUM - (SUM * per_วิ่ง_ตัวล่าง) / 100

        ' The form is raised above other windows while FrmTOPwinSend is open modally. Its
        ' Return_Win_Price is read before Dispose because it cannot be read after.
        Me.TopMost = True
        Dim win_Form As New FrmTOPwinSend
        win_Form.AutoClose = True
        win_Form.ShowDialog()
        T_ส่งออกถูก.Text = win_Form.Return_Win_Price
        win_Form.Dispose()


        Me.TopMost = False

        T_สถานะ.Text = ""

        ' A net of 850 against a win of 1200 gives -350, so the status becomes "ถูก" and 350 is
        ' shown. A net at or above the win gives "ไม่ออก" with the difference shown.
        T_ส่งออกคงเหลือ.Text = CDec(T_ส่งออกหักPER.Text) - CDec(T_ส่งออกถูก.Text)

        If CDec(T_ส่งออกคงเหลือ.Text) < 0 Then
            ' ถูก
            T_สถานะ.Text = "ถูก"
            T_ส่งออกคงเหลือ.Text = Math.Abs(CDec(T_ส่งออกคงเหลือ.Text))
        Else
            T_สถานะ.Text = "ไม่ออก"
            T_ส่งออกคงเหลือ.Text = Math.Abs(CDec(T_ส่งออกคงเหลือ.Text))
        End If


        ' Formatting with thousands separators and two decimals happens only after all arithmetic
        ' on these boxes is done.
        T_ส่งออก.Text = Format(CDec(T_ส่งออก.Text), "#,##0.00")
        T_ส่งออกถูก.Text = Format(CDec(T_ส่งออกถูก.Text), "#,##0.00")
        T_ส่งออกหักPER.Text = Format(CDec(T_ส่งออกหักPER.Text), "#,##0.00")
        T_ส่งออกคงเหลือ.Text = Format(CDec(T_ส่งออกคงเหลือ.Text), "#,##0.00")

        SumALL()

    End Sub

    ''' <summary>
    ''' PanelEx3 is shown and DoEvents is called so the panel paints before the blocking insert loop
    ''' starts. The wait cursor and panel are reset only after the loop ends.
    ''' </summary>
    Public Sub SAVE()
        PanelEx3.Visible = True
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.DataGridView1.Focus()


        SumALL()
        Dim SQL As String

        Dim dataSource As String = "SELECT * FROM win_order WHERE branch_id = " & Branch_ID
        Dim dataSet As DataSet = connect(dataSource)
        Dim i As Integer

        For i = 0 To Me.DataGridView2.Rows.Count - 1
            SQL = ""
            SQL = "INSERT INTO finial_win"
            SQL &= "(id, "
            SQL &= "branch_id, "
            SQL &= "num_1ตัว, "
            SQL &= "num_1ตัว_ID, "
            SQL &= "num_2ตัว_บน, "
            SQL &= "num_2ตัว_บน_ID, "
            SQL &= "num_2ตัว_ล่าง, "
            SQL &= "num_2ตัว_ล่าง_ID, "
            SQL &= "num_3ตัว_บน, "
            SQL &= "num_3ตัว_บน_ID, "
            SQL &= "num_3ตัว_ล่าง, "
            SQL &= "num_3ตัว_ล่าง_ID"
            SQL &= ")"
            SQL &= " VALUES "
            SQL &= "("
            ' The id and Branch_ID are joined into the SQL text. Each row calls get_id again for
            ' its own id.
            SQL &= get_id("finial_win", "id")
            SQL &= ", " & Branch_ID

            ' The ten placeholders match the ten num_ columns in the order listed. @p0 to @p7 come
            ' from cells 0 to 7 of the row, and @p8 and @p9 come from TextBoxX7 and TextBoxX8.
            SQL &= ", @p0"
            SQL &= ", @p1"
            SQL &= ", @p2"
            SQL &= ", @p3"
            SQL &= ", @p4"
            SQL &= ", @p5"
            SQL &= ", @p6"
            SQL &= ", @p7"


            SQL &= ", @p8"
            SQL &= ", @p9"
            SQL &= ")"

            ' Appending "" turns a Nothing cell into an empty string, so a blank cell is saved as
            ' empty text rather than failing the conversion. TextBoxX7 and TextBoxX8 supply the
            ' same two values for every row.
            LottoModule.connect(SQL, CStr(Me.DataGridView2.Rows.Item(i).Cells(0).Value) & "", CStr(Me.DataGridView2.Rows.Item(i).Cells(1).Value) & "", CStr(Me.DataGridView2.Rows.Item(i).Cells(2).Value) & "", CStr(Me.DataGridView2.Rows.Item(i).Cells(3).Value) & "", _
                                CStr(Me.DataGridView2.Rows.Item(i).Cells(4).Value) & "", CStr(Me.DataGridView2.Rows.Item(i).Cells(5).Value) & "", CStr(Me.DataGridView2.Rows.Item(i).Cells(6).Value) & "", CStr(Me.DataGridView2.Rows.Item(i).Cells(7).Value) & "", _
                                Me.TextBoxX7.Text, Me.TextBoxX8.Text)
        Next

        Me.Cursor = Cursors.Default
        PanelEx3.Visible = False
    End Sub
End Class
