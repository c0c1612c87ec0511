' Fills this form's risk summary for eight bet categories in turn, one block per category. Each
' block opens a FormGarphTOP as a modal dialog with ISSUMonly set and a category code in STTR,
' then copies the totals from that dialog's labels into its own group of labels here. The dialog's
' labels are read after ShowDialog returns and before Dispose, so each block finishes before the
' next begins. Six blocks call BeforeReport first; the two running-number blocks do not. A
' progress bar and a status panel track the steps, and sumควมเสี่ยง runs last, once every label
' group is filled.
Partial Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub คำนวนทั้งหมด()
        ' Keeps this form above other windows while the dialogs run. The last line resets it, but
        ' no Try/Finally guards the steps, so an exception from any CDec leaves TopMost on and the
        ' status panel visible.
        Me.TopMost = True
        ' The maximum matches the eight blocks below. Each block adds one, so the bar reaches 8
        ' just before sumควมเสี่ยง is called.
        Me.ProgressBarX1.Maximum = 8
        Me.ProgressBarX1.Value = 0
        Me.PanelEx2.Visible = True
        Me.PanelEx2.Text = "คำนวนบน 3 ตัว"

        ' These hold the later dialogs. The first block uses its own local ft, and every block
        ' disposes its dialog before the next one is created.
        Dim ff As FormGarphTOP
        Dim fd As FormGarphTOP
        Dim fh As FormGarphTOP
        Dim fe As FormGarphTOP
        Dim fr As FormGarphTOP
        Dim fy As FormGarphTOP
        Dim fj As FormGarphTOP

        Me.ProgressBarX1.Value += 1
        ' BeforeReport runs before the dialog opens, with a string and two empty strings. The same
        ' string is passed again before the 2-digit bottom block, and "_BillSTNN" is passed both
        ' before the 2-digit top block and before the last block.
        BeforeReport("_BillSTNS", "", "")
        Dim ft As New FormGarphTOP
        ' The 10x10 size keeps the dialog tiny. ShowDialog still blocks until the dialog closes
        ' itself or is closed.
        ft.Size = New Size(10, 10)
        ft.ISSUMonly = True
        ft.STTR = "bt3_2"
        ft.ShowDialog()
        ' CDec throws when a label's text does not parse as a number, for example when it is
        ' empty. Format with "#,##0" rounds to a whole number and adds separators, so 12345.6
        ' shows as "12,346".
        Me.L3UP_เก็บ.Text = Format(CDec(ft.L_KEEP.Text), "#,##0")
        Me.L3UP_ขาย.Text = Format(CDec(ft.LTotal_notPer.Text), "#,##0")
        ' The exported amount is not read from a label. It is calculated here as the sold total
        ' minus the kept remainder: 10,000 and 3,500 give "6,500". The same subtraction is
        ' repeated in every block.
        Me.L3UP_ส่งออก.Text = Format(CDec(ft.LTotal_notPer.Text) - CDec(ft.Ltotal_dis_keep.Text), "#,##0")
        Me.L3UP_เหลือ.Text = Format(CDec(ft.Ltotal_dis_keep.Text), "#,##0")
        Me.L3UP_ได้.Text = Format(CDec(ft.L_INCOME_TOP.Text), "#,##0")
        Me.L3UP_เสีย.Text = Format(CDec(ft.L_LOST_TOP.Text), "#,##0")
        Me.L3UP_per.Text = Format(CDec(ft.Ltotal1.Text), "#,##0")
        Me.L3UP_in.Text = Format(CDec(ft.Ltotal2.Text), "#,##0")
        ' Removes the word "เลข" wherever it appears in the dialog's text, leaving the rest
        ' unformatted.
        Me.L3UP_เลข.Text = ft.Labelnumover.Text.Replace("เลข", "")
        ' Disposing comes after every label read, because the values live only in the dialog's
        ' controls.
        ft.Dispose()

        Me.PanelEx2.Text = "คำนวนบน 3 ตัว บ"

        Me.ProgressBarX1.Value += 1
        BeforeReport("_BillSTNH", "", "")
        fd = New FormGarphTOP
        fd.Size = New Size(10, 10)
        fd.ISSUMonly = True
        fd.STTR = "bt3_3"
        fd.ShowDialog()
        Me.L3DOWN_เก็บ.Text = Format(CDec(fd.L_KEEP.Text), "#,##0")
        Me.L3DOWN_ขาย.Text = Format(CDec(fd.LTotal_notPer.Text), "#,##0")
        Me.L3DOWN_ส่งออก.Text = Format(CDec(fd.LTotal_notPer.Text) - CDec(fd.Ltotal_dis_keep.Text), "#,##0")
        Me.L3DOWN_เหลือ.Text = Format(CDec(fd.Ltotal_dis_keep.Text), "#,##0")
        Me.L3DOWN_ได้.Text = Format(CDec(fd.L_INCOME_TOP.Text), "#,##0")
        Me.L3DOWN_เสีย.Text = Format(CDec(fd.L_LOST_TOP.Text), "#,##0")
        Me.L3DOWN_per.Text = Format(CDec(fd.Ltotal1.Text), "#,##0")
        Me.L3DOWN_in.Text = Format(CDec(fd.Ltotal2.Text), "#,##0")
        Me.L3DOWN_เลข.Text = fd.Labelnumover.Text.Replace("เลข", "")
        fd.Dispose()

        Me.PanelEx2.Text = "คำนวนบน 3 ตัว หน้ / โต๊ด"

        Me.ProgressBarX1.Value += 1
        BeforeReport("_BillSTTN", "", "")
        fh = New FormGarphTOP
        fh.ISSUMonly = True
        fh.Size = New Size(10, 10)
        fh.STTR = "bt3_6"
        fh.ShowDialog()
        Me.L3TOD_เก็บ.Text = Format(CDec(fh.L_KEEP.Text), "#,##0")
        Me.L3TOD_ขาย.Text = Format(CDec(fh.LTotal_notPer.Text), "#,##0")
        Me.L3TOD_ส่ง.Text = Format(CDec(fh.LTotal_notPer.Text) - CDec(fh.Ltotal_dis_keep.Text), "#,##0")
        Me.L3TOD_เหลือ.Text = Format(CDec(fh.Ltotal_dis_keep.Text), "#,##0")
        Me.L3TOD_ได้.Text = Format(CDec(fh.L_INCOME_TOP.Text), "#,##0")
        Me.L3TOD_เสีย.Text = Format(CDec(fh.L_LOST_TOP.Text), "#,##0")
        Me.L3TOD_per.Text = Format(CDec(fh.Ltotal1.Text), "#,##0")
        Me.L3TOD_in.Text = Format(CDec(fh.Ltotal2.Text), "#,##0")
        Me.L3TOD_เลข.Text = fh.Labelnumover.Text.Replace("เลข", "")
        fh.Dispose()

        Me.PanelEx2.Text = "คำนวนบน 2 ตัวบน"

        Me.ProgressBarX1.Value += 1
        BeforeReport("_BillSTNN", "", "")
        fe = New FormGarphTOP
        fe.Size = New Size(10, 10)
        fe.ISSUMonly = True
        fe.STTR = "bt2_1"
        fe.ShowDialog()
        Me.L2UP_เก็บ.Text = Format(CDec(fe.L_KEEP.Text), "#,##0")
        Me.L2UP_ขาย.Text = Format(CDec(fe.LTotal_notPer.Text), "#,##0")
        Me.L2UP_ส่งออก.Text = Format(CDec(fe.LTotal_notPer.Text) - CDec(fe.Ltotal_dis_keep.Text), "#,##0")
        Me.L2UP_คงหลือ.Text = Format(CDec(fe.Ltotal_dis_keep.Text), "#,##0")
        Me.L2UP_เสี่งได้.Text = Format(CDec(fe.L_INCOME_TOP.Text), "#,##0")
        Me.L2UP_เสี่ยงเสีย.Text = Format(CDec(fe.L_LOST_TOP.Text), "#,##0")
        Me.L2UP_per.Text = Format(CDec(fe.Ltotal1.Text), "#,##0")
        Me.L2UP_in.Text = Format(CDec(fe.Ltotal2.Text), "#,##0")
        Me.L2UP_เลข.Text = fe.Labelnumover.Text.Replace("เลข", "")
        fe.Dispose()

        Me.PanelEx2.Text = "คำนวนบน เลขวิ่ง 2 ตัวบน "

        ' This block, like the run-down block, opens its dialog without calling BeforeReport
        ' first. It therefore works with whatever state the previous BeforeReport call left.
        Me.ProgressBarX1.Value += 1
        fr = New FormGarphTOP
        fr.Size = New Size(10, 10)
        fr.ISSUMonly = True
        fr.STTR = "runup"
        fr.ShowDialog()
        Me.LrunUP_เก็บ.Text = Format(CDec(fr.L_KEEP.Text), "#,##0")
        Me.LrunUP_ขาย.Text = Format(CDec(fr.LTotal_notPer.Text), "#,##0")
        Me.LrunUP_ส่ง.Text = Format(CDec(fr.LTotal_notPer.Text) - CDec(fr.Ltotal_dis_keep.Text), "#,##0")
        Me.LrunUP_เหลือ.Text = Format(CDec(fr.Ltotal_dis_keep.Text), "#,##0")
        Me.LrunUP_ได้.Text = Format(CDec(fr.L_INCOME_TOP.Text), "#,##0")
        Me.LrunUP_เสีย.Text = Format(CDec(fr.L_LOST_TOP.Text), "#,##0")
        Me.LrunUP_per.Text = Format(CDec(fr.Ltotal1.Text), "#,##0")
        Me.LrunUP_in.Text = Format(CDec(fr.Ltotal2.Text), "#,##0")
        Me.LrunUP_เลข.Text = fr.Labelnumover.Text.Replace("เลข", "")
        fr.Dispose()

        Me.PanelEx2.Text = "คำนวนบน 2 ตัว บ"


        Me.ProgressBarX1.Value += 1
        ' Calls BeforeReport again with the first block's string before the bottom 2-digit code
        ' "bt2_4". The earlier call's effect is not reused across the intervening blocks.
        BeforeReport("_BillSTNS", "", "")
        ff = New FormGarphTOP
        ff.Size = New Size(10, 10)
        ff.ISSUMonly = True
        ff.STTR = "bt2_4"
        ff.ShowDialog()
        Me.L2DOWN_เก็บ.Text = Format(CDec(ff.L_KEEP.Text), "#,##0")
        Me.L2DOWN_ขาย.Text = Format(CDec(ff.LTotal_notPer.Text), "#,##0")
        Me.L2DOWN_ส่งออก.Text = Format(CDec(ff.LTotal_notPer.Text) - CDec(ff.Ltotal_dis_keep.Text), "#,##0")
        Me.L2DOWN_คงเหลือ.Text = Format(CDec(ff.Ltotal_dis_keep.Text), "#,##0")
        Me.L2DOWN_ได้.Text = Format(CDec(ff.L_INCOME_TOP.Text), "#,##0")
        Me.L2DOWN_เสีย.Text = Format(CDec(ff.L_LOST_TOP.Text), "#,##0")
        Me.L2DOWN_per.Text = Format(CDec(ff.Ltotal1.Text), "#,##0")
        Me.L2DOWN_in.Text = Format(CDec(ff.Ltotal2.Text), "#,##0")
        Me.L2DOWN_เลข.Text = ff.Labelnumover.Text.Replace("เลข", "")
        ff.Dispose()

        Me.PanelEx2.Text = "คำนวนบน เลขวิ่ง 2 ตัวล่าง "

        Me.ProgressBarX1.Value += 1
        fy = New FormGarphTOP
        fy.ISSUMonly = True
        fy.Size = New Size(10, 10)
        fy.STTR = "rundown"
        fy.ShowDialog()
        Me.LrunDown_เก็บ.Text = Format(CDec(fy.L_KEEP.Text), "#,##0")
        Me.LrunDown_ขาย.Text = Format(CDec(fy.LTotal_notPer.Text), "#,##0")
        Me.LrunDown_ส่ง.Text = Format(CDec(fy.LTotal_notPer.Text) - CDec(fy.Ltotal_dis_keep.Text), "#,##0")
        Me.LrunDown_เหลือ.Text = Format(CDec(fy.Ltotal_dis_keep.Text), "#,##0")
        Me.LrunDown_ได้.Text = Format(CDec(fy.L_INCOME_TOP.Text), "#,##0")
        Me.LrunDown_เสีย.Text = Format(CDec(fy.L_LOST_TOP.Text), "#,##0")
        Me.LrunDown_per.Text = Format(CDec(fy.Ltotal1.Text), "#,##0")
        Me.LrunDown_in.Text = Format(CDec(fy.Ltotal2.Text), "#,##0")
        Me.LrunDown_เลข.Text = fy.Labelnumover.Text.Replace("เลข", "")
        fy.Dispose()

        Me.PanelEx2.Text = "คำนวนบน 2 ตัว หน้า/โต๊ด"

        Me.ProgressBarX1.Value += 1
        BeforeReport("_BillSTNN", "", "")
        fj = New FormGarphTOP
        fj.ISSUMonly = True
        fj.Size = New Size(10, 10)
        fj.STTR = "bt2_7"
        fj.ShowDialog()
        Me.L2TOD_เก็บ.Text = Format(CDec(fj.L_KEEP.Text), "#,##0")
        Me.L2TOD_ขาย.Text = Format(CDec(fj.LTotal_notPer.Text), "#,##0")
        Me.L2TOD_ส่ง.Text = Format(CDec(fj.LTotal_notPer.Text) - CDec(fj.Ltotal_dis_keep.Text), "#,##0")
        Me.L2TOD_เหลือ.Text = Format(CDec(fj.Ltotal_dis_keep.Text), "#,##0")
        Me.L2TOD_ได้.Text = Format(CDec(fj.L_INCOME_TOP.Text), "#,##0")
        Me.L2TOD_เสีย.Text = Format(CDec(fj.L_LOST_TOP.Text), "#,##0")
        Me.L2TOD_per.Text = Format(CDec(fj.Ltotal1.Text), "#,##0")
        Me.L2TOD_in.Text = Format(CDec(fj.Ltotal2.Text), "#,##0")
        Me.L2TOD_เลข.Text = fj.Labelnumover.Text.Replace("เลข", "")
        fj.Dispose()

        ' This runs only after all eight label groups are written, so it can read every category's
        ' totals from this form.
        Me.sumควมเสี่ยง()
        Me.PanelEx2.Visible = False
        ' Releases the always-on-top setting only after the panel is hidden, and only if every
        ' block completed without an exception.
        Me.TopMost = False
    End Sub
End Class
