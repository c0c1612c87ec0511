' Shows one customer's betting sheet in the grid DG and handles the list, menu, timer and report
' controls around it. Picking a customer in ListView1 fills ListView2 with that customer's
' distinct sheet and machine pairs. Picking or typing a sheet sets the shared fields รหัสบุคคล,
' แผ่นที่ and SEARCH_COM, which LOADแผ่น reads as its filter, so they must be set before it runs.
' LOADแผ่น writes the matching rows of data_local.DataInDB into DG, with a header row each time
' the จำนวนเงิน value changes, then numbers the rows with run_row and calls SUM. Report handlers
' call BeforeReport, with the chosen customer code where the report is limited to one customer,
' before showing their dialog.
Imports System.Text.RegularExpressions
Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' แผ่นที่ and SEARCH_COM are set from the selected item before LOADแผ่น runs, because its
    ''' filter reads them; the labels are set only after the load.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        ' The event also fires when the selection is cleared, and that case does nothing.
        If ListView2.SelectedItems.Count <> 0 Then

            For i = 0 To ListView2.Items.Count - 1
                ListView2.Items(i).BackColor = Color.MistyRose
            Next

            ListView2.SelectedItems.Item(0).BackColor = Color.Cyan


            TextBoxX2.Text = ListView2.SelectedItems.Item(0).SubItems(0).Text
            แผ่นที่ = ListView2.SelectedItems.Item(0).SubItems(0).Text
            SEARCH_COM = ListView2.SelectedItems.Item(0).SubItems(1).Text

            LOADแผ่น()

            Label_PAGE.Text = แผ่นที่
            Label_COM_NAME.Text = SEARCH_COM


        End If
    End Sub
    Sub LOADแผ่น()

        ISbuSy = True
        ' Keeps row 0 and the current last row and removes everything between them; with 10 rows,
        ' rows 1 to 8 go and 2 rows remain.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        ' AddItem appends at the end, while the loop below writes from row 1 (the kept row)
        ' downward. With these five blank rows and one AddItem per written row, six blank rows
        ' always remain past the last written row.
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)
        ' DataTable.Select filter on three shared fields, with single quotes doubled so that a
        ' value such as O'K stays inside its quoted literal.
        Dim rowsFilter() As DataRow = data_local.DataInDB.Select("ผู้ใช้ระบบ='" & Replace(แผ่นที่, "'", "''") & "' and ประเภทจับ='" & Replace(รหัสบุคคล, "'", "''") & "' and เลขหลัก ='" & Replace(SEARCH_COM, "'", "''") & "'")

        Dim dateD As String = ""
        Dim iii As Integer = 1

        DG.BeginUpdate()
        If rowsFilter IsNot Nothing AndAlso rowsFilter.Length > 0 Then
            For count = 0 To rowsFilter.Length - 1
                ' A header row is added whenever จำนวนเงิน differs from the previous matched row's
                ' value, so rows of one value that are not adjacent get another header.
                If dateD <> rowsFilter(count)("จำนวนเงิน").ToString Then
                    dateD = rowsFilter(count)("จำนวนเงิน").ToString
                    Dim TXT As String = ""

                    ' A value other than these four leaves TXT empty: the header row is blank and
                    ' the rows under it get no style.
                    If dateD = "ตัวบน" Then TXT = UP
                    If dateD = "ตัวล่าง" Then TXT = DOWN
                    If dateD = "โต๊ด" Then TXT = TOD
                    If dateD = "กลุ่ม" Then TXT = GROUP

                    DG.AddItem("")
                    ' All ten cells hold the same text and the row allows merging, so the grid can
                    ' show the header as one merged banner.
                    DG(count + iii, 1) = TXT
                    DG(count + iii, 2) = TXT
                    DG(count + iii, 3) = TXT
                    DG(count + iii, 4) = TXT
                    DG(count + iii, 5) = TXT
                    DG(count + iii, 6) = TXT
                    DG(count + iii, 7) = TXT
                    DG(count + iii, 8) = TXT
                    DG(count + iii, 9) = TXT
                    DG(count + iii, 10) = TXT
                    DG.Rows(count + iii).AllowMerging = True
                    DG.Rows(count + iii).AllowEditing = False
                    ' iii counts the header rows written so far plus one, so data row count is
                    ' written at grid row count+iii; with one header, the first data row lands on
                    ' row 2.
                    iii = iii + 1
                End If
                DG.AddItem("")
                DG(count + iii, 1) = rowsFilter(count)("เลขหลัก").ToString
                DG(count + iii, 2) = "กลับ"
                DG(count + iii, 3) = rowsFilter(count)("ครบถ้วน").ToString
                DG(count + iii, 4) = rowsFilter(count)("เลขจำนวน").ToString
                DG(count + iii, 5) = rowsFilter(count)("ยอดซื้อ").ToString
                DG(count + iii, 6) = rowsFilter(count)("กำไร").ToString
                DG(count + iii, 7) = "บาท"
                DG(count + iii, 8) = "%"
                DG(count + iii, 9) = rowsFilter(count)("อัตราจ่าย").ToString

                DG(count + iii, 10) = rowsFilter(count)("ยอดเก็บ").ToString
                ' The style name is the section text followed by "SHOW", so DG.Styles must hold a
                ' style of that name for each of the four sections.
                If dateD = "ตัวบน" Then DG.Rows(count + iii).Style = DG.Styles(UP & "SHOW")
                If dateD = "ตัวล่าง" Then DG.Rows(count + iii).Style = DG.Styles(DOWN & "SHOW")
                If dateD = "โต๊ด" Then DG.Rows(count + iii).Style = DG.Styles(TOD & "SHOW")
                If dateD = "กลุ่ม" Then DG.Rows(count + iii).Style = DG.Styles(GROUP & "SHOW")

            Next
        End If
        Button1_Click(Nothing, Nothing)
        DG.EndUpdate()
        ' ISbuSy stays True for the whole rebuild and is cleared only after EndUpdate; keychange
        ' is set before SUM, as TimerAuto_Tick also does.
        ISbuSy = False
        keychange = True
        run_row()
        SUM()
    End Sub
    ''' <summary>
    ''' One-shot timer: it turns itself off, then puts the focus on TextBoxX2.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        TextBoxX2.Focus()
    End Sub

    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX2.TextChanged

    End Sub

    ''' <summary>
    ''' Runs only while CheckBox1 is checked. It reloads the customers each tick, then either
    ''' reloads all data when ACT is set or only reruns SUM.
    ''' </summary>
    Private Sub TimerAuto_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAuto.Tick

        If CheckBox1.Checked Then
            loadcust()
            If ACT Then
                Loaddata()
            Else
                keychange = True
                SUM()
            End If
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        loadcust()
        Loaddata()
    End Sub

    ''' <summary>
    ''' BeforeReport gets empty arguments here, so the report is not limited to one customer.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        BeforeReport("", "")
        Dim rep = New FrmTOPkeep
        rep.ShowDialog()
    End Sub

    ''' <summary>
    ''' The menu item reuses the button handler.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Button14_Click(Nothing, Nothing)
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        BeforeReport("", "")
        Dim rep = New FrmTOPwin
        rep.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Button17_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        FrmWin.ShowDialog()
    End Sub

    ''' <summary>
    ''' An empty typecsutid means no customer is chosen; the two customer-specific items are then
    ''' disabled, and otherwise they show the customer's name.
    ''' </summary>
    Private Sub เมนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เมนToolStripMenuItem.Click

        If typecsutid = "" Then
            ToolStripMenuItem1.Text = "TOP 10 บุคคล"
            ToolStripMenuItem1.Enabled = False
            ToolStripMenuItem5.Text = "ให้เจ้ามือ ( - บุคคล )"
            ToolStripMenuItem5.Enabled = False
        Else
            ToolStripMenuItem1.Text = "TOP 10 บุคคล " & typecsutname
            ToolStripMenuItem1.Enabled = True
            ToolStripMenuItem5.Text = "ให้เจ้ามือ ( " & typecsutname & " )"
            ToolStripMenuItem5.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Same guard as ShowCustReport. With a customer chosen, FrmTOPwin is given that customer's
    ''' name and code before it is shown.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        If typecsutid = "" Then
            MessageBox.Show("ยังไม่ได้เลือกลูกค่าที่ต้องการ")
            TextBoxX1.Focus()

        Else
            BeforeReport("", typecsutid)
            Dim rep = New FrmTOPwin
            rep.winMode = typecsutname
            rep.winCid = typecsutid
            rep.ShowDialog()
        End If


    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If ComboBox1.Text = "" Then
            MessageBox.Show("ยังไม่ได้เลือกข้อมูลที่ต้องการ ")
        Else
            BeforeReport("", "")
            Dim rep = New FrmTOPSendServerView
            ' ComboBox1 entries read as "ID : text", and KEEPID is the part before the first " :
            ' "; "A12 : x" gives "A12". The keep list is reloaded after the dialog closes.
            rep.KEEPID = ComboBox1.Text.Substring(0, ComboBox1.Text.IndexOf(" : "))
            rep.ShowDialog()

            loadkeep()
        End If
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If ComboBox1.Text = "" Then
            MessageBox.Show("ยังไม่ได้เลือกข้อมูลที่ต้องการ ")
        Else
            Dim DDDW As String = ComboBox1.Text.Substring(0, ComboBox1.Text.IndexOf(" : "))
            If MessageBox.Show("คุณต้องการลบข้อมูล TOP10 เข้าระบบเจ้ามือ " & DDDW & " ใช่หรือไม่ ?", "%", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Backslashes are doubled and single quotes doubled, matching the escaping of
                ' quoted string literals in the backtick-quoted MySQL-style SQL below.
                Dim DDDW_SQL As String = Replace(Replace(DDDW, "\", "\\"), "'", "''")
                ' The same ผู้ใช้ระบบ value is removed from all four top tables, and loadkeep then
                ' refreshes the list.
                connect("DELETE FROM `topsend` WHERE `ผู้ใช้ระบบ` = '" & DDDW_SQL & "'")
                connect("DELETE FROM `topcust` WHERE `ผู้ใช้ระบบ` = '" & DDDW_SQL & "'")
                connect("DELETE FROM `top` WHERE `ผู้ใช้ระบบ` = '" & DDDW_SQL & "'")
                connect("DELETE FROM `topkeep` WHERE `ผู้ใช้ระบบ` = '" & DDDW_SQL & "'")
                loadkeep()
            End If
        End If
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' Wait_For2 is set before Close.
        Wait_For2 = "ยกเลิก"
        Me.Close()
    End Sub


    Private Sub DG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.Click

    End Sub

    ''' <summary>
    ''' Numbers column 0 of each row whose column 1 text is shorter than 10 characters. Other rows,
    ''' including those whose cell gives Nothing so that Length throws into the Catch, are skipped
    ''' and counted in iii to keep the numbers consecutive. Example: if row 1 is skipped, rows 2 and
    ''' 3 get 1 and 2.
    ''' </summary>
    Sub run_row()
        Dim iii As Integer = 0
        For i = 1 To DG.Rows.Count - 1
            Try
                Dim dd As String = DG(i, 1)
                If dd.Length < 10 Then

                    DG(i, 0) = i - iii
                Else
                    iii = iii + 1
                End If

            Catch ex As Exception
                iii = iii + 1

            End Try

        Next
    End Sub

    ''' <summary>
    ''' Renumbers after each row edit is validated.
    ''' </summary>
    Private Sub DG_RowValidated(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.RowValidated
        run_row()
    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when the selection is cleared, which is ignored.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        For i As Integer = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).BackColor = Color.LightSkyBlue
        Next
        ListView1.SelectedItems(0).BackColor = Color.Cyan
        รหัสบุคคล = ListView1.SelectedItems(0).SubItems(0).Text
        ' typecsutid and typecsutname hold the chosen customer for the menus and ShowCustReport.
        typecsutid = รหัสบุคคล
        typecsutname = ListView1.SelectedItems(0).SubItems(1).Text
        TextBoxX1.Text = รหัสบุคคล
        Label_NAME.Text = "รหัส : " & รหัสบุคคล & " " & typecsutname
        ' A new customer starts with no sheet; ListView2 lists the sheets of this customer among
        ' the loaded bets, each with the machine it came from.
        แผ่นที่ = ""
        SEARCH_COM = ""
        TextBoxX2.Text = ""
        Label_PAGE.Text = ""
        Label_COM_NAME.Text = ""
        ListView2.Items.Clear()
        ' Adds each distinct pair of ผู้ใช้ระบบ and เลขหลัก once, found by scanning the items
        ' already in the list.
        For Each row As DataRow In data_local.DataInDB.Select("ประเภทจับ='" & Replace(รหัสบุคคล, "'", "''") & "'")
            Dim found As Boolean = False
            For Each item As ListViewItem In ListView2.Items
                If item.SubItems(0).Text = row("ผู้ใช้ระบบ").ToString And item.SubItems(1).Text = row("เลขหลัก").ToString Then found = True
            Next
            If Not found Then ListView2.Items.Add(row("ผู้ใช้ระบบ").ToString).SubItems.Add(row("เลขหลัก").ToString)
        Next
        ' Runs with empty แผ่นที่ and SEARCH_COM, so only rows whose ผู้ใช้ระบบ and เลขหลัก are
        ' empty strings can match.
        LOADแผ่น()
        PanelEx2.Visible = True
        TextBoxX2.Focus()
    End Sub

    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX1.KeyDown
        ' Enter picks the customer whose code was typed, as a click on the list does.
        If e.KeyData <> Keys.Enter Then Exit Sub
        ' Needs an exact match on the first column. When nothing matches, a message is shown and
        ' the text is selected for retyping.
        For Each item As ListViewItem In ListView1.Items
            If item.SubItems(0).Text = TextBoxX1.Text Then
                item.Selected = True
                item.EnsureVisible()
                ListView1_SelectedIndexChanged(Nothing, Nothing)
                Exit Sub
            End If
        Next
        MessageBox.Show("ไม่พบรหัส " & TextBoxX1.Text)
        TextBoxX1.SelectAll()
    End Sub

    Private Sub TextBoxX1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub

    ''' <summary>
    ''' One handler serves both text boxes and selects all text of whichever box sent the event.
    ''' </summary>
    Private Sub TextBoxX2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.GotFocus, TextBoxX2.GotFocus
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub TextBoxX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX2.KeyDown
        ' Enter opens the sheet whose number was typed; a number not in ListView2 starts a new
        ' sheet of this machine.
        If e.KeyData <> Keys.Enter Then Exit Sub
        ' IsNumeric rejects text that is not a number before the list is searched.
        If TextBoxX2.Text = "" OrElse IsNumeric(TextBoxX2.Text) = False Then
            MessageBox.Show("กรุณาใส่หมายเลขแผ่น")
            Exit Sub
        End If
        Dim found As ListViewItem = Nothing
        For Each item As ListViewItem In ListView2.Items
            item.BackColor = Color.MistyRose
            ' Every item is reset to MistyRose in the same pass, and only the first item with that
            ' sheet number is taken.
            If found Is Nothing AndAlso item.SubItems(0).Text = TextBoxX2.Text Then found = item
        Next
        If found Is Nothing Then
            ' A new sheet gets this station's com_name as its machine, and LOADแผ่น then finds no
            ' rows for it.
            found = ListView2.Items.Add(TextBoxX2.Text)
            found.SubItems.Add(com_name)
        End If
        found.BackColor = Color.Cyan
        แผ่นที่ = found.SubItems(0).Text
        SEARCH_COM = found.SubItems(1).Text
        LOADแผ่น()
        Label_PAGE.Text = แผ่นที่
        Label_COM_NAME.Text = SEARCH_COM
        DG.Focus()
    End Sub

    Private Sub DG_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseEnterCell
        ' SELECTROW holds the row under the mouse; leaving a cell resets it to 0 and clears
        ' SELECTMODE.
        SELECTROW = e.Row
    End Sub

    Private Sub DG_MouseLeaveCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseLeaveCell
        SELECTROW = 0
        SELECTMODE = ""
    End Sub

    Private Sub DG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DG.MouseClick

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ยอดรวมสงออกToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ตงคาหวกระดาษToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Me.Close()
    End Sub

    Private Sub F10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Toggles Panel3 each press.
        Panel3.Visible = Not Panel3.Visible
    End Sub

    ''' <summary>
    ''' Clears the amounts that a three-digit number may not carry: the tod amount (column 5) of
    ''' one under UP whose mode is the three-digit tod, and the amount (column 3) of one under TOD.
    ''' A row whose column 1 is UP, DOWN, TOD or GROUP starts the section of the rows below it.
    ''' </summary>
    Sub Clear3TOD()
        Dim section As String = ""
        For i As Integer = 1 To DG.Rows.Count - 1
            ' A section lasts until the next header row. Rows above the first header have an empty
            ' section and are left unchanged.
            If DG(i, 1) = UP Or DG(i, 1) = DOWN Or DG(i, 1) = TOD Or DG(i, 1) = GROUP Then
                section = DG(i, 1)
            ElseIf CStr(DG(i, 1)).Length = 3 Then
                If section = UP And CStr(DG(i, 4)) = STR_L3up_tod Then DG(i, 5) = 0
                If section = TOD Then DG(i, 3) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' The ALT+F keys show the report of their F key, from the bets of the chosen customer only.
    ''' </summary>
    Private Sub ShowCustReport(ByVal MM As String, ByVal report As Form)
        ' Without a chosen customer the report form is never shown, although the caller has
        ' already built it.
        If typecsutid = "" Then
            MessageBox.Show("ยังไม่ได้เลือกลูกค่าที่ต้องการ")
            TextBoxX1.Focus()
            Exit Sub
        End If
        ' BeforeReport gets MM and the customer code, and the customer name and code are stored in
        ' SELECT_CUST and SELECT_CUST_ID before the dialog opens.
        BeforeReport(MM, typecsutid)
        SELECT_CUST = typecsutname
        SELECT_CUST_ID = typecsutid
        report.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each ALT handler builds its report form, sets MODE where needed, and passes its MM value to
    ''' ShowCustReport.
    ''' </summary>
    Private Sub ALT_F1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F1.Click
        Dim f As New Frm2UP
        f.MODE = DesEncrypt("16241|63159")
        ShowCustReport(UP, f)
    End Sub

    Private Sub ALT_F2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F2.Click
        Dim f As New Frm3UP
        f.MODE = DesEncrypt("16241|63159")
        ShowCustReport(DesEncrypt("155440|17930|63420"), f)
    End Sub

    Private Sub ALT_F3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F3.Click
        Dim f As New Frm2Down
        f.MODE = DesEncrypt("16241|63159")
        ShowCustReport(DesEncrypt("23350|54079|18459"), f)
    End Sub

    Private Sub ALT_F4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F4.Click
        Dim f As New Frm3Down
        f.MODE = DesEncrypt("16241|63159")
        ShowCustReport(DesEncrypt("10523|18990|63420"), f)
    End Sub

    Private Sub ALT_F5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F5.Click
        Dim f As New Frm2tod
        f.MODE = "UP"
        ShowCustReport("3ตัว", f)
    End Sub

    Private Sub ALT_F6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F6.Click
        Dim f As New Frm3tod
        f.MODE = "UP"
        ShowCustReport("3ตัวตรง", f)
    End Sub

    Private Sub ALT_F7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F7.Click
        Dim f As New FrmRunUP
        f.MODE = "UP"
        ShowCustReport("วิ่งบน", f)
    End Sub

    Private Sub ALT_F8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F8.Click
        Dim f As New FrmRunDown
        f.MODE = "ADD"
        ShowCustReport("0", f)
    End Sub

    Private Sub ALT_F9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F9.Click
        ' FrmTOPcust gets no MODE and an empty MM.
        ShowCustReport("", New FrmTOPcust)
    End Sub

End Class
