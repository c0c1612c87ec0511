' A dialog that asks the user to pick one of eight export report layouts and whether to go ahead,
' and returns the answer through the public IS_CUT and IS_ปัดเลข fields after it closes. On load
' it resets its controls and restores the last chosen layout from LottoModule.LAST_REPORT1 or
' LAST_REPORT2, depending on IS_Report3. It also fills the option checkboxes from LottoModule
' settings. Each REPORTn click handler makes its control the only checked one, stores n in the
' matching LAST_REPORT field and refreshes the split-amount controls. On closing it saves both
' LAST_REPORT values to the lottosetting table and three checkbox states to changeSend.txt, then
' resets IS_Report3 and the control states for the next showing.
Imports System.IO
Public Class Formถามส่งออก

    ''' <summary>
    ''' Chooses which saved layout Load restores and which LAST_REPORT field the click handlers
    ''' write. Set it before showing the form each time, because closing sets it back to False.
    ''' </summary>
    Public IS_Report3 As Boolean = False

    ''' <summary>
    ''' Result flag for the caller: True only when the form closed through ButtonX1 or F12. Load,
    ''' ButtonX2 and Escape all leave it False.
    ''' </summary>
    Public IS_CUT As Boolean = False
    ''' <summary>
    ''' Result flag for the rounding option, True only when ButtonX1 ran while CheckBoxปัด was both
    ''' visible and checked.
    ''' </summary>
    Public IS_ปัดเลข As Boolean = False

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        IS_CUT = False
        IS_ปัดเลข = False
        Me.Close()
    End Sub


    ''' <summary>
    ''' IS_ปัดเลข is only ever raised here and never lowered, so it relies on Load having reset it
    ''' to False for each showing.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        IS_CUT = True
        If CheckBoxปัด.Visible = True Then
            If CheckBoxปัด.Checked = True Then
                IS_ปัดเลข = True
            End If
        End If
        Me.Close()
    End Sub

    Private Sub Formถามส่งออก_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, cancel included, and saves the last selection of both report sets
        ' in one statement with the values joined into the SQL as numbers.
        LottoModule.connect("UPDATE lottosetting SET LAST_REPORT1=" & LottoModule.LAST_REPORT1 & ",LAST_REPORT2=" & LottoModule.LAST_REPORT2)

        ' Restoring Enabled and Visible here matters because the next Load picks its default
        ' layout from the first enabled REPORT control.
        IS_Report3 = False
        REPORT1.Enabled = True
        REPORT3.Enabled = True
        REPORT2.Enabled = True : REPORT4.Enabled = True : REPORT5.Enabled = True : REPORT6.Enabled = True
        REPORT5.Visible = True
        REPORT6.Visible = True
        REPORT7.Visible = True
        REPORT8.Visible = True
        Try
            ' Writes three lines, each the Boolean text of one checkbox, in this fixed order. Any
            ' I/O error is caught and ignored, so closing still completes.
            Dim objWriter As New System.IO.StreamWriter(LottoModule.Path & "changeSend.txt")
            objWriter.WriteLine(CheckGroup.Checked)
            objWriter.WriteLine(CheckBox3.Checked)
            objWriter.WriteLine(CheckBonTodLang.Checked)
            objWriter.Close()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' F12 and Escape are handled here; every other key, F2 and F6 included, goes through
    ''' normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F12 Then
            ' F12 takes the same path as ButtonX1, rounding check included.
            ButtonX1_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F2 Then
        ElseIf keyData = Keys.F6 Then
        ElseIf keyData = Keys.Escape Then
            ' Escape cancels like ButtonX2 but leaves IS_ปัดเลข untouched; it stays False because
            ' only ButtonX1 ever sets it.
            IS_CUT = False
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub Formถามส่งออก_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_ปัดเลข = False
        CheckBoxปัด.Checked = False
        ' ComboBoxPer must hold at least 100 items or this throws. Setting it fires
        ' ComboBoxPer_SelectedIndexChanged, which sets CheckBoxปัด visibility before the ปัดเลข
        ' block below runs.
        ComboBoxPer.SelectedIndex = 99


        Label3.Visible = False : Label5.Visible = False : Label6.Visible = False : Comboแบ่งยอด.Visible = False
        ' Comboแบ่งยอด must hold at least one item, here and in refreshยอดส่งออก.
        Comboแบ่งยอด.SelectedIndex = 0

        CheckBox1.Checked = False : CheckBox2.Checked = False
        CheckBox1.Enabled = False : CheckBox2.Enabled = False

        ' Checks the first enabled REPORT control in order 1 to 8, and if none is enabled, none is
        ' checked. Setting Checked also fires the REPORT2 and REPORT3 CheckedChanged handlers,
        ' which show or hide their extra options.
        If REPORT1.Enabled = True Then
            REPORT1.Checked = True
            REPORT2.Checked = False
            REPORT3.Checked = False
            REPORT4.Checked = False
            REPORT5.Checked = False
            REPORT6.Checked = False
            REPORT7.Checked = False
            REPORT8.Checked = False
        ElseIf REPORT2.Enabled = True Then
            REPORT1.Checked = False
            REPORT2.Checked = True
            REPORT3.Checked = False
            REPORT4.Checked = False
            REPORT5.Checked = False
            REPORT6.Checked = False
            REPORT7.Checked = False
            REPORT8.Checked = False
        ElseIf REPORT3.Enabled = True Then
            REPORT1.Checked = False
            REPORT2.Checked = False
            REPORT3.Checked = True
            REPORT4.Checked = False
            REPORT5.Checked = False
            REPORT6.Checked = False
            REPORT7.Checked = False
            REPORT8.Checked = False
        ElseIf REPORT4.Enabled = True Then
            REPORT1.Checked = False
            REPORT2.Checked = False
            REPORT3.Checked = False
            REPORT4.Checked = True
            REPORT5.Checked = False
            REPORT6.Checked = False
            REPORT7.Checked = False
            REPORT8.Checked = False
        ElseIf REPORT5.Enabled = True Then
            REPORT1.Checked = False
            REPORT2.Checked = False
            REPORT3.Checked = False
            REPORT4.Checked = False
            REPORT5.Checked = True
            REPORT6.Checked = False
            REPORT7.Checked = False
            REPORT8.Checked = False
        ElseIf REPORT6.Enabled = True Then
            REPORT1.Checked = False
            REPORT2.Checked = False
            REPORT3.Checked = False
            REPORT4.Checked = False
            REPORT5.Checked = False
            REPORT6.Checked = True
            REPORT7.Checked = False
            REPORT8.Checked = False
        ElseIf REPORT7.Enabled = True Then
            REPORT1.Checked = False
            REPORT2.Checked = False
            REPORT3.Checked = False
            REPORT4.Checked = False
            REPORT5.Checked = False
            REPORT6.Checked = False
            REPORT7.Checked = True
            REPORT8.Checked = False
        ElseIf REPORT8.Enabled = True Then
            REPORT1.Checked = False
            REPORT2.Checked = False
            REPORT3.Checked = False
            REPORT4.Checked = False
            REPORT5.Checked = False
            REPORT6.Checked = False
            REPORT7.Checked = False
            REPORT8.Checked = True
        End If

        ' Restores the saved choice by calling the matching Click handler, which writes the same
        ' number back. A saved value outside 1 to 8 keeps the default chosen above.
        If IS_Report3 = True Then
            REPORT1.Visible = True : REPORT3.Visible = True : REPORT4.Visible = True
            If LottoModule.LAST_REPORT1 = 1 Then
                REPORT1_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT1 = 2 Then
                REPORT2_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT1 = 3 Then
                REPORT3_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT1 = 4 Then
                REPORT4_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT1 = 5 Then
                REPORT5_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT1 = 6 Then
                REPORT6_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT1 = 7 Then
                REPORT7_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT1 = 8 Then
                REPORT8_Click(Nothing, Nothing)
            End If
        Else
            REPORT1.Visible = False : REPORT3.Visible = False : REPORT4.Visible = False
            ' Here REPORT1, 3 and 4 are hidden, so saved values 1 to 4 all go to REPORT2.
            ' REPORT2_Click then stores 2, so a saved 3, for example, becomes 2 and is written as
            ' 2 when the form closes.
            If LottoModule.LAST_REPORT2 = 1 Then
                REPORT2_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT2 = 2 Then
                REPORT2_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT2 = 3 Then
                REPORT2_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT2 = 4 Then
                REPORT2_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT2 = 5 Then
                REPORT5_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT2 = 6 Then
                REPORT6_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT2 = 7 Then
                REPORT7_Click(Nothing, Nothing)
            ElseIf LottoModule.LAST_REPORT2 = 8 Then
                REPORT8_Click(Nothing, Nothing)
            End If
        End If

        ' Needed when no Click handler ran above, so the split controls still match the checked
        ' report.
        refreshยอดส่งออก()

        IS_CUT = False

        ' Ends up showing the last row's จำนวนจ่าย plus one. With rows holding 3 and 5 in ID order
        ' the label shows 6, and with no rows it stays 1.
        Label_count.Text = 1
        Dim ds As DataSet = LottoModule.connect("SELECT * FROM listname ORDER BY ID")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            Label_count.Text = ds.Tables(0).Rows(i)("จำนวนจ่าย") + 1
        Next
        ' Timer1 fires once after the form is shown and moves focus to ButtonX1.
        Timer1.Enabled = True
        If Label_cut.Text = "4:เลขถูกหวย" Then '' รางวัลที่ 1
            CheckBox1.Enabled = True : CheckBox2.Enabled = True
        End If
        ' For 0 the checkbox is cleared and hidden. For 1 to 8 only the caption changes and
        ' visibility stays as ComboBoxPer set it. Any other value leaves the designer caption.
        If LottoModule.ปัดเลข = 0 Then
            CheckBoxปัด.Text = "การปัดตัวเลข"
            CheckBoxปัด.Checked = False
            CheckBoxปัด.Visible = False
        ElseIf LottoModule.ปัดเลข = 1 Then
            CheckBoxปัด.Text = "การปัดตัวเลข(ท้าย 1 ตัว-บน)"
        ElseIf LottoModule.ปัดเลข = 2 Then
            CheckBoxปัด.Text = "การปัดตัวเลข(ท้าย 1 ตัว-ล่าง)"
        ElseIf LottoModule.ปัดเลข = 3 Then
            CheckBoxปัด.Text = "การปัดตัวเลข(ท้าย 1 ตัว-โต๊ด)"
        ElseIf LottoModule.ปัดเลข = 4 Then
            CheckBoxปัด.Text = "การปัดตัวเลข(ท้าย 2 ตัว-บน)"
        ElseIf LottoModule.ปัดเลข = 5 Then
            CheckBoxปัด.Text = "การปัดตัวเลข(ท้าย 2 ตัว-ล่าง)"
        ElseIf LottoModule.ปัดเลข = 6 Then
            CheckBoxปัด.Text = "การปัดตัวเลข(ท้าย 2 ตัว-โต๊ด)"
        ElseIf LottoModule.ปัดเลข = 7 Then
            CheckBoxปัด.Text = "การปัดตัวเลข(ท้าย 3 ตัว-บน)"
        ElseIf LottoModule.ปัดเลข = 8 Then
            CheckBoxปัด.Text = "การปัดตัวเลข(ท้าย 3 ตัว-โต๊ด)"
        End If
        ' loadsetsend is called before the three checkboxes are filled from LottoModule fields.
        LottoModule.loadsetsend()

        CheckGroup.Checked = LottoModule.setแบ่งกลุ่ม
        CheckBox3.Checked = LottoModule.setReport3แนวนอน
        CheckBonTodLang.Checked = LottoModule.setReport3บนโต๊ดล่าง
    End Sub

    ''' <summary>
    ''' The split controls show only for reports 1 to 4. Both branches reset Comboแบ่งยอด to its
    ''' first item, so each report click throws away an earlier split choice.
    ''' </summary>
    Public Sub refreshยอดส่งออก()
        If REPORT1.Checked = True Or REPORT2.Checked = True Or REPORT3.Checked = True Or REPORT4.Checked = True Then
            Label3.Visible = True : Label5.Visible = True : Label6.Visible = True : Comboแบ่งยอด.Visible = True
            Comboแบ่งยอด.SelectedIndex = 0
        Else
            Label3.Visible = False : Label5.Visible = False : Label6.Visible = False : Comboแบ่งยอด.Visible = False
            Comboแบ่งยอด.SelectedIndex = 0
        End If

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disables itself first so that focus moves only once.
        Timer1.Enabled = False
        ButtonX1.Focus()
    End Sub

    ''' <summary>
    ''' Every REPORTn_Click handler follows this pattern: uncheck the other seven, store n in
    ''' LAST_REPORT1 or LAST_REPORT2 by IS_Report3, then refresh. Load calls them directly with
    ''' Nothing arguments.
    ''' </summary>
    Private Sub REPORT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT1.Click
        REPORT1.Checked = True
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT6.Checked = False
        REPORT7.Checked = False
        REPORT8.Checked = False
        If IS_Report3 = True Then
            LottoModule.LAST_REPORT1 = 1
        Else
            LottoModule.LAST_REPORT2 = 1
        End If
        refreshยอดส่งออก()
    End Sub

    Private Sub REPORT2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles REPORT2.CheckedChanged
        ' CheckGroup is visible only while REPORT2 is checked, but its value is still saved to
        ' changeSend.txt at closing when hidden.
        CheckGroup.Visible = REPORT2.Checked
    End Sub

    Private Sub REPORT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT2.Click
        REPORT1.Checked = False
        REPORT2.Checked = True
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT6.Checked = False
        REPORT7.Checked = False
        REPORT8.Checked = False
        If IS_Report3 = True Then
            LottoModule.LAST_REPORT1 = 2
        Else
            LottoModule.LAST_REPORT2 = 2
        End If
        refreshยอดส่งออก()
    End Sub

    Private Sub REPORT3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles REPORT3.CheckedChanged
        ' Both options appear only with REPORT3 and are still saved at closing when hidden.
        CheckBonTodLang.Visible = REPORT3.Checked
        CheckBox3.Visible = REPORT3.Checked
    End Sub
    Private Sub REPORT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT3.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = True
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT6.Checked = False
        REPORT7.Checked = False
        REPORT8.Checked = False
        If IS_Report3 = True Then
            LottoModule.LAST_REPORT1 = 3
        Else
            LottoModule.LAST_REPORT2 = 3
        End If
        refreshยอดส่งออก()
    End Sub


    Private Sub REPORT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT4.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = True
        REPORT5.Checked = False
        REPORT6.Checked = False
        REPORT7.Checked = False
        REPORT8.Checked = False
        If IS_Report3 = True Then
            LottoModule.LAST_REPORT1 = 4
        Else
            LottoModule.LAST_REPORT2 = 4
        End If
        refreshยอดส่งออก()
    End Sub

    Private Sub REPORT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT5.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = True
        REPORT6.Checked = False
        REPORT7.Checked = False
        REPORT8.Checked = False
        If IS_Report3 = True Then
            LottoModule.LAST_REPORT1 = 5
        Else
            LottoModule.LAST_REPORT2 = 5
        End If
        refreshยอดส่งออก()
    End Sub

    Private Sub REPORT6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT6.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT6.Checked = True
        REPORT7.Checked = False
        REPORT8.Checked = False
        If IS_Report3 = True Then
            LottoModule.LAST_REPORT1 = 6
        Else
            LottoModule.LAST_REPORT2 = 6
        End If
        refreshยอดส่งออก()
    End Sub

    Private Sub REPORT7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT7.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT6.Checked = False
        REPORT7.Checked = True
        REPORT8.Checked = False
        If IS_Report3 = True Then
            LottoModule.LAST_REPORT1 = 7
        Else
            LottoModule.LAST_REPORT2 = 7
        End If
        refreshยอดส่งออก()
    End Sub

    Private Sub REPORT8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REPORT8.Click
        REPORT1.Checked = False
        REPORT2.Checked = False
        REPORT3.Checked = False
        REPORT4.Checked = False
        REPORT5.Checked = False
        REPORT6.Checked = False
        REPORT7.Checked = False
        REPORT8.Checked = True
        If IS_Report3 = True Then
            LottoModule.LAST_REPORT1 = 8
        Else
            LottoModule.LAST_REPORT2 = 8
        End If
        refreshยอดส่งออก()
    End Sub

    Private Sub ComboBoxPer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPer.SelectedIndexChanged
        ' CheckBoxปัด shows only when the ComboBoxPer text is not "0" and LottoModule.ปัดเลข is
        ' nonzero. When hidden it keeps its Checked state, but ButtonX1 ignores it.
        If ComboBoxPer.Text = "0" Then
            CheckBoxปัด.Visible = False
        ElseIf LottoModule.ปัดเลข = 0 Then
            CheckBoxปัด.Visible = False
        Else
            CheckBoxปัด.Visible = True
        End If
    End Sub
End Class
