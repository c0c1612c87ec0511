' Loads a customer's sheets into the sheet list and one sheet's saved bets into the entry grid,
' and opens a report dialog per bet kind from the Alt-key items. LOADแผ่นลูกค้า fills ListView2
' from count_subcom and resets the grid. Picking a list item runs ListView2_SelectedIndexChanged,
' which either shows that sheet read-only through LOADแผ่น or moves com_use to the sheet's machine
' and reloads everything. LOADแผ่น filters the in-memory DataInDB table by the shared fields
' แผ่นที่, รหัสบุคคล and SEARCH_COM, so those must be set before it runs. ISbuSy and LOADding are
' raised while the grid is rebuilt and lowered afterwards.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Math

Imports DevComponents.DotNetBar
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The paytype of each bet kind, in the order UP, DOWN, TOD, GROUP: the row_mode that CHKROW
    ' saves for it.
    Private Const START_CUTCOM As String = "บน"
    Private Const START_CUTCOM2 As String = "ล่าง"
    Private Const START_CUTCOM3 As String = "เต็ง"
    Private Const START_CUTCOM4 As String = "กลุ่ม"

    ''' <summary>
    ''' Rebuilds the sheet list for the current รหัสบุคคล, resets the grid to blank rows and scrolls
    ''' the list to its last sheet.
    ''' </summary>
    Public Sub LOADแผ่นลูกค้า()
        debugSMS(6411)
        ListView2.Items.Clear()

        Call หายอดlimit()
        ' Single quotes are doubled for the SQL literal, so O'Neil becomes O''Neil. If no customer
        ' row is found, typecsutname keeps its earlier value.
        Dim ds_cust As DataSet = connect("select * from customer_member where cus_id = '" & Replace(รหัสบุคคล, "'", "''") & "'")
        If ds_cust.Tables(0).Rows.Count <> 0 Then
            typecsutname = ds_cust.Tables(0).Rows(0)("cus_name")
        End If
        Dim SQL_ID As String = " sub_id "

        ' The ordering column depends on the backend: Access and MySQL sort by id, any other mode
        ' by sub_id.
        If Database_Mode = "Access" Then
            SQL_ID = " id "
        ElseIf Database_Mode = "MySQL" Then
            SQL_ID = " id "
        Else
            SQL_ID = " sub_id "
        End If
        Dim ds As DataSet = connect("select * from count_subcom where cus_id = '" & Replace(รหัสบุคคล, "'", "''") & "' order by " & SQL_ID)
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Items(i) matches row i only because the list was cleared at the top of this method.
            ListView2.Items.Add(ds.Tables(0).Rows(i)("id"))
            ListView2.Items(i).SubItems.Add(ds.Tables(0).Rows(i)("com"))
            If แสดงสีตามรายชื่อ = True Then
                ' Sheets on the machine named in com_use turn blue, but only while
                ' แสดงสีตามรายชื่อ is on.
                If com_use.Text = ds.Tables(0).Rows(i)("com") Then
                    ListView2.Items(i).ForeColor = Color.Blue
                End If
            End If

        Next


        Call ไปที่แผ่นสุดท้าย()

        ISbuSy = True
        ' Keeps row 0 and the last row and drops everything between. A 12-row grid loses 10 rows
        ' and keeps 2, and the five blanks below bring it to 7.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)

        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)
        ISbuSy = False
        ' Button1_Click is called directly with no sender or event args.
        Call Button1_Click(Nothing, Nothing)
        keychange = True
        Call SUM()
        Timerโพกัสแผ่น.Enabled = True
    End Sub
    Public Sub ไปที่แผ่นสุดท้าย()
        Try
            ' On an empty list the index is -1 and EnsureVisible throws; the error is swallowed.
            ListView2.EnsureVisible(ListView2.Items.Count - 1)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub selectLastRow()

        If STOP_GO = True Then Exit Sub
        ' NotGOTO is a one-shot skip: it is cleared and only this call is skipped.
        If NotGOTO = True Then NotGOTO = False : Exit Sub
        Dim Q As Integer = DG.Rows.Count - 1
        Dim number As Integer = 0
        ' Walks upward from the bottom while column 1 is empty. With 8 rows, where rows 5 to 7 are
        ' blank and row 4 is filled, number ends at 5, the first blank row. If the last row is
        ' filled, number stays 0.
        For k As Integer = 0 To Q
            If DG.Item(Q - k, 1) = "" Then
                number = Q - k
            Else
                Exit For
            End If
        Next

        Try
            DG.Select(number, 1)
            DG.ShowCell(number, 1)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub checkwrongcom()
        ' When ไม่แสดงแจ้งเตือน is set, the warning is hidden whatever the machines are.
        If ไม่แสดงแจ้งเตือน = True Then PanelEx7.Visible = False : Exit Sub
        If ชื่อเครื่องหลัก <> com_use.Text Then
            PanelEx7.Text = "คุณลืมเปลี่ยนเครื่อง " & ชื่อเครื่องหลัก & " >> " & com_use.Text & " "
            PanelEx7.Visible = True

        Else
            PanelEx7.Visible = False
        End If

    End Sub
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        ' The event also fires when the selection is cleared; that case does nothing.
        If ListView2.SelectedItems.Count <> 0 Then
            Call CHK_แทรก()

            ' Every item is reset to the base colour before the selected one is highlighted.
            For I As Integer = 0 To ListView2.Items.Count - 1

                ListView2.Items(I).BackColor = Color.LightSkyBlue

            Next I


            ListView2.SelectedItems(0).BackColor = Color.Cyan
            TextBoxX2.Text = ListView2.SelectedItems(0).SubItems(0).Text
            If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then

                Dim NORMAL_VIEW_SUMM As Boolean = False
                ' Full switching is allowed on a server: ISSERVERRRR, or an admin whose main IP
                ' label contains "server" in any letter case.
                If ISSERVERRRR = True Then
                    NORMAL_VIEW_SUMM = True
                ElseIf frmMain1.Label_IP_MAIN.Text.ToLower.IndexOf("server") <> -1 And program_login_mode = "admin" Then
                    NORMAL_VIEW_SUMM = True
                End If
                ' ปิดระบบดูเลขในหน้ากรอกตัวเลข overrides both cases above and forces the read-only
                ' view.
                If ปิดระบบดูเลขในหน้ากรอกตัวเลข = True Then NORMAL_VIEW_SUMM = False

                If NORMAL_VIEW_SUMM = False Then

                    ' Read-only view of another machine's sheet: entry is disabled and only
                    ' LOADแผ่น runs, so com_use is left unchanged.
                    PanelEx4.Visible = True
                    Panel_กรอกอย่างง่าย.Enabled = False
                    PanelEx4.Text = "คุณในเครื่อง  " & ListView2.SelectedItems(0).SubItems(1).Text & " สามารถดูเลข และ กรอกได้ในปุ่มนี้.."
                    If program_login_mode = "admin" Then
                        PanelEx4.Text &= "เลือก ปุ่มรวมความเห็น (Num+) เพื่อสลับดูยอดเลขของทุกๆเครื่อง"
                    End If
                    แผ่นที่ = ListView2.SelectedItems(0).SubItems(0).Text
                    SEARCH_COM = ListView2.SelectedItems(0).SubItems(1).Text
                    Sound_Arr = แผ่นที่
                    TimerPlaySoundArray.Enabled = True
                    Call LOADแผ่น()
                Else

                    ' Switches the working machine to the sheet's machine, then reloads the
                    ' customer, the data and the sheet list.
                    com_use.Text = ListView2.SelectedItems(0).SubItems(1).Text
                    ' The sheet number is captured now, because the reloads below run before it is
                    ' written back to แผ่นที่ and TextBoxX2.
                    Dim qq As String = ListView2.SelectedItems(0).SubItems(0).Text
                    Dim cusid As String = รหัสบุคคล
                    Dim cusname As String = ชื่อบุคคล
                    PanelEx4.Visible = False

                    loadcust()
                    Call Loaddata()
                    setcheckbutton()
                    แผ่นที่ = qq
                    รหัสบุคคล = รหัสบุคคล
                    ชื่อบุคคล = ชื่อบุคคล
                    TextBoxX1.Text = รหัสบุคคล
                    TextBoxX2.Text = qq
                    SEARCH_COM = com_use.Text
                    ' LOADแผ่นลูกค้า clears ListView2, so the selected item no longer exists after
                    ' this line.
                    Call LOADแผ่นลูกค้า()
                    checkwrongcom()
                    TextBoxX2.Text = qq
                    TextBoxX2.Focus()
                    ' Moves the caret to the end of the sheet-number box.
                    SendKeys.SendWait("{End}")
                End If
            Else
                ' The sheet is on the current machine, so entry is re-enabled and the sheet is
                ' loaded for editing.
                PanelEx4.Visible = False
                Panel_กรอกอย่างง่าย.Enabled = True
                แผ่นที่ = ListView2.SelectedItems(0).SubItems(0).Text
                SEARCH_COM = ListView2.SelectedItems(0).SubItems(1).Text
                Sound_Arr = แผ่นที่
                TimerPlaySoundArray.Enabled = True
                Call LOADแผ่น()
                TimerGoTORows.Enabled = True
            End If


        End If
    End Sub
    ''' <summary>
    ''' Shows the sheet แผ่นที่ of customer รหัสบุคคล on machine SEARCH_COM in the grid, one band
    ''' row before each run of the same Chanel.
    ''' </summary>
    Public Sub LOADแผ่น()
        debugSMS(6443)
        LOADding = True
        IS_INSERT = False
        ISbuSy = True
        Call หายอดlimit()
        ' Performs the same reset as LOADแผ่นลูกค้า: row 0 and the last row are kept, then five
        ' blanks are added.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)

        Dim dss() As DataRow = LottoModule.data_local.DataInDB.Select("C_Page = '" & Replace(แผ่นที่, "'", "''") & "' and C_Cust = '" & Replace(รหัสบุคคล, "'", "''") & "' and C_Com= '" & Replace(SEARCH_COM, "'", "''") & "'")


        Dim name2 As String = ""
        Dim j As Integer = 1
        DG.BeginUpdate()
        ' If no rows match, Button1_Click runs instead of the fill.
        If Not dss Is Nothing AndAlso dss.Length > 0 Then


            ' Records are written from row 1 down, over the blank rows. Each AddItem appends one
            ' row, so blanks stay at the bottom. j counts the band rows written so far. Example:
            ' records A and B are UP and C is DOWN. The UP band goes to row 1, A to row 2 and B to
            ' row 3. The DOWN band goes to row 4, and C goes to row 2+3=5.
            For QW As Integer = 0 To dss.Length - 1

                ' Bands are built only when the Chanel changes between neighbouring rows, so rows
                ' of one kind must come out of Select next to each other.
                If name2 <> dss(QW)("Chanel").ToString Then
                    name2 = dss(QW)("Chanel").ToString
                    Dim payfirst As String = ""

                    ' A Chanel other than the four constants gets a blank band, and its rows keep
                    ' their style.
                    If name2 = START_CUTCOM Then
                        payfirst = UP
                    End If
                    If name2 = START_CUTCOM2 Then
                        payfirst = DOWN
                    End If
                    If name2 = START_CUTCOM3 Then
                        payfirst = TOD
                    End If
                    If name2 = START_CUTCOM4 Then
                        payfirst = GROUP
                    End If

                    DG.AddItem("")
                    DG(QW + j, 1) = payfirst
                    DG(QW + j, 2) = payfirst
                    DG(QW + j, 3) = payfirst
                    DG(QW + j, 4) = payfirst
                    DG(QW + j, 5) = payfirst
                    DG(QW + j, 6) = payfirst
                    DG(QW + j, 7) = payfirst
                    DG(QW + j, 8) = payfirst
                    DG(QW + j, 9) = payfirst

                    ' The band repeats the paytype in all nine cells, so merging shows it as one
                    ' locked strip.
                    DG.Rows(QW + j).AllowMerging = True
                    DG.Rows(QW + j).AllowEditing = False
                    j = j + 1
                End If
                DG.AddItem("")
                DG(QW + j, 1) = dss(QW)("N1").ToString
                DG(QW + j, 2) = ""
                DG(QW + j, 3) = dss(QW)("Price1").ToString
                DG(QW + j, 4) = dss(QW)("Mode").ToString
                DG(QW + j, 5) = dss(QW)("Price2").ToString
                DG(QW + j, 6) = dss(QW)("C_time").ToString
                DG(QW + j, 7) = ""
                DG(QW + j, 8) = ""
                DG(QW + j, 9) = dss(QW)("server_time").ToString
                ' The row style is looked up by the paytype plus the suffix สีเบอร์3.
                If name2 = START_CUTCOM Then
                    DG.Rows(QW + j).Style = DG.Styles(UP & "สีเบอร์3")
                ElseIf name2 = START_CUTCOM2 Then
                    DG.Rows(QW + j).Style = DG.Styles(DOWN & "สีเบอร์3")
                ElseIf name2 = START_CUTCOM3 Then
                    DG.Rows(QW + j).Style = DG.Styles(TOD & "สีเบอร์3")
                ElseIf name2 = START_CUTCOM4 Then
                    DG.Rows(QW + j).Style = DG.Styles(GROUP & "สีเบอร์3")
                End If

            Next
        Else
            Call Button1_Click(Nothing, Nothing)
        End If

        DG.EndUpdate()
        ISbuSy = False
        keychange = True
        Call SUM()
        LOADding = False
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The timer is stopped first, so the focus happens only once.
        Timerโพกัสแผ่น.Enabled = False
        TextBoxX2.Focus()
    End Sub
    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX2.TextChanged

    End Sub

    Private Sub เมนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เมนToolStripMenuItem.Click
        ' The print items are enabled only once a customer id is set, and their labels then carry
        ' the customer's name.
        If typecsutid = "" Then
            ToolStripMenuItem1.Text = "พิมพ์ใบรวม"
            ToolStripMenuItem1.Enabled = False
            ToolStripMenuItem5.Text = "พิมพ์ใบตอบแชร์"
            ToolStripMenuItem5.Enabled = False
        Else
            ToolStripMenuItem1.Text = "พิมพ์ใบรวม" & " " & typecsutname
            ToolStripMenuItem1.Enabled = True
            ToolStripMenuItem5.Text = "พิมพ์ใบตอบแชร์ (" & typecsutname & ")"
            ToolStripMenuItem5.Enabled = True

        End If
    End Sub
    Private Sub ALT_F1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F1.Click
        ' Each Alt handler needs a chosen customer. Without one, it warns and sends focus back to
        ' the customer box.
        If typecsutid = "" Then

            MessageBox.Show("คุณยังไม่ได้เลือก ลูกค้า")
            TextBoxX1.Focus()
            Exit Sub

        End If
        ' BeforeReport runs with the paytype and the customer id before the dialog opens modally
        ' in DEL mode.
        Call BeforeReport(START_CUTCOM, typecsutid)
        SELECT_CUST = typecsutname


        Dim x As New Frm2UP
        x.MODE = "DEL"
        x.ShowDialog()
    End Sub
    Private Sub ALT_F2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F2.Click
        If typecsutid = "" Then

            MessageBox.Show("คุณยังไม่ได้เลือก ลูกค้า")
            TextBoxX1.Focus()
            Exit Sub

        End If
        Call BeforeReport(START_CUTCOM2, typecsutid)
        SELECT_CUST = typecsutname

        Dim x As New Frm3UP
        x.MODE = "DEL"
        x.ShowDialog()
    End Sub
    Private Sub ALT_F3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F3.Click
        If typecsutid = "" Then

            MessageBox.Show("คุณยังไม่ได้เลือก ลูกค้า")
            TextBoxX1.Focus()
            Exit Sub

        End If
        Call BeforeReport(START_CUTCOM3, typecsutid)
        SELECT_CUST = typecsutname

        Dim x As New Frm2Down
        x.MODE = "DEL"
        x.ShowDialog()
    End Sub
    Private Sub ALT_F4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALT_F4.Click
        If typecsutid = "" Then

            MessageBox.Show("คุณยังไม่ได้เลือก ลูกค้า")
            TextBoxX1.Focus()
            Exit Sub

        End If
        Call BeforeReport(START_CUTCOM2, typecsutid)
        SELECT_CUST = typecsutname

        Dim x As New Frm3Down
        x.MODE = "DEL"
        x.ShowDialog()
    End Sub


End Class
