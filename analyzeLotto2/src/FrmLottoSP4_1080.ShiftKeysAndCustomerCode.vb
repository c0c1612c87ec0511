' Event handlers on this form open category dialogs, print a combined summary, and look up or add
' the code typed into TextBoxX1. Each SF handler calls BeforeReport and then opens one dialog
' modally with MODE set to "KEY". SF9 runs the eight SF dialogs in a row with PrintOnly set,
' between PrintReport.PrintSumStart and PrintSumEnd. Enterรหัส searches ListView1 for the code;
' when there is no match, FormAddCust can add a Shop row. The key and focus handlers store a name
' in the shared field n before calling StartThreadSound.
Imports MySql.Data.MySqlClient


Imports System.Runtime.InteropServices
Imports System.Management

Imports DevComponents.DotNetBar
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' SF1 to SF8 share one pattern: BeforeReport runs first, then MODE is set before ShowDialog,
    ''' which blocks until that dialog closes.
    ''' </summary>
    Private Sub SF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF1.Click
        BeforeReport("2UP", "")
        Dim dlg As New Frm2UP
        dlg.MODE = "KEY" 'KEY
        dlg.ShowDialog()
    End Sub

    Private Sub SF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF2.Click
        BeforeReport(DOWN, "")
        Dim dlg As New Frm3UP
        dlg.MODE = "KEY" 'KEY
        dlg.ShowDialog()
    End Sub

    Private Sub SF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF3.Click
        BeforeReport(TOD, "")
        Dim dlg As New Frm2Down
        dlg.MODE = "KEY" 'KEY
        dlg.ShowDialog()
    End Sub
    Private Sub SF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF4.Click
        BeforeReport("2DOWN", "")
        Dim dlg As New Frm3Down
        dlg.MODE = "KEY" 'KEY
        dlg.ShowDialog()
    End Sub
    Private Sub SF5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF5.Click
        BeforeReport("2TOD", "")
        Dim dlg As New Frm2Tod
        dlg.MODE = "KEY" 'KEY
        dlg.ShowDialog()
    End Sub

    Private Sub SF6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF6.Click
        BeforeReport(GROUP, "")
        Dim dlg As New Frm3Tod
        dlg.MODE = "KEY" 'KEY
        dlg.ShowDialog()
    End Sub
    Private Sub SF7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF7.Click
        BeforeReport("2UP", "")
        Dim dlg As New FrmRunUP
        dlg.MODE = "KEY" 'KEY
        dlg.ShowDialog()
    End Sub

    Private Sub SF8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF8.Click
        BeforeReport("2DOWN", "")
        Dim dlg As New FrmRunDown
        dlg.MODE = "KEY" 'KEY
        dlg.ShowDialog()
    End Sub
    Private Sub SF9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF9.Click
        ' FormSelectReportType is the default instance. If IS_OK is false, nothing runs, not even
        ' BeforeReport.
        FormSelectReportType.ShowDialog()
        If Not FormSelectReportType.IS_OK Then
            Exit Sub
        End If
        BeforeReport("", "")
        FormWait.Show()
        FormWait.ProgressBarX1.Value = 0
        ' Eight dialogs follow, and each is followed by one increment, so the bar ends at exactly
        ' 8, its Maximum.
        FormWait.ProgressBarX1.Maximum = 8
        ' PrintSumStart must come before the first PrintOnly dialog, and PrintSumEnd after the
        ' last. Because ShowDialog is modal, the eight dialogs run strictly one after another.
        PrintReport.PrintSumStart()


        Dim dlg As Frm2UP = New Frm2UP
        dlg.MODE = "KEY" 'KEY
        dlg.PrintOnly = True
        dlg.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim dlg2 As Frm2Down = New Frm2Down
        dlg2.MODE = "KEY"
        dlg2.PrintOnly = True
        dlg2.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim dlg3 As Frm3UP = New Frm3UP
        dlg3.MODE = "KEY"
        dlg3.PrintOnly = True
        dlg3.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim dlg4 As Frm3Down = New Frm3Down
        dlg4.MODE = "KEY"
        dlg4.PrintOnly = True
        dlg4.ShowDialog()
        FormWait.ProgressBarX1.Value += 1
        Dim dlg5 As Frm2Tod = New Frm2Tod
        dlg5.MODE = "KEY"
        dlg5.PrintOnly = True
        dlg5.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim dlg6 As Frm3Tod = New Frm3Tod
        dlg6.MODE = "KEY"
        dlg6.PrintOnly = True
        dlg6.ShowDialog()


        FormWait.ProgressBarX1.Value += 1
        Dim dlg7 As FrmRunUP = New FrmRunUP
        dlg7.MODE = "KEY" 'KEY
        dlg7.PrintOnly = True
        dlg7.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim dlg8 As FrmRunDown = New FrmRunDown
        dlg8.MODE = "KEY" 'KEY
        dlg8.PrintOnly = True
        dlg8.ShowDialog()
        FormWait.ProgressBarX1.Value += 1
        FormWait.Close()
        ' Radio1.Checked is read from the select dialog's default instance after it closed, so it
        ' keeps the choice made at the start.
        PrintReport.PrintSumEnd(FormSelectReportType.Radio1.Checked)
    End Sub
    Private Sub ยอดรวมอนดบสงสดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยอดรวมอนดบสงสดToolStripMenuItem.Click
        BeforeReport("", "")
        Dim dlg As New FrmTOP_OLD
        ' The dialog receives whatever com_use currently shows.
        dlg.COMMNOO = com_use.Text
        dlg.ShowDialog()
    End Sub

    Private Sub ยอดรวมสงออกToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยอดรวมสงออกToolStripMenuItem.Click
        BeforeReport("", "")
        Dim dlg As New FrmTOPSend
        dlg.ShowDialog()
    End Sub

    Private Sub ตงคาหวกระดาษToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ตงคาหวกระดาษToolStripMenuItem.Click
        FrmSettingsHead.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        เมนToolStripMenuItem.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Reuses the menu handler; it ignores sender and e, so passing Nothing is harmless.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ยอดรวมอนดบสงสดToolStripMenuItem_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Walks i from 1 to DG.Rows.Count - 1, so index 0 is never read. rad carries the current
    ''' section from one i to the next. A marker value in Item(i, 1) sets the section, and later
    ''' entries are zeroed according to that section.
    ''' </summary>
    Public Sub Clear3TOD()
        Dim rad As String = ""
        Dim g As Integer = Me.DG.Rows.Count
        For i As Integer = 1 To g - 1
            ' Marker checks come before the section rules in this ElseIf chain, so a marker entry
            ' is never zeroed. An empty Item(i, 1) leaves rad unchanged.
            If Me.DG.Item(i, 1) = UP Then
                rad = "2UP"
            ElseIf Me.DG.Item(i, 1) = DOWN Then
                rad = "2DOWN"
            ElseIf Me.DG.Item(i, 1) = TOD Then
                rad = "2TOD"
            ElseIf Me.DG.Item(i, 1) = GROUP Then
                rad = "3TOD"
            ElseIf Me.DG.Item(i, 1) = "" Then
                GoTo 15
            ElseIf rad = "2UP" Then
                If Me.DG.Item(i, 4) <> Nothing Then
                    ' Example: after an UP marker, an entry with Item(i, 1) = "123" and Item(i, 4)
                    ' = "all" gets Item(i, 5) = 0. The comparison is case-insensitive because of
                    ' ToUpper.
                    If CStr(Me.DG.Item(i, 4)).ToUpper = "ALL" And CStr(Me.DG.Item(i, 1)).Length = 3 Then
                        Me.DG.Item(i, 5) = 0
                    End If
                End If
            ElseIf rad = "2TOD" Then
                ' Under 2TOD, any 3-character Item(i, 1) zeroes Item(i, 3). Entries under the
                ' 2DOWN and 3TOD sections are never changed.
                If CStr(Me.DG.Item(i, 1)).Length = 3 Then
                    Me.DG.Item(i, 3) = 0
                End If
            End If
15:
        Next
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Me.Close()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        FrmSettingsHead.ShowDialog()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ยอดรวมสงออกToolStripMenuItem_Click(Nothing, Nothing)
    End Sub
    Private Sub F10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' The two branches are exact inverses: they move the panel by 260 pixels and resize it by
        ' 260. Example: a width of 1000 becomes 740 when Panel3 shows and 1000 again when it
        ' hides.
        If Panel3.Visible = False Then
            Panel3.Visible = True
            Panel_กรอกอย่างง่าย.Location = New Point(260, Panel_กรอกอย่างง่าย.Location.Y)
            Panel_กรอกอย่างง่าย.Size = New Size(Panel_กรอกอย่างง่าย.Width - 260, Panel_กรอกอย่างง่าย.Height)
        Else
            Panel3.Visible = False
            Panel_กรอกอย่างง่าย.Location = New Point(3, Panel_กรอกอย่างง่าย.Location.Y)
            Panel_กรอกอย่างง่าย.Size = New Size(Panel_กรอกอย่างง่าย.Width + 260, Panel_กรอกอย่างง่าย.Height)
        End If
    End Sub

    Public Sub Enterรหัส(Optional showErr As Boolean = False)
        ' Single quotes are stripped here. Because of that, typecsutid can be put into the INSERT
        ' below without escaping.
        TextBoxX1.Text = Trim(TextBoxX1.Text)
        TextBoxX1.Text = TextBoxX1.Text.Replace("'", "")
        If TextBoxX1.Text.IndexOf("-") <> -1 Then
            MessageBox.Show("ห้ามใช้เครื่องหมาย - ")
            Exit Sub
        End If
        If TextBoxX1.Text.IndexOf("*") <> -1 Then
            MessageBox.Show("ห้ามใช้เครื่องหมาย * ")
            Exit Sub
        End If
        ' An empty code shows a message only when showErr is true; it always exits silently
        ' otherwise. The "-", "*" and "NGO" checks always show a message.
        If TextBoxX1.Text = "" Then
            If showErr Then MessageBox.Show("กรุณาใส่ชื่อต่อก่อนค่ะ")
            Exit Sub
        End If
        If TextBoxX1.Text = "NGO" Then
            MessageBox.Show("สงวนสิทธิ์ :NGO นี้ตั้งไว้เพื่อ Seeding ประมาณ 120 นาที")
            Exit Sub
        End If
        typecsutid = TextBoxX1.Text
        loadcust()
        Dim isfound As Boolean = False
        Dim li As Integer = 0
        ' The loop does not stop at a match. With duplicate codes, the last match sets li and
        ' typecsutname. Each match recolours every item first, so only the last match stays Cyan.
        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text() = TextBoxX1.Text Then
                isfound = True
                li = i
                typecsutname = ListView1.Items(i).SubItems(1).Text
                ListView1.EnsureVisible(i)
                For j As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(j).BackColor = Color.LightSkyBlue
                Next
                ListView1.Items(i).BackColor = Color.Cyan
            End If
        Next
        ' With no match, FormAddCust is opened with the typed code. If the user confirms, a list
        ' item and a Shop row are added. If the user cancels, both text boxes go back to the
        ' previous รหัสบุคคล and แผ่นที่.
        If Not isfound Then
            FormAddCust.รหัส = typecsutid
            FormAddCust.ShowDialog()
            If FormAddCust.ISOK Then
                For j As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(j).BackColor = Color.LightSkyBlue
                Next
                รหัสบุคคล = typecsutid
                typecsutname = FormAddCust.TextBox1.Text
                แผ่นที่ = ""
                With ListView1
                    .Items.Add(typecsutid)
                    .Items(.Items.Count - 1).SubItems.Add(FormAddCust.TextBox1.Text)

                    .Items(.Items.Count - 1).BackColor = Color.Cyan
                End With
                ' The name and address have their quotes doubled; typecsutid is already
                ' quote-free. F_No1 is always written as 1.
                connect("INSERT INTO Shop(S_Id,S_Name,S_Add,F_No1)" & " VALUES(" & "'" & typecsutid & "','" & FormAddCust.TextBox1.Text.Replace("'", "''") & "','" & FormAddCust.TextBox2.Text.Replace("'", "''") & "',1)")
                LOG("เพิ่มรายชื่อใหม่ ชื่อ = " & typecsutid & "รหัส = " & FormAddCust.TextBox1.Text, True)
                TextBoxX2.Text = ""
                TextBoxX2.Focus()
                ' custt is refreshed from ZZCustomer only after a new entry is added.
                custt = connect("SELECT MAX(No1) As[no] FROM ZZCustomer")
                LOADแผ่นลูกค้า()
            Else
                ' This restores the previous code and re-highlights its item. If that code is not
                ' in the list, no item stays highlighted.
                TextBoxX1.Text = รหัสบุคคล
                TextBoxX2.Text = แผ่นที่
                For j As Integer = 0 To ListView1.Items.Count - 1
                    If ListView1.Items(j).SubItems(0).Text() = รหัสบุคคล Then
                        ListView1.Items(j).BackColor = Color.Cyan
                        ListView1.EnsureVisible(j)
                        typecsutname = ListView1.Items(j).SubItems(1).Text
                        Exit For
                    End If
                Next
            End If
        Else
            รหัสบุคคล = TextBoxX1.Text
            แผ่นที่ = ""
            TextBoxX2.Text = ""
            TextBoxX2.Focus()
            LOADแผ่นลูกค้า()
        End If
    End Sub
    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX1.KeyDown
        ' Enter sets ssshowErr and moves focus to TextBoxX2. Exit Sub keeps Enter from falling
        ' into the sound mapping below.
        If e.KeyData = Keys.Enter Then
            ssshowErr = True
            TextBoxX2.Focus()
            Exit Sub
        End If
        Dim กกก As String = ""
        ' KeyData includes modifier keys, so for example Shift+1 matches none of these. e.Handled
        ' is never set, so the digit is still typed into the box.
        If e.KeyData = Keys.D1 Or e.KeyData = Keys.NumPad1 Then
            กกก = "UP"
        ElseIf e.KeyData = Keys.D2 Or e.KeyData = Keys.NumPad2 Then
            กกก = "DOWN"
        ElseIf e.KeyData = Keys.D3 Or e.KeyData = Keys.NumPad3 Then
            กกก = "TOD"
        ElseIf e.KeyData = Keys.D4 Or e.KeyData = Keys.NumPad4 Then
            กกก = "GROUP"
        ElseIf e.KeyData = Keys.D5 Or e.KeyData = Keys.NumPad5 Then
            กกก = "CLICK-UP"
        ElseIf e.KeyData = Keys.D6 Or e.KeyData = Keys.NumPad6 Then
            กกก = "3หลัง"
        ElseIf e.KeyData = Keys.D7 Or e.KeyData = Keys.NumPad7 Then
            กกก = "CLICK-DOWN"
        ElseIf e.KeyData = Keys.D8 Or e.KeyData = Keys.NumPad8 Then
            กกก = "Add-5"
        ElseIf e.KeyData = Keys.D9 Or e.KeyData = Keys.NumPad9 Then
            กกก = "ADD-5 DOWN"
        ElseIf e.KeyData = Keys.D0 Or e.KeyData = Keys.NumPad0 Then
            กกก = "CopyUpDown"
        ElseIf e.KeyData = Keys.OemPeriod Or e.KeyData = Keys.Decimal Then
            กกก = "UPDOWN"
        End If
        ' An empty กกก means the key was not mapped, and StartThreadSound is not called.
        If กกก <> "" Then
            n = กกก
            Me.StartThreadSound()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves both text boxes. Tag = "CUS" picks the TextBoxX1 branch, and any other
    ''' Tag is treated as TextBoxX2. Tag and SelectAll are reached late-bound through the Object
    ''' sender.
    ''' </summary>
    Private Sub TextBoxX2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.GotFocus, TextBoxX2.GotFocus
        If sender.Tag = "CUS" Then
            ' The value is saved on entry, before any editing, as LastCust or LastPage.
            LastCust = TextBoxX1.Text
            n = "UO"
            Me.StartThreadSound()
        Else
            LastPage = TextBoxX2.Text
            n = "UO1"
            Me.StartThreadSound()
        End If
        ISfocus = True
        sender.SelectAll()
        CHK_แทรก()
    End Sub

End Class
