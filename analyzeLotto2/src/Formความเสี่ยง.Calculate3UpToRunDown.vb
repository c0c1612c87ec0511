' Seven routines each refresh one betting category's row of labels by running FormGarphTOP as a
' modal dialog in sum-only mode and reading its result labels back into this form. Every routine
' runs the same steps in order: show PanelEx2 with the routine's name, call BeforeReport with a
' category code, seed the dialog's KEEP_LOCK from the current keep label, set STTR to the category
' key, show the dialog, copy eight formatted values back, call sumควมเสี่ยง, and hide the panel.
' The routines differ only in their labels, the BeforeReport code and the STTR string.
Imports DevComponents.DotNetBar

Partial Public Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form


    Private ง, งออก, บ, ย, อ As Decimal

    ''' <summary>
    ''' For "3top" the dialog receives the current L3UP_เก็บ text, and its L_KEEP result then
    ''' replaces that text, so the keep amount round-trips through the dialog.
    ''' </summary>
    Sub คำนวน3บน()
        PanelEx2.Visible = True
        PanelEx2.Text = "คำนวน3บน"
        ' The first argument is the category code, and the other two arguments are empty in every
        ' routine here.
        BeforeReport("1/1", "", "")
        Using obj As New FormGarphTOP
        obj.ISSUMonly = True
        obj.KEEP_LOCK = L3UP_เก็บ.Text
        obj.STTR = "3top"
        ' ShowDialog blocks until the dialog closes, so the reads below see its final label
        ' values. They stay inside Using so they happen before the dialog is disposed.
        obj.ShowDialog()
            ' Every read needs numeric label text. CDec throws on empty or non-numeric text, and
            ' the exception leaves this Sub before sumควมเสี่ยง and the panel hide run. "#,##0"
            ' rounds to a whole number with group separators, so 1234.6 shows as "1,235".
            L3UP_เก็บ.Text = Format(CDec(obj.L_KEEP.Text), "#,##0")
            L3UP_ขาย.Text = Format(CDec(obj.LTotal_notPer.Text), "#,##0")
            ' The sent-out figure is the total minus the remaining amount. For example,
            ' LTotal_notPer 12500 and Ltotal_dis_keep 8000 give "4,500". It is computed from the
            ' dialog's unrounded values, not from the rounded labels written above.
            L3UP_ส่งออก.Text = Format(CDec(obj.LTotal_notPer.Text) - CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L3UP_เหลือ.Text = Format(CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L3UP_ได้.Text = Format(CDec(obj.L_INCOME_TOP.Text), "#,##0")
            L3UP_เสีย.Text = Format(CDec(obj.L_LOST_TOP.Text), "#,##0")
            L3UP_per.Text = Format(CDec(obj.Ltotal1.Text), "#,##0")
            L3UP_in.Text = Format(CDec(obj.Ltotal2.Text), "#,##0")
        End Using
        ' This call runs only after all eight labels for this category are rewritten.
        sumควมเสี่ยง()
        ' The panel is hidden last, so it stays up through the dialog and the call to
        ' sumควมเสี่ยง.
        Me.PanelEx2.Visible = False
    End Sub
    Sub คำนวน2ล่าง()
        PanelEx2.Visible = True
        PanelEx2.Text = "คำนวน2ล่าง"
        BeforeReport("1/2", "", "")
        Using obj As New FormGarphTOP
        obj.ISSUMonly = True
        obj.KEEP_LOCK = L2DOWN_เก็บ.Text
        ' This routine repeats the 3-top steps with the "2down" key and code "1/2". Its remaining
        ' amount goes to L2DOWN_คงเหลือ instead of a เหลือ label.
        obj.STTR = "2down"
        obj.ShowDialog()
            L2DOWN_เก็บ.Text = Format(CDec(obj.L_KEEP.Text), "#,##0")
            L2DOWN_ขาย.Text = Format(CDec(obj.LTotal_notPer.Text), "#,##0")
            L2DOWN_ส่งออก.Text = Format(CDec(obj.LTotal_notPer.Text) - CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L2DOWN_คงเหลือ.Text = Format(CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L2DOWN_ได้.Text = Format(CDec(obj.L_INCOME_TOP.Text), "#,##0")
            L2DOWN_เสีย.Text = Format(CDec(obj.L_LOST_TOP.Text), "#,##0")
            L2DOWN_per.Text = Format(CDec(obj.Ltotal1.Text), "#,##0")
            L2DOWN_in.Text = Format(CDec(obj.Ltotal2.Text), "#,##0")
        End Using
        sumควมเสี่ยง()
        Me.PanelEx2.Visible = False
    End Sub
    Sub คำนวน3ล่าง()
        PanelEx2.Visible = True
        PanelEx2.Text = "คำนวน3ล่าง"
        ' Code "2/1" is the same code that คำนวนวิ่งล่าง passes to BeforeReport.
        BeforeReport("2/1", "", "")
        Using obj As New FormGarphTOP
        obj.ISSUMonly = True
        obj.KEEP_LOCK = L3DOWN_เก็บ.Text
        obj.STTR = "3down"
        obj.ShowDialog()
            L3DOWN_เก็บ.Text = Format(CDec(obj.L_KEEP.Text), "#,##0")
            L3DOWN_ขาย.Text = Format(CDec(obj.LTotal_notPer.Text), "#,##0")
            L3DOWN_ส่งออก.Text = Format(CDec(obj.LTotal_notPer.Text) - CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L3DOWN_เหลือ.Text = Format(CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L3DOWN_ได้.Text = Format(CDec(obj.L_INCOME_TOP.Text), "#,##0")
            L3DOWN_เสีย.Text = Format(CDec(obj.L_LOST_TOP.Text), "#,##0")
            L3DOWN_per.Text = Format(CDec(obj.Ltotal1.Text), "#,##0")
            L3DOWN_in.Text = Format(CDec(obj.Ltotal2.Text), "#,##0")
        End Using
        sumควมเสี่ยง()
        Me.PanelEx2.Visible = False
    End Sub
    Sub คำนวน2โต๊ด()
        PanelEx2.Visible = True
        PanelEx2.Text = "คำนวน2โต๊ด"
        BeforeReport("2/2", "", "")
        Using obj As New FormGarphTOP
        obj.ISSUMonly = True
        obj.KEEP_LOCK = L2TOD_เก็บ.Text
        obj.STTR = "2tod"
        obj.ShowDialog()
            L2TOD_เก็บ.Text = Format(CDec(obj.L_KEEP.Text), "#,##0")
            L2TOD_ขาย.Text = Format(CDec(obj.LTotal_notPer.Text), "#,##0")
            ' In this routine and those that follow, the sent-out label is named ส่ง rather than
            ' ส่งออก.
            L2TOD_ส่ง.Text = Format(CDec(obj.LTotal_notPer.Text) - CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L2TOD_เหลือ.Text = Format(CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L2TOD_ได้.Text = Format(CDec(obj.L_INCOME_TOP.Text), "#,##0")
            L2TOD_เสีย.Text = Format(CDec(obj.L_LOST_TOP.Text), "#,##0")
            L2TOD_per.Text = Format(CDec(obj.Ltotal1.Text), "#,##0")
            L2TOD_in.Text = Format(CDec(obj.Ltotal2.Text), "#,##0")
        End Using
        sumควมเสี่ยง()
        Me.PanelEx2.Visible = False
    End Sub
    Sub คำนวน3โต๊ด()
        PanelEx2.Visible = True
        PanelEx2.Text = "คำนวน3โต๊ด"
        BeforeReport("2/3", "", "")
        Using obj As New FormGarphTOP
        obj.ISSUMonly = True
        obj.KEEP_LOCK = L3TOD_เก็บ.Text
        obj.STTR = "3tod"
        obj.ShowDialog()
            L3TOD_เก็บ.Text = Format(CDec(obj.L_KEEP.Text), "#,##0")
            L3TOD_ขาย.Text = Format(CDec(obj.LTotal_notPer.Text), "#,##0")
            L3TOD_ส่ง.Text = Format(CDec(obj.LTotal_notPer.Text) - CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L3TOD_เหลือ.Text = Format(CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            L3TOD_ได้.Text = Format(CDec(obj.L_INCOME_TOP.Text), "#,##0")
            L3TOD_เสีย.Text = Format(CDec(obj.L_LOST_TOP.Text), "#,##0")
            L3TOD_per.Text = Format(CDec(obj.Ltotal1.Text), "#,##0")
            L3TOD_in.Text = Format(CDec(obj.Ltotal2.Text), "#,##0")
        End Using
        sumควมเสี่ยง()
        Me.PanelEx2.Visible = False
    End Sub
    Sub คำนวนวิ่งบน()
        PanelEx2.Visible = True
        PanelEx2.Text = "คำนวนวิ่งบน"
        BeforeReport("1/4", "", "")
        Using obj As New FormGarphTOP
        obj.ISSUMonly = True
        obj.KEEP_LOCK = LrunUP_เก็บ.Text
        ' The run-top category uses the "runtop" key and code "1/4".
        obj.STTR = "runtop"
        obj.ShowDialog()
            LrunUP_เก็บ.Text = Format(CDec(obj.L_KEEP.Text), "#,##0")
            LrunUP_ขาย.Text = Format(CDec(obj.LTotal_notPer.Text), "#,##0")
            LrunUP_ส่ง.Text = Format(CDec(obj.LTotal_notPer.Text) - CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            LrunUP_เหลือ.Text = Format(CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            LrunUP_ได้.Text = Format(CDec(obj.L_INCOME_TOP.Text), "#,##0")
            LrunUP_เสีย.Text = Format(CDec(obj.L_LOST_TOP.Text), "#,##0")
            LrunUP_per.Text = Format(CDec(obj.Ltotal1.Text), "#,##0")
            LrunUP_in.Text = Format(CDec(obj.Ltotal2.Text), "#,##0")
        End Using
        sumควมเสี่ยง()
        Me.PanelEx2.Visible = False
    End Sub
    Sub คำนวนวิ่งล่าง()
        PanelEx2.Visible = True
        PanelEx2.Text = "คำนวนวิ่งล่าง"
        BeforeReport("2/1", "", "")
        Using obj As New FormGarphTOP
        obj.ISSUMonly = True
        obj.KEEP_LOCK = LrunDown_เก็บ.Text
        ' With "rundown" and code "2/1", this routine shares its BeforeReport code with 3-down.
        ' The two routines differ only in STTR and in the labels they fill.
        obj.STTR = "rundown"
        obj.ShowDialog()
            LrunDown_เก็บ.Text = Format(CDec(obj.L_KEEP.Text), "#,##0")
            LrunDown_ขาย.Text = Format(CDec(obj.LTotal_notPer.Text), "#,##0")
            LrunDown_ส่ง.Text = Format(CDec(obj.LTotal_notPer.Text) - CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            LrunDown_เหลือ.Text = Format(CDec(obj.Ltotal_dis_keep.Text), "#,##0")
            LrunDown_ได้.Text = Format(CDec(obj.L_INCOME_TOP.Text), "#,##0")
            LrunDown_เสีย.Text = Format(CDec(obj.L_LOST_TOP.Text), "#,##0")
            LrunDown_per.Text = Format(CDec(obj.Ltotal1.Text), "#,##0")
            ' The same dialog labels, L_INCOME_TOP, L_LOST_TOP, Ltotal1 and Ltotal2, feed the ได้,
            ' เสีย, per and in labels of every category, whether up, down or tod.
            LrunDown_in.Text = Format(CDec(obj.Ltotal2.Text), "#,##0")
        End Using
        sumควมเสี่ยง()
        Me.PanelEx2.Visible = False
    End Sub
End Class
