' Handles the customer and sheet selection on this lottery server form and the Alt-key shortcuts
' that open report forms. Picking a customer in ListView1 stores its code in shared fields, clears
' the current sheet and calls LOADแผ่นลูกค้า. That method queries the customer's distinct sheet
' codes into ListView2 and resets the DG grid. Picking a sheet in ListView2 calls LOADแผ่น, which
' fills DG from the local DataInDB table, writing a header row for each codehead group followed by
' its bets, and then runs run_row and SUM. Each Alt shortcut refuses to run until typecsutid is
' set, then calls BeforeReport with a report kind and the customer code, copies the name to
' SELECT_CUST and opens a report form modally.
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The report kinds that BeforeReport takes for the three-digit, two-digit lower and
    ' three-digit tod reports.
    Private Const UPTOP As String = "名号2"
    Private Const DOWNTOP As String = "邊"
    Private Const _3ตรง As String = "邊1"

    '******************เก็บรหัสประเภท รหัสข้อความ รหัสกลุ่ม************************
    '******************เช็คค่า event rowcheck*************************************
    '******************เก็บรหัสบุคคลที่เลือก****************************************
    '******************เก็บสถานะฟอร์ม*********************************************

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Every item is repainted LavenderBlush before the selected one turns LightPink, so only
        ' one row stays highlighted.
        If (ListView1.SelectedItems.Count <> 0) Then
            For a As Integer = 0 To ListView1.Items.Count - 1
                ListView1.Items.Item(a).BackColor = Color.LavenderBlush
            Next
            ListView1.SelectedItems(0).BackColor = Color.LightPink
            รหัสบุคคล = ListView1.SelectedItems(0).SubItems(0).Text
            ' The first column feeds both รหัสบุคคล, which the sheet queries use, and typecsutid,
            ' which the Alt shortcuts check, so both hold the same code after a selection.
            typecsutid = ListView1.SelectedItems(0).SubItems(0).Text
            typecsutname = ListView1.SelectedItems(0).SubItems(1).Text
            TextBoxX1.Text = ListView1.SelectedItems(0).SubItems(0).Text
            ' Sheet fields and labels are cleared so that no sheet from the previous customer
            ' stays selected while ListView2 is reloaded.
            TextBoxX2.Text = ""
            แผ่นที่ = ""
            SEARCH_COM = ""
            Label_NAME.Text = "รหัส->" & รหัสบุคคล & "   " & typecsutname
            Label_PAGE.Text = ""
            Label_COM_NAME.Text = ""
            LOADแผ่นลูกค้า()
        End If
    End Sub
    Private Sub ALT_F1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F1.Click
        '*****************เช็คว่าเลือกรายชื่อหรือยัง***************************************
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        ' BeforeReport runs before the form is created, with the report kind first and the
        ' customer code second; the shortcuts differ only in the kind passed and the form opened.
        BeforeReport(LottoModule.UP, typecsutid)
        SELECT_CUST = typecsutname
        Dim init As New Frm2UP
        ' MODE is set before ShowDialog so the value is in place when the modal form opens; the
        ' call blocks until that form closes.
        init.MODE = "1"
        init.ShowDialog()
    End Sub
    Private Sub ALT_F2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F2.Click
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport(UPTOP, typecsutid)
        SELECT_CUST = typecsutname
        Dim init As New Frm3UP
        init.MODE = "1"
        init.ShowDialog()
    End Sub
    Private Sub ALT_F3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F3.Click
        '*****************เช็คว่าเลือกรายชื่อหรือยัง***************************************
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport(DOWNTOP, typecsutid)
        SELECT_CUST = typecsutname
        Dim init As New Frm2Down
        init.MODE = "1"
        init.ShowDialog()
    End Sub
    Private Sub ALT_F4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F4.Click
        '*****************เช็คว่าเลือกรายชื่อหรือยัง***************************************
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport(LottoModule.DOWN, typecsutid)
        SELECT_CUST = typecsutname
        Dim init As New Frm3Down
        init.MODE = "1"
        init.ShowDialog()
    End Sub
    Private Sub ALT_F5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F5.Click
        '*****************เช็คว่าเลือกรายชื่อหรือยัง***************************************
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport(LottoModule.TOD, typecsutid)
        SELECT_CUST = typecsutname
        Dim init As New Frm2tod
        init.MODE = "1"
        init.ShowDialog()
    End Sub
    Private Sub ALT_F6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F6.Click
        '*****************เช็คว่าเลือกรายชื่อหรือยัง***************************************
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        ' Only this shortcut empties Return3ตรง before calling BeforeReport.
        Return3ตรง.Clear()
        BeforeReport(_3ตรง, typecsutid)
        SELECT_CUST = typecsutname
        Dim init As New Frm3tod
        init.MODE = "1"
        init.ShowDialog()
    End Sub
    Private Sub ALT_F7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F7.Click
        '*****************เช็คว่าเลือกรายชื่อหรือยัง***************************************
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport(LottoModule.UP, typecsutid)
        SELECT_CUST = typecsutname
        Dim init As New FrmRunUP
        init.MODE = "1"
        init.ShowDialog()
    End Sub
    Private Sub ALT_F8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F8.Click
        '*****************เช็คว่าเลือกรายชื่อหรือยัง***************************************
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport(LottoModule.DOWN, typecsutid)
        SELECT_CUST = typecsutname
        Dim init As New FrmRunDown
        init.MODE = "1"
        init.ShowDialog()
    End Sub
    Private Sub ALT_F9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F9.Click
        '*****************เช็คว่าเลือกรายชื่อหรือยัง***************************************
        If typecsutid = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้าก่อน")
            TextBoxX1.Focus()
            Exit Sub
        End If
        ' Passes an empty report kind and, unlike the other shortcuts, also sets SELECT_CUST_ID
        ' and leaves MODE unset.
        BeforeReport("", typecsutid)
        SELECT_CUST = typecsutname
        SELECT_CUST_ID = typecsutid
        Dim init As New FrmTOPcust
        init.ShowDialog()
    End Sub
    Public Sub LOADแผ่นลูกค้า()
        ListView2.Items.Clear()
        Dim MODEDATABASE As String, ds As DataSet
        ' The filter tail depends on Database_Mode. Modes "1" and "2" use != against a zero-date
        ' string, "2" also caps the result at 100 sheets, and any other mode uses <> with a
        ' #1/1/1970# date literal. All three drop cancelled or void codeheads and sort by fnumber3
        ' descending, then by id.
        If Database_Mode = "1" Then
            MODEDATABASE = " AND fnumber2!='0000-00-00' AND codehead!='ยกเลิก' AND codehead!='เสีย' order by fnumber3 desc,id desc"
        ElseIf Database_Mode = "2" Then
            MODEDATABASE = " AND fnumber2!='0000-00-00' AND codehead!='ยกเลิก' AND codehead!='เสีย' order by fnumber3 desc,id desc LIMIT 100"
        Else
            MODEDATABASE = " AND fnumber2<>#1/1/1970# AND codehead<>'ยกเลิก' AND codehead<>'เสีย' order by fnumber3 desc,id desc"
        End If
        ' Single quotes in the customer code are doubled so the value stays inside the SQL string
        ' literal.
        ds = connect("SELECT DISTINCT(codepage) FROM q_bet where cuscode='" & Replace(รหัสบุคคล, "'", "''") & "'" & MODEDATABASE)
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ListView2.Items.Add(ds.Tables(0).Rows(i).Item("codepage"))
            ' The subitem repeats the codepage, so SEARCH_COM, which is later read from
            ' SubItems(1), equals the sheet code itself.
            ListView2.Items(i).SubItems.Add(ds.Tables(0).Rows(i).Item("codepage"))
        Next
        ' ISbuSy stays True only while rows are removed and added, and is cleared before
        ' Button1_Click and SUM run.
        ISbuSy = True
        ' RemoveRange keeps row 0 and the last row and drops everything between them. With 10 rows
        ' it removes indexes 1 to 8, and five blank rows are then appended, giving 7 rows. It
        ' expects at least two rows.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)
        ISbuSy = False
        ' Button1_Click runs first, then keychange is set so that SUM recalculates over the
        ' emptied grid.
        Call Button1_Click(Nothing, Nothing)
        keychange = True
        Call SUM()
        ' Timer2 defers moving focus to TextBoxX2 until after this load has returned.
        Timer2.Enabled = True
    End Sub
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        If (ListView2.SelectedItems.Count <> 0) Then
            For a As Integer = 0 To ListView2.Items.Count - 1
                ListView2.Items.Item(a).BackColor = Color.LavenderBlush
            Next
            ListView2.SelectedItems(0).BackColor = Color.LightPink
            TextBoxX2.Text = ListView2.SelectedItems(0).SubItems(0).Text
            แผ่นที่ = ListView2.SelectedItems(0).SubItems(0).Text
            SEARCH_COM = ListView2.SelectedItems(0).SubItems(1).Text

            ' LOADแผ่น reads แผ่นที่, รหัสบุคคล and SEARCH_COM, so all three must be assigned
            ' before the call.
            LOADแผ่น()
            Label_PAGE.Text = แผ่นที่
            Label_COM_NAME.Text = SEARCH_COM
        End If
    End Sub
    Public Sub LOADแผ่น()
        Dim CUSCODE, Conditions As String
        Dim JJ As Integer
        Dim i As Integer
        ISbuSy = True
        Dim Local_DataInBd As DataLocal.DataInDBDataTable = LottoModule.data_local.DataInDB
        ' Same grid reset as in LOADแผ่นลูกค้า: row 0 and the last row are kept, and five blank
        ' rows are appended.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)
        ' Filters rows of the local DataInDB table, not the database, by sheet, customer code and
        ' customer field, with quotes doubled in each value. Matching rows come back in table
        ' order.
        Dim drQuestionId() As DataRow = Local_DataInBd.Select("codepage='" & Replace(แผ่นที่, "'", "''") & "'" & " AND " & "cuscode='" & Replace(รหัสบุคคล, "'", "''") & "'" & " AND " & "customer='" & Replace(SEARCH_COM, "'", "''") & "'" & " ")
        CUSCODE = ""
        JJ = 1
        DG.BeginUpdate()
        ' With no matching rows, the grid keeps only the blank rows.
        If Not drQuestionId Is Nothing AndAlso drQuestionId.Length > 0 Then
            For i = 0 To drQuestionId.Length - 1 Step 1
                ' A header row is written whenever codehead differs from the previous row's, so
                ' rows must arrive grouped by codehead; a codehead that reappears later gets a
                ' second header.
                If CUSCODE <> drQuestionId(i).Item("codehead").ToString Then
                    CUSCODE = drQuestionId(i).Item("codehead").ToString
                    Conditions = ""
                    ' Conditions takes the label for one of the four known codeheads and stays
                    ' empty for any other value.
                    If CUSCODE = LottoModule.UP Then Conditions = UP
                    If CUSCODE = LottoModule.DOWN Then Conditions = DOWN
                    If CUSCODE = LottoModule.TOD Then Conditions = TOD
                    If CUSCODE = LottoModule.GROUP Then Conditions = GROUP
                    DG.AddItem("")
                    ' Index i + JJ counts the header and data rows written so far, starting at 1.
                    ' For example, codeheads A, A, B give a header at 1, data at 2 and 3, a header
                    ' at 4 and data at 5. AddItem grows the grid by one row for each row written,
                    ' so the index stays inside the grid.
                    DG.Item(i + JJ, 1) = Conditions
                    DG.Item(i + JJ, 2) = Conditions
                    DG.Item(i + JJ, 3) = Conditions
                    DG.Item(i + JJ, 4) = Conditions
                    DG.Item(i + JJ, 5) = Conditions
                    DG.Item(i + JJ, 6) = Conditions
                    DG.Item(i + JJ, 7) = Conditions
                    DG.Item(i + JJ, 8) = Conditions
                    DG.Item(i + JJ, 9) = Conditions
                    ' Every column holds the same text and merging is allowed, so the header can
                    ' display as one band; editing is blocked.
                    DG.Rows(i + JJ).AllowMerging = True
                    DG.Rows(i + JJ).AllowEditing = False
                    JJ = JJ + 1
                End If
                DG.AddItem("")
                DG.Item(i + JJ, 1) = drQuestionId(i).Item("pos").ToString
                DG.Item(i + JJ, 2) = ""
                DG.Item(i + JJ, 3) = drQuestionId(i).Item("numfound").ToString
                DG.Item(i + JJ, 4) = drQuestionId(i).Item("cash").ToString
                DG.Item(i + JJ, 5) = drQuestionId(i).Item("underdiscount").ToString
                DG.Item(i + JJ, 6) = drQuestionId(i).Item("finallyunder").ToString
                ' Columns 7 and 8 start at 0.00 and column 2 is blank; the other columns come from
                ' pos, numfound, cash, underdiscount, finallyunder and rate.
                DG.Item(i + JJ, 7) = "0.00"
                DG.Item(i + JJ, 8) = "0.00"
                DG.Item(i + JJ, 9) = drQuestionId(i).Item("rate").ToString
                If CUSCODE = LottoModule.UP Then
                    ' Appending "" turns the value into a string key for the Styles lookup. A
                    ' codehead that matches none of the four keeps the default style.
                    DG.Rows(i + JJ).Style = DG.Styles(UP & "")
                ElseIf CUSCODE = LottoModule.DOWN Then
                    DG.Rows(i + JJ).Style = DG.Styles(DOWN & "")
                ElseIf CUSCODE = LottoModule.TOD Then
                    DG.Rows(i + JJ).Style = DG.Styles(TOD & "")
                ElseIf CUSCODE = LottoModule.GROUP Then
                    DG.Rows(i + JJ).Style = DG.Styles(GROUP & "")
                End If
            Next
        End If
        ' Button1_Click runs inside the BeginUpdate/EndUpdate pair, and ISbuSy is cleared before
        ' run_row and SUM.
        Call Button1_Click(Nothing, Nothing)
        DG.EndUpdate()
        ISbuSy = False
        keychange = True
        run_row()
        Call SUM()
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The timer disables itself first, so the focus move happens once for each time it is
        ' enabled.
        Timer2.Enabled = False
        TextBoxX2.Focus()
    End Sub
    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX2.TextChanged

    End Sub
    Private Sub TimerAuto_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAuto.Tick
        ' An automatic reload needs CheckBox1 ticked and FRMIS_ACT True; otherwise the tick does
        ' nothing.
        If (CheckBox1.Checked = True) Then
            If (FRMIS_ACT = True) Then
                loadcust()
                Call Loaddata()
            End If
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Performs the same reload as the automatic timer, without its checks.
        loadcust()
        Call Loaddata()
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so in this file only ToolStripMenuItem2 reaches it. BeforeReport gets
    ''' an empty kind and an empty customer, so no selection is needed.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("", "")
        Dim init As New FrmTOPkeep
        init.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Call Button14_Click(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so in this file only ToolStripMenuItem4 reaches it, again with empty
    ''' arguments to BeforeReport.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeforeReport("", "")
        Dim init As New FrmTOPwin
        init.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Call Button17_Click(Nothing, Nothing)
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Opens FrmWin through its default instance without calling BeforeReport.
        FrmWin.ShowDialog()
    End Sub
    Private Sub เมนToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles เมนToolStripMenuItem.Click
        ' Runs when the menu is clicked, so items 1 and 5 are relabeled and enabled or disabled
        ' according to the current typecsutid before they are shown.
        If typecsutid = "" Then
            ToolStripMenuItem1.Text = "ยังไม่เลือกลูกค้า"
            ToolStripMenuItem1.Enabled = False
            ToolStripMenuItem5.Text = "ยังไม่เลือกลูกค้า"
            ToolStripMenuItem5.Enabled = False
        Else
            ToolStripMenuItem1.Text = "บิลลูกค้า คุณ " & typecsutname
            ToolStripMenuItem1.Enabled = True
            ToolStripMenuItem5.Text = "ดึงหัวท้ายเลขเด็ด คุณ " & typecsutname & " แผ่นปัจจุบัน"
            ToolStripMenuItem5.Enabled = True
        End If
    End Sub
End Class
