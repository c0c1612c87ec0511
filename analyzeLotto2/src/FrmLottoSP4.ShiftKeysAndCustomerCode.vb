' Event handlers for the main lottery form's shortcut buttons, report menus, customer-code entry
' and entry-box focus and key sounds. Each of the eight shortcut handlers calls BeforeReport with
' a category label, then opens one report form modally with the form's current MODE; SF9 runs all
' eight in print-only mode behind a progress window. Enterรหัส validates the typed customer code,
' selects the matching ListView1 row, or adds a new customer through FormAddCust and the cust
' table. The key and focus handlers pick a wave file name into the shared field n before calling
' StartThreadSound.
Imports System.Data.OleDb
Imports System.Data
Imports System.Media
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Each shortcut handler passes a category label to BeforeReport before the report form is
    ''' built, and copies MODE so the report uses the same mode as this form. SF7 reuses the
    ''' "บน-ตรง" label of SF1, and SF8 the "ล่าง-โต๊ด" label of SF4.
    ''' </summary>
    Private Sub SF1_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF1.Click
        BeforeReport("บน-ตรง", "")

        Dim frm As New Frm2UP
        frm.MODE = MODE
        frm.ShowDialog()
    End Sub

    Private Sub SF2_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF2.Click
        'บน-โต๊ด
        BeforeReport("บน-โต๊ด", "")
        Dim frm As New Frm3UP
        frm.MODE = MODE
        frm.ShowDialog()
    End Sub

    Private Sub SF3_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF3.Click
        BeforeReport("ล่าง-ตรง", "")
        Dim frm As New Frm2Down
        frm.MODE = MODE
        frm.ShowDialog()
    End Sub

    Private Sub SF4_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF4.Click
        BeforeReport("ล่าง-โต๊ด", "")
        Dim frm As New Frm3Down
        frm.MODE = MODE
        frm.ShowDialog()
    End Sub

    Private Sub SF5_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF5.Click
        BeforeReport("2ตัวโต๊ด", "")
        Dim frm As New Frm2tod
        frm.MODE = MODE
        frm.ShowDialog()
    End Sub

    Private Sub SF6_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF6.Click
        BeforeReport("3ตัวโต๊ด", "")
        Dim frm As New Frm3tod
        frm.MODE = MODE
        frm.ShowDialog()
    End Sub

    Private Sub SF7_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF7.Click
        BeforeReport("บน-ตรง", "")
        Dim frm As New FrmRunUP
        frm.MODE = MODE
        frm.ShowDialog()
    End Sub

    Private Sub SF8_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF8.Click
        BeforeReport("ล่าง-โต๊ด", "")
        Dim frm As New FrmRunDown
        frm.MODE = MODE
        frm.ShowDialog()
    End Sub

    Private Sub SF9_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles SF9.Click
        ' FormSelectReportType is the default form instance, so its IS_OK and Radio1 state persist
        ' after the dialog closes and are read again at the end of this method.
        FormSelectReportType.ShowDialog()
        If FormSelectReportType.IS_OK = False Then
            Exit Sub
        End If
        BeforeReport("", "")

        ' The wait window is shown modelessly so it stays visible while each report dialog below
        ' runs modally in turn.
        FormWait.Show()
        FormWait.ProgressBarX1.Value = 0
        ' There are eight report forms and eight increments of one, so the bar reaches exactly 8
        ' after the last report.
        FormWait.ProgressBarX1.Maximum = 8
        PrintSumStart()
        Dim FrmUP2 As New Frm2UP
        FrmUP2.MODE = MODE
        ' PrintOnly is set before ShowDialog so each report prints into the summary opened by
        ' PrintSumStart instead of waiting for the user.
        FrmUP2.PrintOnly = True
        FrmUP2.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim Frm2Down As New Frm2Down
        Frm2Down.MODE = MODE
        Frm2Down.PrintOnly = True
        Frm2Down.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim Frm3UP As New Frm3UP
        Frm3UP.MODE = MODE
        Frm3UP.PrintOnly = True
        Frm3UP.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim Frm3Down As New Frm3Down
        Frm3Down.MODE = MODE
        Frm3Down.PrintOnly = True
        Frm3Down.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim Frm2tod As New Frm2tod
        Frm2tod.MODE = MODE
        Frm2tod.PrintOnly = True
        Frm2tod.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim Frm3tod As New Frm3tod
        Frm3tod.MODE = MODE
        Frm3tod.PrintOnly = True
        Frm3tod.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim FrmRunUP As New FrmRunUP
        FrmRunUP.MODE = MODE
        FrmRunUP.PrintOnly = True
        FrmRunUP.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        Dim FrmRunDown As New FrmRunDown
        FrmRunDown.MODE = MODE
        FrmRunDown.PrintOnly = True
        FrmRunDown.ShowDialog()

        FormWait.ProgressBarX1.Value += 1
        FormWait.Close()
        ' PrintSumEnd runs only after all eight reports have finished, and receives whether Radio1
        ' was chosen in the selection dialog.
        PrintSumEnd(FormSelectReportType.Radio1.Checked)
    End Sub

    Private Sub ยอดรวมอนดบสงสดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยอดรวมอนดบสงสดToolStripMenuItem.Click
        BeforeReport("", "")
        Dim FrmTOP As New FrmTOP_OLD
        ' The report form receives the text of com_use through COMMNOO.
        FrmTOP.COMMNOO = com_use.Text
        FrmTOP.ShowDialog()
    End Sub

    Private Sub ยอดรวมสงออกToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยอดรวมสงออกToolStripMenuItem.Click
        BeforeReport("", "")
        Dim FrmTOP As New FrmTOPSend
        FrmTOP.ShowDialog()
    End Sub


    Private Sub ตงคาหวกระดาษToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ตงคาหวกระดาษToolStripMenuItem.Click
        FrmSettingsHead.ShowDialog()
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        เมนToolStripMenuItem.ShowDropDown()
    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ยอดรวมอนดบสงสดToolStripMenuItem_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Walks the entries from index 1 upward; an entry whose column-1 value equals UP, DOWN, TOD or
    ''' GROUP acts as a header that sets the section label tt for the entries after it. Entries with
    ''' an empty column-1 value leave tt unchanged.
    ''' </summary>
    Sub Clear3TOD()
        Dim tt As String = ""
        For ia As Integer = 1 To DG.Rows.Count - 1
            If DG(ia, 1) = UP Then
                tt = "บน-ตรง"
            ElseIf DG(ia, 1) = DOWN Then
                tt = "ล่าง-โต๊ด"
            ElseIf DG(ia, 1) = TOD Then
                tt = "2ตัวโต๊ด"
            ElseIf DG(ia, 1) = GROUP Then
                tt = "กลุ่ม"
            ElseIf DG(ia, 1) = "" Then
            Else
                If tt = "บน-ตรง" Then
                    ' In the "บน-ตรง" section, a 3-character number whose column-4 value is "รพ"
                    ' has its column-5 amount set to 0, e.g. "123" with "รพ" gets 0.
                    If DG(ia, 4) <> Nothing Then
                        If CStr(DG(ia, 4)).ToUpper = "รพ" And CStr(DG(ia, 1)).Length = 3 Then
                            DG(ia, 5) = 0
                        End If
                    End If
                ElseIf tt = "2ตัวโต๊ด" Then
                    ' In the "2ตัวโต๊ด" section any 3-character number has its column-3 amount set
                    ' to 0.
                    If CStr(DG(ia, 1)).Length = 3 Then
                        DG(ia, 3) = 0
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        FrmSettingsHead.ShowDialog()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ยอดรวมสงออกToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' showErr only controls the message for an empty code; the "=" and "0000" messages always
    ''' appear.
    ''' </summary>
    Sub Enterรหัส(Optional ByVal showErr As Boolean = False)
        TextBoxX1.Text = Trim(TextBoxX1.Text)
        ' Apostrophes are stripped before any check, so the code never reaches the lookup or SQL
        ' with one.
        TextBoxX1.Text = TextBoxX1.Text.Replace("'", "")
        If TextBoxX1.Text.IndexOf("=") <> -1 Then
            MessageBox.Show("รหัส ห้ามมี = ในรหัสนะครับ")
            Exit Sub
        End If
        If TextBoxX1.Text.IndexOf("'") <> -1 Then
            MessageBox.Show("รหัส ห้ามมี เครื่อง ' นะครับ")
            Exit Sub
        End If

        If TextBoxX1.Text = "" Then
            If showErr = True Then
                MessageBox.Show("ไม่พบข้อมูลของลูกค้ารายนี้")
            End If
            Exit Sub
        ElseIf TextBoxX1.Text = "0000" Then
            MessageBox.Show("เลขนี้ จะถือเป็น TOD นะครับ")
            Exit Sub
        End If

        typecsutid = TextBoxX1.Text

        loadcust()

        Dim IS_Find As Boolean = False
        Dim find As Integer = 0
        ' The loop does not stop at a match, so if several rows share the code the last one stays
        ' highlighted and supplies typecsutname.
        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text = TextBoxX1.Text Then
                IS_Find = True
                find = i
                typecsutname = Me.ListView1.Items(i).SubItems(1).Text
                ListView1.EnsureVisible(i)
                For ia As Integer = 0 To ListView1.Items.Count - 1
                    Me.ListView1.Items(ia).BackColor = Color.LightSkyBlue
                Next
                Me.ListView1.Items(i).BackColor = Color.Cyan
            End If
        Next
        If IS_Find = False Then
            FormAddCust.Label2.Visible = True
            FormAddCust.TextBox2.Visible = True
            FormAddCust.รหัส = typecsutid
            ' A new customer starts with a limit of 9999999 unless the user changes it.
            FormAddCust.TextBox2.Text = 9999999
            FormAddCust.ShowDialog()
            If FormAddCust.ISOK = True Then
                ' The database is checked with the code held in FormAddCust after the dialog,
                ' since the user may have edited it there.
                Dim CC As DataSet = connect("select * from  cust where custno='" & SqlText(FormAddCust.รหัส) & "'")
                If CC.Tables(0).Rows.Count <> 0 Then
                    MessageBox.Show("รหัส " & FormAddCust.รหัส & " มีอยู่ในฐานข้อมูลแล้ว", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    loadcust()
                    TextBoxX1.Focus()
                    Exit Sub
                End If
                For ia As Integer = 0 To ListView1.Items.Count - 1
                    Me.ListView1.Items(ia).BackColor = Color.LightSkyBlue
                Next
                รหัสบุคคล = typecsutid
                typecsutname = FormAddCust.TextBox1.Text
                แผ่นที่ = ""

                ' The new row is added to the list with the code, the name and the limit as
                ' returned by Cdec0_Limit, before the INSERT runs.
                With ListView1
                    .Items.Add(typecsutid)
                    .Items(.Items.Count - 1).SubItems.Add(FormAddCust.TextBox1.Text)
                    .Items(.Items.Count - 1).SubItems.Add(Cdec0_Limit(FormAddCust.TextBox2.Text))
                    .Items(.Items.Count - 1).BackColor = Color.Cyan
                End With


                checkชื่อ()
                ' Every value goes through SqlText before being joined into the statement.
                connect("INSERT INTO `cust`(`CUSTNO`, `NAME`, `LIMIT`) VALUES ('" & SqlText(typecsutid) & "','" & SqlText(FormAddCust.TextBox1.Text) & "','" & SqlText(FormAddCust.TextBox2.Text) & "')")
                LOG("เพิ่มลูกค้า รหัส:" & typecsutid & " ชื่อ:" & FormAddCust.TextBox1.Text, True)
                TextBoxX2.Text = ""
                TextBoxX2.Focus()
                ' custt is reloaded from pdcust before LOADแผ่นลูกค้า runs.
                custt = connect("select * from `pdcust`")
                LOADแผ่นลูกค้า()

            Else
                ' When the dialog is cancelled, the previous customer code and page number are
                ' restored and that customer's row is scrolled into view and highlighted.
                TextBoxX1.Text = รหัสบุคคล
                TextBoxX2.Text = แผ่นที่
                For ia As Integer = 0 To ListView1.Items.Count - 1
                    If ListView1.Items(ia).SubItems(0).Text = รหัสบุคคล Then
                        Me.ListView1.Items(ia).BackColor = Color.Cyan
                        ListView1.EnsureVisible(ia)
                        typecsutname = Me.ListView1.Items(ia).SubItems(1).Text
                        Exit For
                    End If
                Next

            End If
        Else
            รหัสบุคคล = TextBoxX1.Text
            ' For a found customer the page number is cleared and focus moves to the page box so a
            ' page can be entered next.
            checkชื่อ()
            แผ่นที่ = ""
            TextBoxX2.Text = ""
            TextBoxX2.Focus()
            LOADแผ่นลูกค้า()

        End If


    End Sub

    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX1.KeyDown
        ' KeyData includes modifier flags, so Enter or a digit pressed with Shift, Ctrl or Alt
        ' matches none of these cases and plays no sound.
        If e.KeyData = Keys.Enter Then
            ' Enter sets ssshowErr and moves focus to the page box.
            ssshowErr = True
            TextBoxX2.Focus()
        Else
            Dim ret As String = ""
            ' Digits 1 to 9 map to "_131.wav" to "_139.wav", 0 to "_140.wav" and the decimal point
            ' to "_141.wav", on both the main keys and the number pad.
            If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
                ret = "_131.wav"
            ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
                ret = "_132.wav"
            ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
                ret = "_133.wav"
            ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
                ret = "_134.wav"
            ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
                ret = "_135.wav"
            ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
                ret = "_136.wav"
            ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
                ret = "_137.wav"
            ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
                ret = "_138.wav"
            ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
                ret = "_139.wav"
            ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
                ret = "_140.wav"
            ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
                ret = "_141.wav"
            End If
            If ret <> "" Then
                ' The file name is passed through the shared field n, so it must be set before
                ' StartThreadSound is called.
                n = ret
                StartThreadSound()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both boxes and tells them apart by the late-bound sender name.
    ''' </summary>
    Private Sub TextBoxX2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.GotFocus, TextBoxX2.GotFocus
        If sender.name = "TextBoxX1" Then
            ' The customer code and the page number are saved on entry so they reflect the value
            ' before the user edits the box.
            LastCust = TextBoxX1.Text
            n = "_142.wav"
            StartThreadSound()
        Else
            LastPage = TextBoxX2.Text
            n = "_130.wav"
            StartThreadSound()
        End If
        ISfocus = True
        ' Selecting all the text lets the next keystroke replace the old value.
        sender.selectall()
        CHK_แทรก()
    End Sub

End Class
