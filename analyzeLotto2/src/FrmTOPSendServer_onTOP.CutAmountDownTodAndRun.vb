' Six public routines run one cut-off sequence, each tied to its own list view and total text box:
' L2down/T2Down, L3down/T3Down, L2tod/T2tod, L3tod/T3tod, LrunUp/TrunUp and LrunDown/TrunDown.
' Each first refuses to run when either check box on Formถามกระจาย is ticked, then prepares
' Formถามส่งออก, shows it modally and reads back its Comboแบ่งยอด text and IS_CUT flag. Only when
' IS_CUT is True does it fetch an id from get_id and pass every list row to INSERT_KEEP with a
' fixed category string, the chosen split and one timestamp, while PanelEx1 and ProgressBarX1 show
' progress. It then calls พิมพ์ต่อตัว and finally empties the list and zeroes its total.
Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs the cut-off sequence on L2down, sending its rows under the category string passed to
    ''' INSERT_KEEP below and resetting T2Down.
    ''' </summary>
    Public Sub ตัดยอด2ล่าง()
        Dim tTypeCut As String
        Dim tDateCut As String
        Dim in_type As String
        Dim i As Integer

        ' Both check boxes are tested. If either is ticked, the routine shows a warning and leaves
        ' before the dialog opens, so nothing is written or cleared.
        If Formถามกระจาย.CheckBox1.Checked = True Or Formถามกระจาย.CheckBox2.Checked = True Then
            MessageBox.Show("คุณ login ในฐานะลูกค้าไม่สามารถตัดยอดได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        ' These dialog settings are written before every ShowDialog because the same Formถามส่งออก
        ' instance is reused by all six routines. Each one must reset what an earlier call may
        ' have left.
        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False


        Formถามส่งออก.Label_cut.Text = "2 ตัว บน"
        ' ShowDialog blocks until the dialog closes, so the combo text and IS_CUT read next
        ' reflect the user's final choice. The combo text is read even when the cut is not
        ' confirmed, but it is used only inside the IS_CUT branch.
        Formถามส่งออก.ShowDialog()
        tTypeCut = Formถามส่งออก.Comboแบ่งยอด.Text
        ' The timestamp is taken once, so every row of this batch gets the identical string in
        ' 24-hour "yyyy-MM-dd HH:mm:ss" form, even if inserting many rows takes several seconds.
        tDateCut = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")

        ' When IS_CUT is False, the list and its total are left exactly as they were.
        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            ' get_id is called once per batch, not once per row, and its result is reused for
            ' every INSERT_KEEP call.
            in_type = get_id("ชื่อกลุ่ม", "ตัวเลข_กลุ่ม")
            PanelEx1.Text = "หวย 2 ตัว โต๊ด"

            ' Value is reset before Maximum is set to the row count, so Value never exceeds
            ' Maximum. Each loop pass adds one, ending at Value = Maximum; an empty list gives
            ' Maximum 0 and no passes.
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L2down.Items.Count

            For i = 0 To L2down.Items.Count - 1
                ' Single quotes are removed from the first column only, so "'12" is sent as "12".
                ' The second column's text is passed unchanged.
                INSERT_KEEP(in_type, "หวย 2 ตัว ล่าง", L2down.Items(i).SubItems(0).Text.Replace("'", ""), L2down.Items(i).SubItems(1).Text, tTypeCut, tDateCut)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Visible = False

            พิมพ์ต่อตัว("2 ตัว บน")

            ' Clearing comes after the insert loop and the พิมพ์ต่อตัว call, so the rows are still
            ' present while both run.
            L2down.Items.Clear()
            ' The integer 0 is converted implicitly to the text "0".
            T2Down.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the routine above, applied to L3down and T3Down.
    ''' </summary>
    Public Sub ตัดยอด3ล่าง()
        Dim tTypeCut As String
        Dim tDateCut As String
        Dim in_type As String
        Dim i As Integer
        If Formถามกระจาย.CheckBox1.Checked = True Or Formถามกระจาย.CheckBox2.Checked = True Then
            MessageBox.Show("คุณ login ในฐานะลูกค้าไม่สามารถตัดยอดได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False

        Formถามส่งออก.Label_cut.Text = "3 ตัว บน"
        Formถามส่งออก.ShowDialog()
        tTypeCut = Formถามส่งออก.Comboแบ่งยอด.Text
        tDateCut = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")


        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            in_type = get_id("ชื่อกลุ่ม", "ตัวเลข_กลุ่ม")
            PanelEx1.Text = "หวย 3 ตัว โต๊ด"

            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L3down.Items.Count

            ' Each row of L3down is passed in display order, index 0 through Count - 1.
            For i = 0 To L3down.Items.Count - 1
                INSERT_KEEP(in_type, "หวย 3 ตัว ล่าง", L3down.Items(i).SubItems(0).Text.Replace("'", ""), L3down.Items(i).SubItems(1).Text, tTypeCut, tDateCut)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Visible = False

            พิมพ์ต่อตัว("3 ตัว บน")

            L3down.Items.Clear()
            T3Down.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Same sequence, applied to L2tod and T2tod.
    ''' </summary>
    Public Sub ตัดยอด2โต๊ด()
        Dim tTypeCut As String
        Dim tDateCut As String
        Dim in_type As String
        Dim i As Integer
        If Formถามกระจาย.CheckBox1.Checked = True Or Formถามกระจาย.CheckBox2.Checked = True Then
            MessageBox.Show("คุณ login ในฐานะลูกค้าไม่สามารถตัดยอดได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False

        Formถามส่งออก.Label_cut.Text = "2 ตัว โต๊ด"
        Formถามส่งออก.ShowDialog()
        tTypeCut = Formถามส่งออก.Comboแบ่งยอด.Text
        tDateCut = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")


        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            in_type = get_id("ชื่อกลุ่ม", "ตัวเลข_กลุ่ม")
            PanelEx1.Text = "หวย 2 ตัว กลับ"

            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L2tod.Items.Count

            ' The category string given to INSERT_KEEP is a literal fixed per routine and does not
            ' come from the dialog.
            For i = 0 To L2tod.Items.Count - 1
                INSERT_KEEP(in_type, "หวย 2 ตัว กลับ", L2tod.Items(i).SubItems(0).Text.Replace("'", ""), L2tod.Items(i).SubItems(1).Text, tTypeCut, tDateCut)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Visible = False

            พิมพ์ต่อตัว("2 ตัว โต๊ด")

            L2tod.Items.Clear()
            T2tod.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Same sequence, applied to L3tod and T3tod.
    ''' </summary>
    Public Sub ตัดยอด3โต๊ด()
        Dim tTypeCut As String
        Dim tDateCut As String
        Dim in_type As String
        Dim i As Integer
        If Formถามกระจาย.CheckBox1.Checked = True Or Formถามกระจาย.CheckBox2.Checked = True Then
            MessageBox.Show("คุณ login ในฐานะลูกค้าไม่สามารถตัดยอดได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If


        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False

        Formถามส่งออก.Label_cut.Text = "3 ตัว โต๊ด"
        Formถามส่งออก.ShowDialog()
        tTypeCut = Formถามส่งออก.Comboแบ่งยอด.Text
        tDateCut = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")


        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            in_type = get_id("ชื่อกลุ่ม", "ตัวเลข_กลุ่ม")
            PanelEx1.Text = "หวย 3 ตัว กลับ และ กลับชุด"

            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L3tod.Items.Count

            For i = 0 To L3tod.Items.Count - 1
                INSERT_KEEP(in_type, "หวย 3 ตัว กลับ", L3tod.Items(i).SubItems(0).Text.Replace("'", ""), L3tod.Items(i).SubItems(1).Text, tTypeCut, tDateCut)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Visible = False

            พิมพ์ต่อตัว("3 ตัว โต๊ด")

            L3tod.Items.Clear()
            T3tod.Text = 0
        End If
    End Sub


    ''' <summary>
    ''' Same sequence, applied to LrunUp and TrunUp.
    ''' </summary>
    Public Sub ตัดยอดวิ่งบน()
        Dim tTypeCut As String
        Dim tDateCut As String
        Dim in_type As String
        Dim i As Integer
        If Formถามกระจาย.CheckBox1.Checked = True Or Formถามกระจาย.CheckBox2.Checked = True Then
            MessageBox.Show("คุณ login ในฐานะลูกค้าไม่สามารถตัดยอดได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False

        Formถามส่งออก.Label_cut.Text = "วิ่งบน"
        Formถามส่งออก.ShowDialog()
        tTypeCut = Formถามส่งออก.Comboแบ่งยอด.Text
        tDateCut = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")


        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            in_type = get_id("ชื่อกลุ่ม", "ตัวเลข_กลุ่ม")
            PanelEx1.Text = "วิ่งบน"

            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LrunUp.Items.Count

            For i = 0 To LrunUp.Items.Count - 1
                INSERT_KEEP(in_type, "วิ่งบน", LrunUp.Items(i).SubItems(0).Text.Replace("'", ""), LrunUp.Items(i).SubItems(1).Text, tTypeCut, tDateCut)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Visible = False

            พิมพ์ต่อตัว("วิ่งบน")

            LrunUp.Items.Clear()
            TrunUp.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Same sequence, applied to LrunDown and TrunDown.
    ''' </summary>
    Public Sub ตัดยอดวิ่งล่าง()
        Dim tTypeCut As String
        Dim tDateCut As String
        Dim in_type As String
        Dim i As Integer
        If Formถามกระจาย.CheckBox1.Checked = True Or Formถามกระจาย.CheckBox2.Checked = True Then
            MessageBox.Show("คุณ login ในฐานะลูกค้าไม่สามารถตัดยอดได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        Formถามส่งออก.REPORT1.Enabled = False
        Formถามส่งออก.REPORT3.Enabled = False
        Formถามส่งออก.IS_Report3 = False

        Formถามส่งออก.Label_cut.Text = "วิ่งล่าง"
        Formถามส่งออก.ShowDialog()
        tTypeCut = Formถามส่งออก.Comboแบ่งยอด.Text
        tDateCut = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")


        If Formถามส่งออก.IS_CUT = True Then
            PanelEx1.Visible = True
            in_type = get_id("ชื่อกลุ่ม", "ตัวเลข_กลุ่ม")
            PanelEx1.Text = "วิ่งล่าง"

            PanelEx1.Text = "วิ่งล่าง"
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LrunDown.Items.Count

            For i = 0 To LrunDown.Items.Count - 1
                INSERT_KEEP(in_type, "วิ่งล่าง", LrunDown.Items(i).SubItems(0).Text.Replace("'", ""), LrunDown.Items(i).SubItems(1).Text, tTypeCut, tDateCut)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Visible = False

            พิมพ์ต่อตัว("วิ่งล่าง")

            ' Reached only after a confirmed cut, so a cancelled dialog keeps the pending LrunDown
            ' rows for a later attempt.
            LrunDown.Items.Clear()
            TrunDown.Text = 0
        End If
    End Sub


End Class
