' Drives the form's one-shot load and its export summary. When Timer1 fires, it shows a loading
' panel, calls Run and then the eight list loaders, and finishes with RUN_EXPORT, SUM_BUY and
' SumALL. RUN_EXPORT reads percentage settings from the first row of winnerTable and totals bill
' prices for eight billId digit groups. It gets a winning amount from a modal FrmTOPwinSend dialog
' and shows the net result and a coloured status. The export text boxes double as running
' accumulators between these steps, and focus handlers push keyboard focus from the lists and text
' boxes onto Lno.
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf yields the field's own name, so these three hold the literal strings "BillTable",
    ''' "HaveID" and "winnerTable", which are spliced into the SQL below as table and column names.
    ''' </summary>
    Private ReadOnly BillTable As String = NameOf(BillTable)
    Private ReadOnly HaveID As String = NameOf(HaveID)
    Private ReadOnly winnerTable As String = NameOf(winnerTable)

    Public Sub ResetColor()
        Dim i As Integer
        ' Only the first two subitems of each row are recoloured, so every item in these eight
        ' lists must have at least two subitems or SubItems(1) throws; an empty list skips its
        ' loop.
        For i = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub

    Private Sub L2up_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged

    End Sub

    Private Sub op(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, _
                                                                                LrunUp.GotFocus, _
                                                                                L3tod.GotFocus, _
                                                                                L2tod.GotFocus, _
                                                                                L3down.GotFocus, _
                                                                                L2down.GotFocus, _
                                                                                L3up.GotFocus, _
                                                                                LrunDown.GotFocus

        ' Any of the eight result lists that gains focus hands it straight to Lno, so these lists
        ' never keep keyboard focus.
        Lno.Focus()

    End Sub

    Private Sub EN2(ByVal sender As Object, ByVal e As System.EventArgs) Handles T2Up.GotFocus, _
                                                                    T2Down.GotFocus, _
                                                                    T3Up.GotFocus, _
                                                                    T3Down.GotFocus, _
                                                                    T2tod.GotFocus, _
                                                                    T3tod.GotFocus, _
                                                                    TrunDown.GotFocus, _
                                                                    TrunUp.GotFocus

        ' The eight entry boxes behave the same way: focus is moved to Lno as soon as they receive
        ' it.
        Lno.Focus()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Disabling first makes the tick run once per enable, so a long load cannot re-enter
        ' itself on the next interval.
        Timer1.Enabled = False

        If winMode <> "" Then Label1.Text = "ผลรางวัล " & winMode
        PanelEx1.Visible = True
        PanelEx1.Text = "โหลดข้อมูล..."
        ' BginEditALL is called before the Try, so if it throws, EndEditALL and the panel hiding
        ' in Finally do not run; any exception after this point still reaches Finally.
        BginEditALL()
        Try
        ' Pumps pending messages so the just-shown loading panel paints before the blocking work
        ' starts.
        Application.DoEvents()
        Run()       'ประมวลผลก่อน

        LOAD2UP() 'ท๊อป 2 ตัวบน

        Load2Down() 'ท๊อป 2 ตัวล่าง

        Load3UP() 'ท๊อป 3 ตัวบน

        Load3Down() 'ท๊อป 3 ตัวล่าง

        Load2Tod() 'โต๊ด 2 ตัว

        Load3Tod() 'โต๊ด 3 ตัว

        LoadRunUp() 'วิ่งบน

        LoadRunDown() 'วิ่งล่าง

        RUN_EXPORT() 'ยอดเงินที่ส่งออก

        SUM_BUY() ' รวมยอดแทง

        SumALL()
        Finally
        ' Runs whether or not a loader threw, so the edit state is closed and the loading panel is
        ' hidden on every path through the Try.
        EndEditALL()
        PanelEx1.Visible = False
        End Try

    End Sub
    Public Sub RUN_EXPORT()
        ' Seeds the accumulator boxes with 0 so the first CDec reads below parse a number.
        T_ส่งออก.Text = 0
        T_ส่งออกถูก.Text = 0
        T_ส่งออกหักPER.Text = 0
        T_ส่งออกคงเหลือ.Text = 0
        T_สถานะ.Text = ""
        ' Only the first row is read; if winnerTable is empty, Rows(0) throws before any total is
        ' computed. The eight values are Objects and are multiplied by Decimal through late
        ' binding.
        Dim Data As Data.DataSet = connect("SELECT * FROM " & winnerTable & " LIMIT 0,1 ")
        Dim per2T As Object = Data.Tables(0).Rows(0).Item("%2ตัวบน")
        Dim per2L As Object = Data.Tables(0).Rows(0).Item("%2ตัวล่าง")
        Dim per3T As Object = Data.Tables(0).Rows(0).Item("%3ตัวบน")
        Dim per3L As Object = Data.Tables(0).Rows(0).Item("%3ตัวล่าง")
        Dim per3RU As Object = Data.Tables(0).Rows(0).Item("%3ตัวโต๊ด")
        Dim per2RU As Object = Data.Tables(0).Rows(0).Item("%2ตัวโต๊ด")
        Dim perRUn As Object = Data.Tables(0).Rows(0).Item("%วิ่ง")
        Dim perRUnDown As Object = Data.Tables(0).Rows(0).Item("%วิ่งล่าง")
        Dim RES As Decimal = 0
        ' Each of the eight blocks selects bills whose tenth billId character is one digit and
        ' whose status_ is 1 or 2, then sums pPrice into RES.
        Data = connect("SELECT " & HaveID & " FROM " & BillTable & " where  substr(billId ,10,1) =2  and (status_ = 1 or status_ = 2)")
        'คำนวน ส่งออก ท๊อป2บน
        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1
            RES += Cdec2(CStr(Data.Tables(0).Rows(i).Item("pPrice")), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + RES
        ' Adds RES less its percentage to the deducted total. For example, RES 1000 with per2T 20
        ' adds 1000 - 200 = 800, while T_ส่งออก gets the full 1000.
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + RES - ((RES * per2T) / 100)

        Data = connect("SELECT " & HaveID & " FROM " & BillTable & " where  substr(billId ,10,1) =5  and (status_ = 1 or status_ = 2)")
        ' RES must be reset here, otherwise the previous group's sum would be counted again under
        ' this group's percentage.
        RES = 0
        'คำนวน ส่งออก ท๊อป2ล่าง
        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1
            RES += Cdec2(CStr(Data.Tables(0).Rows(i).Item("pPrice")), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + RES
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + RES - ((RES * per2L) / 100)


        Data = connect("SELECT " & HaveID & " FROM " & BillTable & " where  substr(billId ,10,1) =3  and (status_ = 1 or status_ = 2)")
        RES = 0
        'คำนวน ส่งออก ท๊อป3บน
        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1
            RES += Cdec2(CStr(Data.Tables(0).Rows(i).Item("pPrice")), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + RES
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + RES - ((RES * per3T) / 100)

        Data = connect("SELECT " & HaveID & " FROM " & BillTable & " where  substr(billId ,10,1) =6  and (status_ = 1 or status_ = 2)")
        RES = 0
        'คำนวน ส่งออก ท๊อป3ล่าง
        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1
            RES += Cdec2(CStr(Data.Tables(0).Rows(i).Item("pPrice")), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + RES
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + RES - ((RES * per3L) / 100)


        Data = connect("SELECT " & HaveID & " FROM " & BillTable & " where  substr(billId ,10,1) =4  and (status_ = 1 or status_ = 2)")
        RES = 0
        'คำนวน ส่งออก โต๊ด3ตัว
        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1
            RES += Cdec2(CStr(Data.Tables(0).Rows(i).Item("pPrice")), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + RES
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + RES - ((RES * per3RU) / 100)


        Data = connect("SELECT " & HaveID & " FROM " & BillTable & " where  substr(billId ,10,1) =1  and (status_ = 1 or status_ = 2)")
        RES = 0
        'คำนวน ส่งออก โต๊ด2ตัว
        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1
            RES += Cdec2(CStr(Data.Tables(0).Rows(i).Item("pPrice")), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + RES
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + RES - ((RES * per2RU) / 100)


        Data = connect("SELECT " & HaveID & " FROM " & BillTable & " where  substr(billId ,10,1) =7  and (status_ = 1 or status_ = 2)")
        RES = 0
        'คำนวน ส่งออก วิ่งบน
        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1
            RES += Cdec2(CStr(Data.Tables(0).Rows(i).Item("pPrice")), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + RES
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + RES - ((RES * perRUn) / 100)


        Data = connect("SELECT " & HaveID & " FROM " & BillTable & " where  substr(billId ,10,1) =8  and (status_ = 1 or status_ = 2)")
        RES = 0
        'คำนวน ส่งออก วิ่งล่าง
        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1
            RES += Cdec2(CStr(Data.Tables(0).Rows(i).Item("pPrice")), False)
        Next
        T_ส่งออก.Text = CDec(T_ส่งออก.Text) + RES
        T_ส่งออกหักPER.Text = CDec(T_ส่งออกหักPER.Text) + RES - ((RES * perRUnDown) / 100)

        ' Keeps this form above other windows while the modal dialog runs, and is cleared once the
        ' dialog has been disposed.
        Me.TopMost = True

        Dim frmsend As New FrmTOPwinSend
        frmsend.AutoClose = True
        frmsend.ShowDialog()
        ' The dialog's Return_Win_Price becomes the winning amount subtracted below, and it is
        ' read before Dispose.
        T_ส่งออกถูก.Text = frmsend.Return_Win_Price
        frmsend.Dispose()

        Me.TopMost = False


        T_สถานะ.Text = ""
        ' CInt rounds half to even, so a deducted total of 800.5 becomes 800 and 801.5 becomes 802
        ' before the subtraction.
        T_ส่งออกหักPER.Text = CInt(T_ส่งออกหักPER.Text)
        T_ส่งออกคงเหลือ.Text = CInt(T_ส่งออกหักPER.Text) - CInt(T_ส่งออกถูก.Text)
        ' Net = deducted total minus winning amount. With 800 and 300 the net is 500 and takes
        ' this branch, shown as 500 on red. With 800 and 1000 the net is -200, so the else branch
        ' shows 200 on green. A net of exactly 0 falls into this branch.
        If CDec(T_ส่งออกคงเหลือ.Text) >= 0 Then
            T_สถานะ.Text = "ลูกค้าเสีย"
            T_ส่งออกคงเหลือ.Text = Math.Abs(CDec(T_ส่งออกคงเหลือ.Text))
            T_ส่งออกคงเหลือ.BackColor = Color.Red
        Else
            T_สถานะ.Text = "ลูกค้าชนะ"
            T_ส่งออกคงเหลือ.Text = Math.Abs(CDec(T_ส่งออกคงเหลือ.Text))
            T_ส่งออกคงเหลือ.BackColor = Color.Green
        End If
        'แปลงเป็น ,
        T_ส่งออก.Text = Format(CDec(T_ส่งออก.Text), "#,##0.00")
        ' Formatting happens only after all arithmetic on these boxes is done; "#,##0.00" turns
        ' 1234.5 into 1,234.50 with the current culture's separators.
        T_ส่งออกถูก.Text = Format(CDec(T_ส่งออกถูก.Text), "#,##0.00")
        T_ส่งออกหักPER.Text = Format(CDec(T_ส่งออกหักPER.Text), "#,##0.00")
        T_ส่งออกคงเหลือ.Text = Format(CDec(T_ส่งออกคงเหลือ.Text), "#,##0.00")
    End Sub
End Class
