' Handles the customer code box, the page box, the customer and page lists, and mouse actions on
' the grid DG that insert or delete rows. Picking a customer in ListView1 sets รหัสบุคคล and calls
' LOADแผ่นลูกค้า, which fills ListView2 with that customer's pages and resets DG. A page typed
' into TextBoxX2 goes through Enterแผ่น, which highlights or adds it in ListView2 and loads it.
' DG_MouseEnterCell and DG_MouseLeaveCell keep SELECTROW and SELECTMODE current, and DG_MouseClick
' acts on them. ssshowErr is set by the Enter key and consumed when a box loses focus.
Imports System.Runtime.InteropServices
Imports System.Threading.Thread
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports C1.C1Excel
Imports AxWMPLib
Imports WMPLib
Imports MySql.Data.MySqlClient


Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The marks in columns 7 and 8 that a click turns into inserting or deleting the row.
    Private Const C_D As String = "Ins"
    Private Const C_U As String = "Del"
    ' The table the rows of this form are saved to.
    Private Const มาตราฐาน_TB As String = "list_no"

    ''' <summary>
    ''' The MySQL database that holds the customer table.
    ''' </summary>
    Private ReadOnly Property ชื่อฐานข้อมูล As String
        Get
            Return MSSQL.MysqlDatabase
        End Get
    End Property


    ''' <summary>
    ''' Serves both boxes and tells them apart by sender.Name. TextBoxX2_KeyDown sets ssshowErr on
    ''' Enter, and each branch clears it after use, so the empty-page prompt appears only after
    ''' Enter and not on a plain tab or click away.
    ''' </summary>
    Private Sub TextBoxX2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.LostFocus, TextBoxX2.LostFocus
        If sender.Name = TextBoxX1.Name Then
            ' The code is entered again only when it differs from LastCust, so leaving the box
            ' without editing it does not reload the customer.
            If TextBoxX1.Text <> "" And TextBoxX1.Text <> LastCust Then Enterรหัส(ssshowErr)
            ssshowErr = False
        End If
        If sender.Name = TextBoxX2.Name Then
            If TextBoxX1.Text <> "" Then
                ' A page is handled only when a customer code is present. An empty page still
                ' reaches Enterแผ่น so the prompt can show when ssshowErr is True.
                If TextBoxX2.Text = "" Or TextBoxX2.Text <> LastPage Then Enterแผ่น(ssshowErr)
                ssshowErr = False
            End If
        End If
        TextBoxX1.Text = Trim(TextBoxX1.Text)
        If sender.Name = TextBoxX1.Name Then
            ' When ISfocus is set, the typed text is replaced by the stored value, and the flag is
            ' cleared so this happens once.
            If ISfocus = True Then
                TextBoxX1.Text = รหัสบุคคล
                ISfocus = False
            End If
        End If
        If sender.Name = TextBoxX2.Name Then
            If ISfocus = True Then
                TextBoxX2.Text = แผ่นที่
                ISfocus = False
            End If
        End If
        CHK_แทรก()

    End Sub
    Public Sub CHK_PAGE()
        ' Looks for a lotto_pay row with the same customer, page and com_use.Text. Any match only
        ' shows a warning; the caller goes on loading the page. Appending "" turns a Nothing value
        ' into an empty string before escaping.
        Dim d As DataSet = connect("select `CheckBill_STA` from `lotto_pay` where `CUST_ID`='" & MySqlHelper.EscapeString(รหัสบุคคล & "") & "' and `PAGE`='" & MySqlHelper.EscapeString(แผ่นที่ & "") & "' and `TYPE_COM`='" & MySqlHelper.EscapeString(com_use.Text & "") & "'")
        If d.Tables(0).Rows.Count <> 0 Then

            MessageBox.Show("พบการบันทึกหน้านี้แล้ว", "Information...", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub
    Public Sub Enterแผ่น(Optional ByVal showErr As Boolean = False)

        ' An empty page exits quietly unless showErr is True. A non-numeric page always shows a
        ' message and returns focus to the box. IsNumeric also accepts values such as "1.5".
        If TextBoxX2.Text = "" Then
            If showErr Then MessageBox.Show("กรุณาระบุแผ่น")
            Exit Sub
        ElseIf Not IsNumeric(TextBoxX2.Text) Then
            MessageBox.Show("แผ่น ต้องเป็นตัวเลข")
            TextBoxX2.Focus()
            Exit Sub
        End If
        PanelEx4.Visible = False
        Panel_กรอกอย่างง่าย.Enabled = True
        CHK_แทรก()
        Dim IsFIND As Boolean = False
        For i As Integer = 0 To ListView2.Items.Count - 1
            ' A match needs both the page number and com_use.Text, so the same page under another
            ' TYPE_COM is a separate list entry.
            If ListView2.Items(i).SubItems(0).Text = TextBoxX2.Text And ListView2.Items(i).SubItems(1).Text = com_use.Text Then
                IsFIND = True
                แผ่นที่ = ListView2.Items(i).SubItems(0).Text
                SEARCH_COM = ListView2.Items(i).SubItems(1).Text
                For j = 0 To ListView2.Items.Count - 1
                    ListView2.Items(j).BackColor = Color.LightSkyBlue
                Next
                ListView2.Items(i).BackColor = Color.Cyan
                Exit For
            End If
        Next
        ' A page not in the list is added and highlighted. Only new pages are checked with
        ' CHK_PAGE, and the check runs before LOADแผ่น.
        If IsFIND = False Then
            For j = 0 To ListView2.Items.Count - 1
                ListView2.Items(j).BackColor = Color.LightSkyBlue
            Next
            With ListView2
                .Items.Add(TextBoxX2.Text)
                .Items(.Items.Count - 1).SubItems.Add(com_use.Text)
                .Items(.Items.Count - 1).BackColor = Color.Cyan
            End With
            แผ่นที่ = TextBoxX2.Text
            SEARCH_COM = com_use.Text
            CHK_PAGE()
            LOADแผ่น()
            DG.Focus()
            TimerGoTORows.Enabled = True
        Else
            LOADแผ่น()
            DG.Focus()
            TimerGoTORows.Enabled = True
        End If
        ' When the simple entry panel is shown, the timer started just above is stopped and focus
        ' goes to Tnum instead of the grid.
        If Panel_กรอกอย่างง่าย.Visible = True Then
            TimerGoTORows.Enabled = False
            Tnum.Focus()
        End If
        SET_CUST_color()
    End Sub
    Private Sub TextBoxX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX2.KeyDown
        ' Enter moves focus to DG, which fires LostFocus with error display enabled.
        If e.KeyData = Keys.Enter Then
            ssshowErr = True
            DG.Focus()
        Else
            Dim line As String = ""
            ' KeyData includes modifier keys, so Shift+1 does not equal D1 and gets no sound.
            If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
                line = "1"
            ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
                line = "2"
            ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
                line = "3"
            ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
                line = "4"
            ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
                line = "5"
            ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
                line = "6"
            ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
                line = "7"
            ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
                line = "8"
            ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
                line = "9"
            ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
                line = "0"
            ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
                line = "."
            End If
            ' Keys not matched above leave line empty and play nothing.
            If line <> "" Then
                n = line
                StartThreadSound()
            End If
        End If
    End Sub

    Private Sub DG_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseEnterCell

        ' Only columns 7 and 8 change the state. For example, entering row 3, column 8 while it
        ' shows C_U sets SELECTROW to 3 and SELECTMODE to C_U.
        If e.Col = 7 Then
            If CStr(DG(e.Row, 7)) = C_D Then
                SELECTROW = e.Row
                SELECTMODE = C_D
            Else
                SELECTROW = 0
                SELECTMODE = ""

            End If
        End If
        If e.Col = 8 Then
            If CStr(DG(e.Row, 8)) = C_U Then
                SELECTROW = e.Row
                SELECTMODE = C_U
            Else
                SELECTROW = 0
                SELECTMODE = ""
            End If
        End If
    End Sub

    Private Sub DG_MouseLeaveCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseLeaveCell
        ' Clearing on leave means a click acts only while the pointer is over a marked cell.
        SELECTROW = 0
        SELECTMODE = ""
    End Sub

    ''' <summary>
    ''' The row comes from SELECTROW as set by the enter and leave handlers, not from the click
    ''' position.
    ''' </summary>
    Private Sub DG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DG.MouseClick
        If Server_STATUS = "ON" And program_login_mode <> "ADMIN" Then
            MessageBox.Show("มีการเปิดใช้งานทางไกล..ไม่สามารถใช้โปรแกรมได้", "Information...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If SELECTMODE = C_U Then
            Dim y As Integer = SELECTROW
            ' The prompt joins columns 1 to 5 of the row. Column 6 holds the ID used to delete it.
            If MessageBox.Show("คุณต้องการลบเลขชุด รอบที่ :" & DG(y, 1) & DG(y, 2) & DG(y, 3) & DG(y, 4) & DG(y, 5) & "  คำนวณหรือไม่", C_U, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Call connect("delete from `" & มาตราฐาน_TB & "` where `ID`='" & MySqlHelper.EscapeString(DG(y, 6) & "") & "' and `TYPE_COM`='" & MySqlHelper.EscapeString(com_use.Text & "") & "'")
                ' Matching rows are also removed from the local table. AcceptChanges drops them
                ' for good rather than leaving them in the Deleted state.
                Dim drs() As DataRow = data_local.DataInDB.Select("ID='" & DG(y, 6) & "'")
                If Not drs Is Nothing AndAlso drs.Length > 0 Then
                    Dim i As Integer
                    For i = 0 To drs.Length - 1
                        drs(i).Delete()
                    Next

                    data_local.DataInDB.AcceptChanges()
                End If
                DG.RemoveItem(y)

                ' Counts rows from 1 onward whose columns 1 to 6 are all empty.
                Dim xxx As Integer = 0
                For k As Integer = 1 To DG.Rows.Count - 1
                    If (DG.Item(k, 1) = "") And (DG.Item(k, 2) = "") And (DG.Item(k, 3) = "") And (DG.Item(k, 4) = "") And (DG.Item(k, 5) = "") And (DG.Item(k, 6) = "") Then
                        xxx += 1
                    End If
                Next
                ' Keeps at least six blank rows. For example, if two remain, four are added.
                If xxx < 6 Then
                    DG.Rows.Add(6 - xxx)
                End If
                keychange = True
                SUM()
            End If
        ElseIf SELECTMODE = C_D Then
            ' AddItem at x puts a blank row above the marked row, pushing that row to x + 1. The
            ' new row gets "0" in column 1, and the Right key moves editing to column 2.
            Dim x As Integer = SELECTROW
            DG.Select(x + 1, 1)
            DG.AddItem("", x)

            IS_INSERT = True
            DG.Item(x, 1) = "0"
            DG.Select(x, 1)
            SendKeys.Send("{right}")
        End If
    End Sub

    Private Sub ListView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        If ListView1.SelectedItems.Count > 0 Then
            ' Does the same steps as ListView1_SelectedIndexChanged, but only for a single-item
            ' list. Clicking an item that is already selected does not change the selection, so
            ' without this the list would not reload.
            If ListView1.Items.Count = 1 Then
                CHK_แทรก()

                For j = 0 To ListView1.Items.Count - 1
                    ListView1.Items(j).BackColor = Color.LightSkyBlue
                Next
                ListView1.SelectedItems(0).BackColor = Color.Cyan
                รหัสบุคคล = ListView1.SelectedItems(0).SubItems(0).Text
                typecsutid = ListView1.SelectedItems(0).SubItems(0).Text
                typecsutname = ListView1.SelectedItems(0).SubItems(1).Text
                TextBoxX1.Text = ListView1.SelectedItems(0).SubItems(0).Text
                TextBoxX2.Text = ""
                แผ่นที่ = ""
                SEARCH_COM = ""
                LOADแผ่นลูกค้า()
            End If
        End If

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then

            CHK_แทรก()
            For j = 0 To ListView1.Items.Count - 1
                ListView1.Items(j).BackColor = Color.LightSkyBlue
            Next
            ListView1.SelectedItems(0).BackColor = Color.Cyan
            รหัสบุคคล = ListView1.SelectedItems(0).SubItems(0).Text
            typecsutid = ListView1.SelectedItems(0).SubItems(0).Text
            typecsutname = ListView1.SelectedItems(0).SubItems(1).Text
            TextBoxX1.Text = ListView1.SelectedItems(0).SubItems(0).Text
            TextBoxX2.Text = ""


            แผ่นที่ = ""
            SEARCH_COM = ""
            LOADแผ่นลูกค้า()
        End If
    End Sub

    Public Sub LOADแผ่นลูกค้า()

        ListView2.Items.Clear()

        Dim ds As DataSet = connect("select * from `" & ชื่อฐานข้อมูล & "`.`customer` where `CUST_ID`='" & MySqlHelper.EscapeString(รหัสบุคคล & "") & "'")

        ' If the customer has no row, the previous typecsutname is kept.
        If ds.Tables(0).Rows.Count <> 0 Then
            typecsutname = ds.Tables(0).Rows(0).Item("CUST_NAME")
        End If


        ' Lists all of the customer's pages for every TYPE_COM, ordered by PAGE. Index i lines up
        ' with the list because it was cleared first.
        Dim d As DataSet = connect("SELECT `PAGE`,`TYPE_COM` FROM `lotto_pay` WHERE `CUST_ID`='" & MySqlHelper.EscapeString(รหัสบุคคล & "") & "' order by `PAGE`")

        For i = 0 To d.Tables(0).Rows.Count - 1

            ListView2.Items.Add(d.Tables(0).Rows(i).Item("PAGE"))

            ListView2.Items(i).SubItems.Add(d.Tables(0).Rows(i).Item("TYPE_COM"))

            If แสดงสีตามรายชื่อ Then
                If com_use.Text = d.Tables(0).Rows(i).Item("TYPE_COM") Then ListView2.Items(i).ForeColor = Color.Blue

            End If
        Next
        ISbuSy = True
        ' Keeps row 0 and the last row, then adds five blank rows. For example, 10 rows become 2,
        ' then 7. ISbuSy stays True while this is done.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)

        ISbuSy = False

        ' Button1_Click is called directly with Nothing for both arguments.
        Button1_Click(Nothing, Nothing)

        keychange = True
        SUM()

        Timer2.Enabled = True

    End Sub

End Class
