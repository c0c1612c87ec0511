' Connects the function-key buttons and menu items of this form to report sub-forms, and handles
' the customer-code box (TextBoxX1) and sheet-number box (TextBoxX2). Each report handler calls
' BeforeReport first, then creates a new sub-form, sets its properties and shows it modally. SF9
' runs eight sub-forms in print-only mode, one after another, between PrintReport.PrintSumStart
' and PrintReport.PrintSumEnd, and advances a progress bar on FormWait. Pressing Enter in the
' customer box selects or creates a customer and then moves focus to the sheet box. Both box
' handlers set the form-level รหัสบุคคล, แผ่นที่ and SEARCH_COM values before they call
' LOADแผ่นลูกค้า or LOADแผ่น.
Imports C1.Win.C1FlexGrid
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "ตัวแปรภาษา"

#End Region
    Private Sub F3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F3.Click
        ' Every F-key handler keeps the same order: BeforeReport with a report file name, then a
        ' new sub-form with MODE set before ShowDialog, so MODE is already set when the sub-form's
        ' Load runs inside ShowDialog.
        BeforeReport("TOP.rpt", "")
        Dim frm2 As New Frm2Front
        ' F3 to F7 all pass MODE "Front" and the same caption text, whichever form class they
        ' open.
        frm2.MODE = "Front"
        frm2.MODE_TEXT = "ด้านหน้า (ลาว)"
        frm2.ShowDialog()
    End Sub

    Private Sub F4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F4.Click
        BeforeReport("TOP.rpt", "")
        Dim frm3 As New Frm3Back
        frm3.MODE = "Front"
        frm3.MODE_TEXT = "ด้านหน้า (ลาว)"
        frm3.ShowDialog()
    End Sub

    Private Sub F5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F5.Click
        BeforeReport("TOP.rpt", "")
        Dim frm3tod As New Frm3Backtod
        frm3tod.MODE = "Front"
        frm3tod.MODE_TEXT = "ด้านหน้า (ลาว)"
        frm3tod.ShowDialog()
    End Sub

    Private Sub F6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F6.Click
        BeforeReport("TOP.rpt", "")
        Dim frm3up As New Frm3Front
        frm3up.MODE = "Front"
        frm3up.MODE_TEXT = "ด้านหน้า (ลาว)"
        frm3up.ShowDialog()
    End Sub

    Private Sub F7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F7.Click
        BeforeReport("TOP.rpt", "")
        Dim frm4tod As New Frm4tod
        frm4tod.MODE = "Front"
        frm4tod.MODE_TEXT = "ด้านหน้า (ลาว)"
        frm4tod.ShowDialog()
    End Sub

    Private Sub F8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F8.Click

        Call BeforeReport("TOP.rpt", "")
        Dim top As New FrmTOP_laos
        ' This sub-form gets only a label caption and no MODE before it is shown.
        top.Label1.Text = "ยอดรวม"
        top.ShowDialog()
    End Sub

    Private Sub F9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F9.Click
    End Sub

    Private Sub SF1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF1.Click
        BeforeReport("TOP.rpt", "")
        ' The SF handlers set MODE "Up" and no MODE_TEXT, and the report file given to
        ' BeforeReport varies between TOP.rpt, TOP3up.rpt, Rtop2.rpt and Rtop3.rpt.
        Dim FORMYUPUP As New Frm2UP
        FORMYUPUP.MODE = "Up"
        FORMYUPUP.ShowDialog()
    End Sub

    Private Sub SF2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF2.Click
        BeforeReport("TOP3up.rpt", "")
        Dim FORMYUPUPUP As New Frm3UP
        FORMYUPUPUP.MODE = "Up"
        FORMYUPUPUP.ShowDialog()
    End Sub

    Private Sub SF3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF3.Click
        BeforeReport("Rtop2.rpt", "")
        Dim FORMYUPDOWN As New Frm2Down
        FORMYUPDOWN.MODE = "Up"
        FORMYUPDOWN.ShowDialog()
    End Sub

    Private Sub SF4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF4.Click
        BeforeReport("Rtop3.rpt", "")
        Dim FORMYUPDOWNDOWN As New Frm3Down
        FORMYUPDOWNDOWN.MODE = "Up"
        FORMYUPDOWNDOWN.ShowDialog()
    End Sub

    Private Sub SF5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF5.Click
        BeforeReport("Rtop2.rpt", "")
        Dim Frm2tod As New Frm2tod
        Frm2tod.MODE = "Up"
        Frm2tod.ShowDialog()
    End Sub

    Private Sub SF6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF6.Click
        BeforeReport("Rtop3.rpt", "")
        Dim Frm3tod As New Frm3tod
        Frm3tod.MODE = "Up"
        Frm3tod.ShowDialog()
    End Sub

    Private Sub SF7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF7.Click
        BeforeReport("TOP.rpt", "")
        Dim FORMRUN As New FrmRunUP
        FORMRUN.MODE = "Up"
        FORMRUN.ShowDialog()
    End Sub

    Private Sub SF8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF8.Click
        BeforeReport("Rtop3.rpt", "")
        Dim FORMRUNDOWN As New FrmRunDown
        FORMRUNDOWN.MODE = "Up"
        FORMRUNDOWN.ShowDialog()
    End Sub

    Private Sub SF9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF9.Click
        ' FormSelectReportType is the default form instance, so IS_OK and Radio1 can still be read
        ' after the dialog closes. A cancel exits here, before BeforeReport or any printing
        ' starts.
        FormSelectReportType.ShowDialog()

        If FormSelectReportType.IS_OK = False Then Exit Sub

        BeforeReport("", "")

        ' FormWait is shown modeless so that it stays up while each sub-form below runs its own
        ' modal ShowDialog. Maximum 8 matches the eight sub-forms, each of which adds 1, so the
        ' bar ends at exactly 8; keep the two counts equal when adding or removing a form.
        FormWait.Show()
        FormWait.ProgressBarX1.Value = 0
        FormWait.ProgressBarX1.Maximum = 8

        ' PrintSumStart must run before the first print-only form and PrintSumEnd after the last
        ' one; the eight forms in between run with PrintOnly set.
        PrintReport.PrintSumStart()


        ' The print order is 2 up, 2 down, 3 up, 3 down, 2 tod, 3 tod, run up, run down.
        ' ShowDialog blocks until each form closes, so they never overlap.
        Dim FORMYUPUP As New Frm2UP
        FORMYUPUP.MODE = "Up"
        FORMYUPUP.PrintOnly = True
        FORMYUPUP.ShowDialog()

        FormWait.ProgressBarX1.Value += 1

        Dim FORMYUPDOWN As New Frm2Down
        FORMYUPDOWN.MODE = "Up"
        FORMYUPDOWN.PrintOnly = True
        FORMYUPDOWN.ShowDialog()

        FormWait.ProgressBarX1.Value += 1

        Dim FORMYUPUPUP As New Frm3UP
        FORMYUPUPUP.MODE = "Up"
        FORMYUPUPUP.PrintOnly = True
        FORMYUPUPUP.ShowDialog()

        FormWait.ProgressBarX1.Value += 1


        Dim FORMYUPDOWNDOWN As New Frm3Down
        FORMYUPDOWNDOWN.MODE = "Up"
        FORMYUPDOWNDOWN.PrintOnly = True
        FORMYUPDOWNDOWN.ShowDialog()

        FormWait.ProgressBarX1.Value += 1

        Dim ff1 As New Frm2tod
        ff1.MODE = "Up"
        ff1.PrintOnly = True
        ff1.ShowDialog()

        FormWait.ProgressBarX1.Value += 1


        Dim fff1 As New Frm3tod
        fff1.MODE = "Up"
        fff1.PrintOnly = True
        fff1.ShowDialog()

        FormWait.ProgressBarX1.Value += 1


        Dim FORMRUN As New FrmRunUP
        FORMRUN.MODE = "Up"
        FORMRUN.PrintOnly = True
        FORMRUN.ShowDialog()

        FormWait.ProgressBarX1.Value += 1

        Dim FORMRUNDOWN As New FrmRunDown
        FORMRUNDOWN.MODE = "Up"
        FORMRUNDOWN.PrintOnly = True
        FORMRUNDOWN.ShowDialog()

        FormWait.ProgressBarX1.Value += 1


        ' The wait form closes before PrintSumEnd, so it is already gone when the final print step
        ' runs.
        FormWait.Close()

        ' The option chosen in the selection dialog at the start is passed on to the end step
        ' here.
        PrintReport.PrintSumEnd(FormSelectReportType.Radio1.Checked)

    End Sub

    Private Sub ยอดรวมอนดบสงสดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยอดรวมอนดบสงสดToolStripMenuItem.Click
        BeforeReport("", "")
        Dim top As New FrmTOP
        ' FrmTOP shows ButtonX1 only when it is opened from this menu item.
        top.ButtonX1.Visible = True
        top.ShowDialog()
    End Sub

    Private Sub ยอดรวมสงออกToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยอดรวมสงออกToolStripMenuItem.Click
        BeforeReport("", "")
        Dim top As New FrmTOPSendServer
        top.ShowDialog()
    End Sub

    Private Sub ตงคาหวกระดาษToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ตงคาหวกระดาษToolStripMenuItem.Click
        FrmSettingsHead.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the main menu's drop-down list as though it had been clicked.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        เมนToolStripMenuItem.ShowDropDown()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The called handler never reads sender or e, so passing Nothing to it is enough.
        Call ยอดรวมอนดบสงสดToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Sub Clear3TOD()
        Return
        Dim rowMode As String

        ' Rows are scanned from row 1. A row whose column 1 holds UP, DOWN, TOD or GROUP is a
        ' header that sets rowMode for the rows after it, a blank row is skipped, and any other
        ' row is a number row handled under the current rowMode.
        For i As Integer = 1 To DG.Rows.Count - 1
            If DG(i, 1) = UP Then
                rowMode = "Front"
            ElseIf DG(i, 1) = DOWN Then
                rowMode = "Back"
            ElseIf DG(i, 1) = TOD Then
                rowMode = "Backtod"
            ElseIf DG(i, 1) = GROUP Then
                rowMode = "group"
            ElseIf DG(i, 1) = "" Then
                Continue For
            Else
                If rowMode = "Front" Then
                    If DG(i, 4) <> Nothing Then
                        ' In a Front section, a 3-digit number whose column 4 reads "2-ตัวโต๊ด"
                        ' has column 5 set to 0.
                        If CStr(DG(i, 4)).ToUpper = "2-ตัวโต๊ด" And CStr(DG(i, 1)).Length = 3 Then DG(i, 5) = 0
                    End If
                ElseIf rowMode = "Backtod" Then
                    ' In a Backtod section, every 3-digit number has column 3 set to 0.
                    If CStr(DG(i, 1)).Length = 3 Then DG(i, 3) = 0
                End If
            End If

        Next
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmSettingsHead.ShowDialog()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ยอดรวมสงออกToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub F10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each call flips Panel3 between shown and hidden.
        If Panel3.Visible = False Then
            Panel3.Visible = True
        Else
            Panel3.Visible = False
        End If

    End Sub

    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX1.KeyDown
        ' KeyData equals Keys.Enter only when no modifier key is held, so Shift+Enter or
        ' Ctrl+Enter does nothing here.
        If e.KeyData = Keys.Enter Then
            typecsutid = TextBoxX1.Text
            loadcust()
            Dim found As Boolean = False
            Dim index As Integer = 0
            ' Matching compares the first column exactly, with no trimming and case-sensitive. The
            ' loop does not stop at a match, so if a code appears twice the last match is the one
            ' left cyan.
            For i As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).SubItems(0).Text = TextBoxX1.Text Then
                    found = True
                    index = i
                    For a As Integer = 0 To ListView1.Items.Count - 1
                        ListView1.Items(a).BackColor = Color.LightSkyBlue
                    Next
                    ListView1.Items(i).BackColor = Color.Cyan
                End If
            Next
            If Not found Then
                ' When no customer has the typed code, the default FormAddCust instance receives
                ' the code so that a new customer can be entered.
                FormAddCust.รหัส = TextBoxX1.Text
                FormAddCust.ShowDialog()
                If FormAddCust.ISOK = True Then
                    For a As Integer = 0 To ListView1.Items.Count - 1
                        ListView1.Items(a).BackColor = Color.LightSkyBlue
                    Next
                    รหัสบุคคล = typecsutid
                    typecsutname = FormAddCust.TextBox1.Text
                    แผ่นที่ = ""
                    With ListView1
                        ' The new customer is added to ListView1 and highlighted before the
                        ' database insert runs.
                        .Items.Add(typecsutid)
                        .Items(.Items.Count - 1).SubItems.Add(FormAddCust.TextBox1.Text)
                        .Items(.Items.Count - 1).BackColor = Color.Cyan
                    End With
                    ' Single quotes are doubled so that text containing apostrophes stays inside
                    ' the SQL string literals; home is always inserted as 0.
                    connect("INSERT INTO typecsut(typecsutid,typecsutname,tel,home)values('" & TextBoxX1.Text.Replace("'", "''") & "','" & FormAddCust.TextBox1.Text.Replace("'", "''") & "','" & FormAddCust.TextBox2.Text.Replace("'", "''") & "',0)")
                    TextBoxX2.Text = ""
                    TextBoxX2.Focus()
                    LOADแผ่นลูกค้า()
                Else
                    ' On cancel, the previous customer code and sheet are put back and that
                    ' customer's row is highlighted again.
                    TextBoxX1.Text = รหัสบุคคล
                    TextBoxX2.Text = แผ่นที่
                    For i As Integer = 0 To ListView1.Items.Count - 1
                        If ListView1.Items(i).SubItems(0).Text = รหัสบุคคล Then
                            ListView1.Items(i).BackColor = Color.Cyan
                            Exit For
                        End If
                    Next
                End If
            Else
                รหัสบุคคล = TextBoxX1.Text
                แผ่นที่ = ""
                ' An existing customer clears the sheet box and moves focus to it, so a sheet
                ' number is entered next.
                TextBoxX2.Text = ""
                TextBoxX2.Focus()
                LOADแผ่นลูกค้า()
            End If
        End If
    End Sub

    Private Sub TextBoxX2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.GotFocus, TextBoxX2.GotFocus
        sender.seltext()
    End Sub

    Private Sub TextBoxX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX2.KeyDown
        If e.KeyData = Keys.Enter Then
            ' An empty box and a non-numeric one show the same message. IsNumeric also accepts
            ' text such as "1.5", so that text passes.
            If TextBoxX2.Text = "" Then
                MessageBox.Show("กรุณาใส่หมายเลขแผ่น")
                Exit Sub
            End If
            If IsNumeric(TextBoxX2.Text) = False Then
                MessageBox.Show("กรุณาใส่หมายเลขแผ่น")
                Exit Sub
            End If
            Dim found As Boolean = False
            For i As Integer = 0 To ListView2.Items.Count - 1
                ' A sheet matches only when both its number and its second column equal com_name.
                ' The same number under another com_name is not a match, so a new row is added for
                ' it.
                If ListView2.Items(i).SubItems(0).Text = TextBoxX2.Text And ListView2.Items(i).SubItems(1).Text = com_name Then
                    found = True
                    แผ่นที่ = ListView2.Items(i).SubItems(0).Text
                    SEARCH_COM = ListView2.Items(i).SubItems(1).Text
                    For a As Integer = 0 To ListView2.Items.Count - 1
                        ListView2.Items(a).BackColor = Color.LightSkyBlue
                    Next
                    ListView2.Items(i).BackColor = Color.Cyan
                    Exit For
                End If
            Next
            If Not found Then
                For a As Integer = 0 To ListView2.Items.Count - 1
                    ListView2.Items(a).BackColor = Color.LightSkyBlue
                Next
                ' A new sheet is added to ListView2 and highlighted before LOADแผ่น runs. Both
                ' branches set แผ่นที่ and SEARCH_COM before loading and then move focus to DG for
                ' entry.
                With ListView2
                    .Items.Add(TextBoxX2.Text)
                    .Items(.Items.Count - 1).SubItems.Add(com_name)
                    .Items(.Items.Count - 1).BackColor = Color.Cyan
                End With
                แผ่นที่ = TextBoxX2.Text
                SEARCH_COM = com_name
                LOADแผ่น()
                DG.Focus()
            Else
                LOADแผ่น()
                DG.Focus()
            End If
        End If
    End Sub

    Private Sub DG_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseEnterCell
    End Sub

    Private Sub DG_MouseLeaveCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseLeaveCell
    End Sub

    Private Sub DG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DG.MouseClick

    End Sub

    Private Sub TextBoxX1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub
End Class
