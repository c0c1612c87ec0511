' Records a "cut" batch from this form. AddNum adds an amount into one of three amount columns of
' the matching row in Num. ตัดยอด opens the modal Formถามส่งออก and reads its choices after it
' closes. If IS_CUT is set, it writes every row of eight list views through INSERT_KEEP, then the
' before and after lists through their own inserts, then prints a report and closes. All rows in
' one run share the same have_id, vcut and dates values.
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Scans Num from the start and acts only on the first row whose column 0 equals NN. Ntype
    ''' picks column 1, 2 or 3, and an Ntype matching none of the three changes nothing. An NN that
    ''' is not found adds no row. Example: row ("12", 100, 0, 0) with Nprice 50 and the first type
    ''' becomes ("12", 150, 0, 0).
    ''' </summary>
    Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For I As Integer = 0 To Num.Count - 1
            If CStr(Num(I)(0)) = NN Then
                If Ntype = StringTable.Lookup(12306) Then
                    Num(I)(1) = CDec(Num(I)(1)) + Nprice
                ElseIf Ntype = StringTable.Lookup(12314) Then
                    Num(I)(2) = CDec(Num(I)(2)) + Nprice
                ElseIf Ntype = StringTable.Lookup(7286) Then
                    Num(I)(3) = CDec(Num(I)(3)) + Nprice
                End If
                ' Leaving after the first match means a later row with the same number never
                ' receives the amount.
                Exit Sub
            End If
        Next
    End Sub
    Sub ตัดยอด()
        ' These are set before ShowDialog so they are in place while the modal dialog is open.
        Formถามส่งออก.IS_Report3 = True
        Formถามส่งออก.Label_cut.Text = StringTable.Lookup(147442)
        Formถามส่งออก.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so this reads the value the user left in the
        ' combo box.
        Dim vcut As String = Formถามส่งออก.Comboแบ่งยอด.Text
        ' Formatted once, so every row inserted below gets the same date string even if the loops
        ' run long.
        Dim dates As String = Format(Date.Now, StringTable.Lookup(103750))
        ' When IS_CUT is not True, nothing is inserted or printed and this form stays open.
        If Formถามส่งออก.IS_CUT = True Then

            PanelEx1.Visible = True
            ' แบ่งยอ
            PanelEx1.Text = StringTable.Lookup(490482)
            Dim have_id As String
            ' Fetched once and passed to every insert and to the print calls, which ties all rows
            ' of this run together.
            have_id = get_id(StringTable.Lookup(490522), StringTable.Lookup(351774))
            ProgressBarX1.Value = 0
            ' With Maximum equal to the item count, one increment per item ends exactly at
            ' Maximum. An empty list gives 0 and the loop does not run.
            ProgressBarX1.Maximum = L2up.Items.Count

            For I As Integer = 0 To L2up.Items.Count - 1
                ' The second argument tells INSERT_KEEP which list the row came from. Column 0 has
                ' the looked-up substring stripped, and column 1 is passed as raw text.
                INSERT_KEEP(have_id, StringTable.Lookup(353332), L2up.Items(I).SubItems(0).Text.Replace(StringTable.Lookup(375104), ""), L2up.Items(I).SubItems(1).Text, vcut, dates)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = StringTable.Lookup(490606)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L3up.Items.Count
            For I As Integer = 0 To L3up.Items.Count - 1
                INSERT_KEEP(have_id, StringTable.Lookup(353322), L3up.Items(I).SubItems(0).Text.Replace(StringTable.Lookup(375104), ""), L3up.Items(I).SubItems(1).Text, vcut, dates)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = StringTable.Lookup(490646)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L2down.Items.Count
            For I As Integer = 0 To L2down.Items.Count - 1
                INSERT_KEEP(have_id, StringTable.Lookup(353342), L2down.Items(I).SubItems(0).Text.Replace(StringTable.Lookup(375104), ""), L2down.Items(I).SubItems(1).Text, vcut, dates)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = StringTable.Lookup(490690)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L3down.Items.Count
            For I As Integer = 0 To L3down.Items.Count - 1
                INSERT_KEEP(have_id, StringTable.Lookup(118458), L3down.Items(I).SubItems(0).Text.Replace(StringTable.Lookup(375104), ""), L3down.Items(I).SubItems(1).Text, vcut, dates)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = StringTable.Lookup(490734)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L2tod.Items.Count
            For I As Integer = 0 To L2tod.Items.Count - 1
                INSERT_KEEP(have_id, StringTable.Lookup(353356), L2tod.Items(I).SubItems(0).Text.Replace(StringTable.Lookup(375104), ""), L2tod.Items(I).SubItems(1).Text, vcut, dates)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = StringTable.Lookup(490778)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = L3tod.Items.Count
            For I As Integer = 0 To L3tod.Items.Count - 1
                INSERT_KEEP(have_id, StringTable.Lookup(12872), L3tod.Items(I).SubItems(0).Text.Replace(StringTable.Lookup(375104), ""), L3tod.Items(I).SubItems(1).Text, vcut, dates)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = StringTable.Lookup(490822)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LrunUp.Items.Count
            For I As Integer = 0 To LrunUp.Items.Count - 1
                INSERT_KEEP(have_id, StringTable.Lookup(4418), LrunUp.Items(I).SubItems(0).Text.Replace(StringTable.Lookup(375104), ""), LrunUp.Items(I).SubItems(1).Text, vcut, dates)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = StringTable.Lookup(490860)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = LrunDown.Items.Count
            For I As Integer = 0 To LrunDown.Items.Count - 1
                INSERT_KEEP(have_id, StringTable.Lookup(4460), LrunDown.Items(I).SubItems(0).Text.Replace(StringTable.Lookup(375104), ""), LrunDown.Items(I).SubItems(1).Text, vcut, dates)
                ProgressBarX1.Value += 1
            Next

            PanelEx1.Text = StringTable.Lookup(490902)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewBefore.Items.Count
            For I As Integer = 0 To ListViewBefore.Items.Count - 1
                ' The before and after lists pass three columns and no vcut or dates.
                INSERT_ก่อนกระจาย(have_id, ListViewBefore.Items(I).SubItems(0).Text, ListViewBefore.Items(I).SubItems(1).Text, ListViewBefore.Items(I).SubItems(2).Text)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Text = StringTable.Lookup(490966)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = ListViewAfter.Items.Count
            For I As Integer = 0 To ListViewAfter.Items.Count - 1
                INSERT_หลังกระจาย(have_id, ListViewAfter.Items(I).SubItems(0).Text, ListViewAfter.Items(I).SubItems(1).Text, ListViewAfter.Items(I).SubItems(2).Text)
                ProgressBarX1.Value += 1
            Next
            PanelEx1.Visible = False
            ' REPORT1 and REPORT4 both print with have_id, REPORT2 prints without it, and any
            ' other choice falls through to พิมพ์แบบ3.
            If Formถามส่งออก.REPORT1.Checked = True Then
                PrintALL(have_id)
            ElseIf Formถามส่งออก.REPORT2.Checked = True Then
                พิมพ์ต่อตัว_ALL()
            ElseIf Formถามส่งออก.REPORT4.Checked = True Then
                PrintALL(have_id)
            Else
                พิมพ์แบบ3(have_id)
            End If
            ' Reached only on the IS_CUT path, after printing has been called.
            Me.Close()
        End If

    End Sub


End Class
