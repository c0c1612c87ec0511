' Menu and button handlers that run BeforeReport and open report dialogs, build a per-customer
' slip for Crystal Reports, and manage rows of the thcode table. For slip printing, the code reads
' the selected code in รหัสบุคคล and fills data_local.ReportSlip1 from data_local.DataInDB in
' BEFORE_REPORT_SLIP. It then binds data_local to an A4 or 80mm report and shows it in FrmPrint.
' After FrmTOPกระจาย closes with entries in Return3ตรง, ButtonItem35_Click reloads the screen and
' rebuilds the delete submenu under ButtonItem40 from thcode. IS_กระจาย carries the chosen
' thcodeno to Timerกระจาย_Tick, which selects the matching ListView2 row and then empties
' IS_กระจาย.
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Setting Expanded shows the button's sub-items as soon as the button itself is clicked.
        ButtonX2.Expanded = True
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        ' BeforeReport runs before the dialog is created, so the dialog opens over whatever it
        ' prepared; the label passed is one of the numtypeho values that BEFORE_REPORT_SLIP also
        ' matches.
        BeforeReport("2ตัวบน", "")
        Dim F As New CUST_Frm2UP
        F.MODE = "พิมพ์"
        F.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        BeforeReport("2ตัวล่าง", "")
        Dim F As New CUST_Frm2Down
        F.MODE = "พิมพ์"
        F.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        BeforeReport("2โต๊ด", "")
        Dim F As New CUST_Frm2Tod
        F.MODE = "พิมพ์"
        F.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        BeforeReport("3ตัวบน", "")
        Dim F As New CUST_Frm3UP
        F.MODE = "พิมพ์"
        F.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        BeforeReport("3ตัวล่าง", "")
        Dim F As New CUST_Frm3Down
        F.MODE = "พิมพ์"
        F.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        ' Only this handler empties Return3ตรง in this code. ButtonItem35_Click treats a non-empty
        ' Return3ตรง as its signal to reload.
        Return3ตรง.Clear()
        BeforeReport("3โต๊ด", "")
        Dim F As New CUST_Frm3Tod
        F.MODE = "พิมพ์"
        F.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        ' The run forms reuse the 2ตัวบน and 3ตัวล่าง labels rather than passing a label of their
        ' own.
        BeforeReport("2ตัวบน", "")
        Dim F As New CUST_FrmRunUP
        F.MODE = "พิมพ์"
        F.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        BeforeReport("3ตัวล่าง", "")
        Dim F As New CUST_FrmRunDown
        F.MODE = "พิมพ์"
        F.ShowDialog()
    End Sub

    Private Sub สรปกำไรขาดทนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles สรปกำไรขาดทนToolStripMenuItem.Click
        BeforeReport("", "")
        Dim F As New FrmTOPwin_KEEP_OLD
        F.ShowDialog()
    End Sub

    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        ' With no customer code selected, nothing is built; otherwise the slip would filter
        ' DataInDB on an empty cust_id.
        If รหัสบุคคล = "" Then
            MessageBox.Show("คุณเลือกแผ่นใบพิมพ์ไม่ถูกต้อง หรือ การพิมพ์เงื่อนไขไม่ถูกต้อง")
            Exit Sub
        End If
        BEFORE_REPORT_SLIP()
        ' Close comes first because ShowDialog raises an error on a form that is already visible.
        ' This handler differs from ButtonItem10_Click only in the report class.
        FrmPrint.Close()
        Dim RP2 As New ReportSLIP_A4
        RP2.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = RP2
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        ' Same guard and flow as ButtonItem9_Click, but bound to the 80mm slip layout.
        If รหัสบุคคล = "" Then
            MessageBox.Show("คุณเลือกแผ่นใบพิมพ์ไม่ถูกต้อง หรือ การพิมพ์เงื่อนไขไม่ถูกต้อง")
            Exit Sub
        End If
        BEFORE_REPORT_SLIP()
        FrmPrint.Close()
        Dim RP2 As New ReportSLIP_80mm
        RP2.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = RP2
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rebuilds ReportSlip1 for รหัสบุคคล in four passes over DataInDB, one per numtypeho value.
    ''' Rows are grouped 2ตัวบน, 3ตัวล่าง, 2โต๊ด, วิ่งบน3, and rows of any other type are left out.
    ''' Every row carries the same grand total from LTOTAL_c and the same customer caption.
    ''' </summary>
    Sub BEFORE_REPORT_SLIP()

        'บัญชีแม่น้ำ รายใบ
        data_local.ReportSlip1.Rows.Clear()
        ' Stays empty if no ListView1 row has the code, so the slip then prints without a customer
        ' caption.
        Dim CUSTNAME As String = ""

        ' The loop does not stop at a match, so with duplicate codes the last matching row
        ' supplies the name.
        For A As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(A).SubItems(0).Text = รหัสบุคคล Then
                CUSTNAME = "รหัส : " & รหัสบุคคล & "  " & ListView1.Items(A).SubItems(1).Text
            End If
        Next

        For I As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(I)("cust_id").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I)("numtypeho").ToString = "2ตัวบน" Then
                ' The count is floored, grouped with thousands separators and given a suffix; for
                ' example "1234.75" becomes 1234, then " 1,234x". CDec and CDbl throw if count or
                ' LTOTAL_c.Text is not numeric.
                data_local.ReportSlip1.AddReportSlip1Row(" " & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I)("count").ToString)), "#,##0") & "x", _
                              data_local.DataInDB.Rows(I)("num_c").ToString, _
                              data_local.DataInDB.Rows(I)("num2_c").ToString, _
                              data_local.DataInDB.Rows(I)("num9").ToString, _
                              data_local.DataInDB.Rows(I)("n0").ToString, _
                              CDbl(LTOTAL_c.Text), _
                              CUSTNAME)
            End If
        Next

        For I As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(I)("cust_id").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I)("numtypeho").ToString = "3ตัวล่าง" Then
                ' Same row layout as the first pass; only the suffix differs, so 1234 gives "
                ' 1,234xล่าง".
                data_local.ReportSlip1.AddReportSlip1Row(" " & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I)("count").ToString)), "#,##0") & "xล่าง", _
                              data_local.DataInDB.Rows(I)("num_c").ToString, _
                              data_local.DataInDB.Rows(I)("num2_c").ToString, _
                              data_local.DataInDB.Rows(I)("num9").ToString, _
                              data_local.DataInDB.Rows(I)("n0").ToString, _
                              CDbl(LTOTAL_c.Text), _
                              CUSTNAME)
            End If
        Next

        For I As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(I)("cust_id").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I)("numtypeho").ToString = "2โต๊ด" Then
                ' The suffix is "xโต๊ด" for this type.
                data_local.ReportSlip1.AddReportSlip1Row(" " & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I)("count").ToString)), "#,##0") & "xโต๊ด", _
                              data_local.DataInDB.Rows(I)("num_c").ToString, _
                              data_local.DataInDB.Rows(I)("num2_c").ToString, _
                              data_local.DataInDB.Rows(I)("num9").ToString, _
                              data_local.DataInDB.Rows(I)("n0").ToString, _
                              CDbl(LTOTAL_c.Text), _
                              CUSTNAME)
            End If
        Next

        For I As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(I)("cust_id").ToString = รหัสบุคคล And data_local.DataInDB.Rows(I)("numtypeho").ToString = "วิ่งบน3" Then
                ' Rows of type วิ่งบน3 get the suffix "xวิ่ง".
                data_local.ReportSlip1.AddReportSlip1Row(" " & Format(Math.Floor(CDec(data_local.DataInDB.Rows(I)("count").ToString)), "#,##0") & "xวิ่ง", _
                              data_local.DataInDB.Rows(I)("num_c").ToString, _
                              data_local.DataInDB.Rows(I)("num2_c").ToString, _
                              data_local.DataInDB.Rows(I)("num9").ToString, _
                              data_local.DataInDB.Rows(I)("n0").ToString, _
                              CDbl(LTOTAL_c.Text), _
                              CUSTNAME)
            End If
        Next

    End Sub

    Private Sub ch(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Same popup-on-click behaviour as ButtonX2.
        ButtonX3.Expanded = True
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        FrmSettings2.ShowDialog()
    End Sub

    Private Sub LTOTAL_p_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTOTAL_p.TextChanged
        ' The label mirrors LTOTAL_p on every text change, so the two never differ.
        Label_PRICE.Text = LTOTAL_p.Text
    End Sub

    Private Sub LTOTAL_c_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTOTAL_c.TextChanged
        ' Keeps Label_PRICE_ALL equal to LTOTAL_c, the same value BEFORE_REPORT_SLIP writes into
        ' each slip row.
        Label_PRICE_ALL.Text = LTOTAL_c.Text
    End Sub

    Private Sub ButtonItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem35.Click
        BeforeReport("", "")
        Dim F As New FrmTOPกระจาย
        F.ShowDialog()

        ' Return3ตรง is not cleared before the dialog, so any entries already in it also take this
        ' branch.
        If Return3ตรง.Count <> 0 Then
            keychange = True
            ' IS_กระจาย is read from the closed form and later consumed by Timerกระจาย_Tick.
            IS_กระจาย = F.IS_กระจาย
            loadcust()
            TextBoxX1.Text = "0000"
            TextBoxX1.Focus()
            ' Focus goes to TextBoxX1 just before, so the Down-arrow key is delivered there;
            ' SendWait blocks until it is processed.
            SendKeys.SendWait("{DOWN}")
            PanelEx3.Visible = False
            Me.Cursor = Cursors.Default
            PanelEx3.Visible = False
            Clear3TOD()
            SUM()
            LOADแผ่น()
            TimerAuto.Enabled = True
            ' Rebuilds the delete submenu last, after the thcode rows have been reloaded.
            loadแผ่นกระจาย()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ButtonItem40's submenu with one delete button per thcodeno in thcode, keeping the
    ''' first sub-item in place.
    ''' </summary>
    Public Sub loadแผ่นกระจาย()
        ' The upper bound is fixed when the loop starts, and index 1 is removed each time; with 4
        ' sub-items, three removals leave only item 0.
        For I As Integer = 1 To ButtonItem40.SubItems.Count - 1
            ButtonItem40.SubItems.RemoveAt(1)
        Next
        Dim DS As DataSet = connect("select thcodeno from thcode")
        For I As Integer = 0 To DS.Tables(0).Rows.Count - 1
            Dim BT As New DevComponents.DotNetBar.ButtonItem
            BT.GlobalItem = False
            ' The button's Name holds the thcodeno, which Buttonลบกระจาย reads back from sender to
            ' know which row to delete.
            BT.Name = DS.Tables(0).Rows(I)("thcodeno")
            BT.Text = "ลบ :" & DS.Tables(0).Rows(I)("thcodeno")
            AddHandler BT.Click, AddressOf Buttonลบกระจาย
            ButtonItem40.SubItems.Add(BT)
        Next
    End Sub
    Private Sub Buttonลบกระจาย(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The default button is No, so pressing Enter does not delete.
        If MessageBox.Show("ยืนยันการลบแผ่นที่ : " & sender.Name & " ?", "ยืนยันการลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' Single quotes in the name are doubled before it is placed into the SQL literal.
            connect("delete from thcode where thcodeno = '" & CStr(sender.Name).Replace("'", "''") & "'")
            ไม่ให้แปลงเลข = True
            MessageBox.Show("ลบ เลขกระจาย แล้ว")
            loadcust()
            Loaddata()
            ListView2.Items.Clear()
            ' This keeps the first and last grid rows and then adds five blank ones; 10 rows
            ' become 2, then 7. DG must hold at least two rows here.
            DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
            DG.AddItem("")
            DG.AddItem("")
            DG.AddItem("")
            DG.AddItem("")
            DG.AddItem("")
        End If
    End Sub

    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        ButtonX12.Expanded = True
    End Sub

    Private Sub Timerกระจาย_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerกระจาย.Tick
        ' The timer switches itself off first, so each enable produces exactly one pass.
        Timerกระจาย.Enabled = False
        Dim K As Integer = -1
        ' Every row is repainted MistyRose; the last row whose first column equals IS_กระจาย
        ' becomes K.
        For I As Integer = 0 To ListView2.Items.Count - 1
            ListView2.Items(I).BackColor = Color.MistyRose
            If ListView2.Items(I).SubItems(0).Text = IS_กระจาย Then
                K = I
            End If
        Next
        If K <> -1 Then
            ListView2.Items(K).BackColor = Color.Cyan
            รหัสบุคคล = "0000"
            ' A match resets the current customer to code "0000" before the matched row is loaded.
            typecsutid = "0000"
            typecsutname = "ลูกค้าทั่วไป"
            TextBoxX1.Text = "0000"

            Label_NAME.Text = "รหัส : " & รหัสบุคคล & " ลูกค้าทั่วไป"
            TextBoxX2.Text = ListView2.Items(K).SubItems(0).Text
            แผ่นที่ = ListView2.Items(K).SubItems(0).Text
            ' The row's second column becomes SEARCH_COM and, like แผ่นที่, is assigned before
            ' LOADแผ่น is called.
            SEARCH_COM = ListView2.Items(K).SubItems(1).Text
            LOADแผ่น()
            Label_PAGE.Text = แผ่นที่
            Label_COM_NAME.Text = SEARCH_COM

            PanelEx2.Visible = True
        End If
        ' IS_กระจาย is emptied whether or not a row matched, so a later tick selects nothing until
        ' it is set again.
        IS_กระจาย = ""
    End Sub
End Class
