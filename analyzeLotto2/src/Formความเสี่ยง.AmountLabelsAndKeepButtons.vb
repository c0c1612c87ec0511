' Lets the user set and refresh the amount kept for each bet type on the risk form. CHKK runs when
' a "ได้" label is clicked: it asks for a new keep amount, writes it into the matching "เก็บ"
' label and reruns that type's calculation. MO, ML and MMME recolour labels on hover. Four buttons
' open FormGarphTOP modally in risk mode for one bet type each, then copy its result labels back
' into that row. Each button first calls BeforeReport, then reads the results before Dispose, and
' calls sumควมเสี่ยง last so the totals use the new row values.
Partial Public Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The sender is matched by Name against the eight "ได้" labels twice: first to prefill the
    ''' prompt from the paired "เก็บ" label, then to write the answer and run the calculation. For
    ''' the two-digit top row the sender is L2UP_เสี่งได้. A sender that matches none is prompted
    ''' with 0, and nothing is written.
    ''' </summary>
    Private Sub CHKK(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim textold As String = ""
        If sender.name = LrunUP_ได้.Name Then
            textold = LrunUP_เก็บ.Text
        ElseIf sender.name = LrunDown_ได้.Name Then
            textold = LrunDown_เก็บ.Text
        ElseIf sender.name = L3UP_ได้.Name Then
            textold = L3UP_เก็บ.Text
        ElseIf sender.name = L3TOD_ได้.Name Then
            textold = L3TOD_เก็บ.Text
        ElseIf sender.name = L3DOWN_ได้.Name Then
            textold = L3DOWN_เก็บ.Text
        ElseIf sender.name = L2UP_เสี่งได้.Name Then
            textold = L2UP_เก็บ.Text
        ElseIf sender.name = L2TOD_ได้.Name Then
            textold = L2TOD_เก็บ.Text
        ElseIf sender.name = L2DOWN_ได้.Name Then
            textold = L2DOWN_เก็บ.Text
        End If


        ' Empty or non-numeric text is offered as 0. A zero written with "##" shows as blank,
        ' so it is read as 0 here.
        Dim kkk As String = InputBox("เงินที่จะเสี่ยง", "เงินที่จะเสี่ยง", If(IsNumeric(textold), CStr(CDec(textold)), "0"))
        ' InputBox returns an empty string both on Cancel and on a cleared entry, so either one
        ' leaves every label unchanged.
        If kkk = "" Then Exit Sub
        ' Non-numeric input shows an error and exits before any label is touched.
        If IsNumeric(kkk) = False Then
            MessageBox.Show("ใส่ตัวเลข", "เฉพาะตัวเลข", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' TopMost is True only while the new value is written and its calculation runs, and is
        ' reset after the chain.
        Me.TopMost = True
        If sender.name = LrunUP_ได้.Name Then
            ' The typed text is stored as entered, not passed through Format "##" as the button
            ' handlers do.
            LrunUP_เก็บ.Text = kkk
            คำนวนวิ่งบน()
        ElseIf sender.name = LrunDown_ได้.Name Then
            LrunDown_เก็บ.Text = kkk
            คำนวนวิ่งล่าง()

        ElseIf sender.name = L3UP_ได้.Name Then
            L3UP_เก็บ.Text = kkk
            คำนวน3บน()
        ElseIf sender.name = L3TOD_ได้.Name Then
            L3TOD_เก็บ.Text = kkk
            คำนวน3โต๊ด()
        ElseIf sender.name = L3DOWN_ได้.Name Then
            L3DOWN_เก็บ.Text = kkk
            คำนวน3ล่าง()

        ElseIf sender.name = L2UP_เสี่งได้.Name Then
            L2UP_เก็บ.Text = kkk
            คำนวน2บน()

        ElseIf sender.name = L2TOD_ได้.Name Then
            L2TOD_เก็บ.Text = kkk
            คำนวน2โต๊ด()

        ElseIf sender.name = L2DOWN_ได้.Name Then
            L2DOWN_เก็บ.Text = kkk
            คำนวน2ล่าง()

        End If


        Me.TopMost = False

    End Sub
    ''' <summary>
    ''' Sets the highlight colour, and ML restores LightCyan. BackColor is reached late-bound, so a
    ''' sender without that property fails at run time.
    ''' </summary>
    Private Sub MO(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.backColor = Color.Yellow
    End Sub

    Private Sub ML(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.backColor = Color.LightCyan
    End Sub

    Private Sub MMME(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.backColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Handles two-digit top (code "a1"), seeding the dialog with the current keep amount.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        BeforeReport("a1", "", "")
        Dim moduel2 As New FormGarphTOP

        moduel2.ISSUMonly = False
        moduel2.mode = "ความเสี่ยง"
        moduel2.KEEP_LOCK = L2UP_เก็บ.Text
        moduel2.STTR = "ข.บน"
        moduel2.ShowDialog()

        ' Format "##" rounds away the fraction and shows 0 as blank. CDec throws if a dialog label
        ' is empty or non-numeric.
        L2UP_เก็บ.Text = Format(CDec(moduel2.L_KEEP.Text), "##")
        L2UP_ขาย.Text = Format(CDec(moduel2.LTotal_notPer.Text), "##")
        ' Amount sent out is the sold total minus the remainder kept. For example, 1500 sold with
        ' 1200 kept gives 300.
        L2UP_ส่งออก.Text = Format(CDec(moduel2.LTotal_notPer.Text) - CDec(moduel2.Ltotal_dis_keep.Text), "##")
        L2UP_คงหลือ.Text = Format(CDec(moduel2.Ltotal_dis_keep.Text), "##")
        L2UP_เสี่งได้.Text = Format(CDec(moduel2.L_INCOME_TOP.Text), "##")
        L2UP_เสี่ยงเสีย.Text = Format(CDec(moduel2.L_LOST_TOP.Text), "##")
        L2UP_per.Text = Format(CDec(moduel2.Ltotal1.Text), "##")
        L2UP_in.Text = Format(CDec(moduel2.Ltotal2.Text), "##")
        ' Removes the "เกินเสี่ยง" text so only the listed numbers remain.
        L2UP_เลข.Text = moduel2.Labelnumover.Text.Replace("เกินเสี่ยง", "")
        ' A form shown with ShowDialog stays undisposed after closing, so its labels are read
        ' first and only then released.
        moduel2.Dispose()
        sumควมเสี่ยง()

    End Sub

    ''' <summary>
    ''' Same flow as ButtonX1 for two-digit bottom (code "a2"). The result is written into
    ''' L2DOWN_ได้, which is also a CHKK sender.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        BeforeReport("a2", "", "")
        Dim moduel2 As New FormGarphTOP

        moduel2.ISSUMonly = False
        moduel2.mode = "ความเสี่ยง"
        moduel2.KEEP_LOCK = L2DOWN_เก็บ.Text
        moduel2.STTR = "ข.ล่าง"
        moduel2.ShowDialog()

        L2DOWN_เก็บ.Text = Format(CDec(moduel2.L_KEEP.Text), "##")
        L2DOWN_ขาย.Text = Format(CDec(moduel2.LTotal_notPer.Text), "##")
        L2DOWN_ส่งออก.Text = Format(CDec(moduel2.LTotal_notPer.Text) - CDec(moduel2.Ltotal_dis_keep.Text), "##")
        L2DOWN_คงเหลือ.Text = Format(CDec(moduel2.Ltotal_dis_keep.Text), "##")
        L2DOWN_ได้.Text = Format(CDec(moduel2.L_INCOME_TOP.Text), "##")
        L2DOWN_เสีย.Text = Format(CDec(moduel2.L_LOST_TOP.Text), "##")
        L2DOWN_per.Text = Format(CDec(moduel2.Ltotal1.Text), "##")
        L2DOWN_in.Text = Format(CDec(moduel2.Ltotal2.Text), "##")
        L2DOWN_เลข.Text = moduel2.Labelnumover.Text.Replace("เกินเสี่ยง", "")
        moduel2.Dispose()
        sumควมเสี่ยง()

    End Sub

    ''' <summary>
    ''' Same flow for three-digit top (code "a3").
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        BeforeReport("a3", "", "")
        Dim moduel2 As New FormGarphTOP

        moduel2.ISSUMonly = False
        moduel2.mode = "ความเสี่ยง"
        moduel2.KEEP_LOCK = L3UP_เก็บ.Text
        moduel2.STTR = "3ตัวบน"
        moduel2.ShowDialog()

        L3UP_เก็บ.Text = Format(CDec(moduel2.L_KEEP.Text), "##")
        L3UP_ขาย.Text = Format(CDec(moduel2.LTotal_notPer.Text), "##")
        L3UP_ส่งออก.Text = Format(CDec(moduel2.LTotal_notPer.Text) - CDec(moduel2.Ltotal_dis_keep.Text), "##")
        L3UP_เหลือ.Text = Format(CDec(moduel2.Ltotal_dis_keep.Text), "##")
        L3UP_ได้.Text = Format(CDec(moduel2.L_INCOME_TOP.Text), "##")
        L3UP_เสีย.Text = Format(CDec(moduel2.L_LOST_TOP.Text), "##")
        L3UP_per.Text = Format(CDec(moduel2.Ltotal1.Text), "##")
        L3UP_in.Text = Format(CDec(moduel2.Ltotal2.Text), "##")
        L3UP_เลข.Text = moduel2.Labelnumover.Text.Replace("เกินเสี่ยง", "")
        moduel2.Dispose()
        sumควมเสี่ยง()

    End Sub

    ''' <summary>
    ''' Same flow for three-digit bottom (code "a4").
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        BeforeReport("a4", "", "")
        Dim moduel2 As New FormGarphTOP

        moduel2.ISSUMonly = False
        moduel2.mode = "ความเสี่ยง"
        moduel2.KEEP_LOCK = L3DOWN_เก็บ.Text
        moduel2.STTR = "3ตัวล่าง"
        moduel2.ShowDialog()

        L3DOWN_เก็บ.Text = Format(CDec(moduel2.L_KEEP.Text), "##")
        L3DOWN_ขาย.Text = Format(CDec(moduel2.LTotal_notPer.Text), "##")
        L3DOWN_ส่งออก.Text = Format(CDec(moduel2.LTotal_notPer.Text) - CDec(moduel2.Ltotal_dis_keep.Text), "##")
        L3DOWN_เหลือ.Text = Format(CDec(moduel2.Ltotal_dis_keep.Text), "##")
        L3DOWN_ได้.Text = Format(CDec(moduel2.L_INCOME_TOP.Text), "##")
        L3DOWN_เสีย.Text = Format(CDec(moduel2.L_LOST_TOP.Text), "##")
        L3DOWN_per.Text = Format(CDec(moduel2.Ltotal1.Text), "##")
        L3DOWN_in.Text = Format(CDec(moduel2.Ltotal2.Text), "##")
        L3DOWN_เลข.Text = moduel2.Labelnumover.Text.Replace("เกินเสี่ยง", "")
        moduel2.Dispose()
        sumควมเสี่ยง()

    End Sub

End Class
