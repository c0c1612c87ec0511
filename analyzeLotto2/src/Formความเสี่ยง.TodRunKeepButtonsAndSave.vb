Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Schedule
Partial Public Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form

   ''' <summary>
   ''' Recalculates the two-digit tod row. The dialog receives the row's current kept amount and the
   ''' shared mode, then its result labels are copied back into the row's labels, and finally the
   ''' grand totals are rebuilt.
   ''' </summary>
   Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
      BeforeReport(FLOW_TYPE._2TOP, "", "")
      Dim f As New FormGarphTOP
      f.mode = pcm.mode
      ' All four row buttons in this file open the dialog with ISSUMonly set to False, unlike the
      ' summary-only call for the two-digit upper row.
      f.ISSUMonly = False
      f.KEEP_LOCK = L2TOD_เก็บ.Text
      f.STTR = FLOWBATCH.PER
      f.ShowDialog()
      L2TOD_เก็บ.Text = Format(CDec(f.L_KEEP.Text), "#,###")
      L2TOD_ขาย.Text = Format(CDec(f.LTotal_notPer.Text), "#,###")
      L2TOD_ส่ง.Text = Format(CDec(f.LTotal_notPer.Text) - CDec(f.Ltotal_dis_keep.Text), "#,###")
      L2TOD_เหลือ.Text = Format(CDec(f.Ltotal_dis_keep.Text), "#,###")

      L2TOD_ได้.Text = Format(CDec(f.L_INCOME_TOP.Text), "#,###")
      L2TOD_เสีย.Text = Format(CDec(f.L_LOST_TOP.Text), "#,###")

      L2TOD_per.Text = Format(CDec(f.Ltotal1.Text), "#,###")
      L2TOD_in.Text = Format(CDec(f.Ltotal2.Text), "#,###")
      ' Labelnumover holds the numbers over the limit behind a fixed prefix. Replace strips that
      ' prefix so the row shows only the numbers, and text without the prefix is copied unchanged.
      L2TOD_เลข.Text = f.Labelnumover.Text.Replace("เลขที่เกิน : ", "")
      ' Dispose comes only after every result label has been read from the dialog.
      f.Dispose()
      ' sumควมเสี่ยง zeroes every total and re-adds all rows' labels, so it must run after this
      ' row is updated. Every row label must hold numeric text at that point.
      sumควมเสี่ยง()

   End Sub

   ''' <summary>
   ''' Same flow as ButtonX6, applied to the three-digit tod row.
   ''' </summary>
   Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click

      BeforeReport(FLOW_TYPE._3TOP, "", "")

      Dim f As New FormGarphTOP
      f.ISSUMonly = False
      f.mode = pcm.mode
      f.KEEP_LOCK = L3TOD_เก็บ.Text

      f.STTR = FLOWBATCH._3TOP
      f.ShowDialog()
      L3TOD_เก็บ.Text = Format(CDec(f.L_KEEP.Text), "#,###")
      L3TOD_ขาย.Text = Format(CDec(f.LTotal_notPer.Text), "#,###")
      L3TOD_ส่ง.Text = Format(CDec(f.LTotal_notPer.Text) - CDec(f.Ltotal_dis_keep.Text), "#,###")
      ''เหลือ
      L3TOD_เหลือ.Text = Format(CDec(f.Ltotal_dis_keep.Text), "#,###")

      L3TOD_ได้.Text = Format(CDec(f.L_INCOME_TOP.Text), "#,###")
      L3TOD_เสีย.Text = Format(CDec(f.L_LOST_TOP.Text), "#,###")

      L3TOD_per.Text = Format(CDec(f.Ltotal1.Text), "#,###")
      L3TOD_in.Text = Format(CDec(f.Ltotal2.Text), "#,###")
      L3TOD_เลข.Text = f.Labelnumover.Text.Replace("เลขที่เกิน : ", "")
      f.Dispose()
      sumควมเสี่ยง()
   End Sub
''' <summary>
''' TOP RUN 
''' </summary>
   Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click

      ' Same flow for the run upper row. Run rows feed only the totals ending in 2.
      BeforeReport(FLOW_TYPE._RunTOP, "", "")

      Dim f As New FormGarphTOP
      f.ISSUMonly = False
      f.mode = pcm.mode
      f.KEEP_LOCK = LrunUP_เก็บ.Text
      f.STTR = FLOWBATCH.RUNUP
      f.ShowDialog()
      LrunUP_เก็บ.Text = Format(CDec(f.L_KEEP.Text), "#,###")
      LrunUP_ขาย.Text = Format(CDec(f.LTotal_notPer.Text), "#,###")
      LrunUP_ส่ง.Text = Format(CDec(f.LTotal_notPer.Text) - CDec(f.Ltotal_dis_keep.Text), "#,###")
      ''เหลือ
      LrunUP_เหลือ.Text = Format(CDec(f.Ltotal_dis_keep.Text), "#,###")

      LrunUP_ได้.Text = Format(CDec(f.L_INCOME_TOP.Text), "#,###")
      LrunUP_เสีย.Text = Format(CDec(f.L_LOST_TOP.Text), "#,###")

      LrunUP_per.Text = Format(CDec(f.Ltotal1.Text), "#,###")
      LrunUP_in.Text = Format(CDec(f.Ltotal2.Text), "#,###")
      LrunUP_เลข.Text = f.Labelnumover.Text.Replace("เลขที่เกิน : ", "")
      f.Dispose()
      sumควมเสี่ยง()
   End Sub

   Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click

      ' Same flow for the run lower row, which also feeds the totals ending in 2.
      BeforeReport(FLOW_TYPE._RunBOTTOM, "", "")
      Dim f As New FormGarphTOP
      f.ISSUMonly = False
      f.mode = pcm.mode
      f.KEEP_LOCK = LrunDown_เก็บ.Text
      f.STTR = FLOWBATCH.RUNDOWN
      f.ShowDialog()
      LrunDown_เก็บ.Text = Format(CDec(f.L_KEEP.Text), "#,###")
      LrunDown_ขาย.Text = Format(CDec(f.LTotal_notPer.Text), "#,###")
      LrunDown_ส่ง.Text = Format(CDec(f.LTotal_notPer.Text) - CDec(f.Ltotal_dis_keep.Text), "#,###")
      LrunDown_เหลือ.Text = Format(CDec(f.Ltotal_dis_keep.Text), "#,###")

      LrunDown_ได้.Text = Format(CDec(f.L_INCOME_TOP.Text), "#,###")
      LrunDown_เสีย.Text = Format(CDec(f.L_LOST_TOP.Text), "#,###")

      LrunDown_per.Text = Format(CDec(f.Ltotal1.Text), "#,###")
      LrunDown_in.Text = Format(CDec(f.Ltotal2.Text), "#,###")
      LrunDown_เลข.Text = f.Labelnumover.Text.Replace("เลขที่เกิน : ", "")
      f.Dispose()
      sumควมเสี่ยง()
   End Sub

   Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
      Me.Close()

   End Sub

   Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
      ' The statement takes the eight kept amounts in row order: two upper, three upper, two
      ' lower, three lower, two tod, three tod, run up, run down. Each value is the label's
      ' displayed text in quotes, so thousands separators are included.
      Dim sSQL As String = "UPDATE TB_risk_top  "
      sSQL &= " SET TB_risk_top.L_KEEP= '" & L2UP_เก็บ.Text & "' "
      sSQL &= " SET TB_risk_top.L_KEEP= '" & L3UP_เก็บ.Text & "' "
      sSQL &= " SET TB_risk_top.L_KEEP= '" & L2DOWN_เก็บ.Text & "' "
      sSQL &= " SET TB_risk_top.L_KEEP= '" & L3DOWN_เก็บ.Text & "' "
      sSQL &= " SET TB_risk_top.L_KEEP= '" & L2TOD_เก็บ.Text & "' "
      sSQL &= " SET TB_risk_top.L_KEEP= '" & L3TOD_เก็บ.Text & "' "
      sSQL &= " SET TB_risk_top.L_KEEP= '" & LrunUP_เก็บ.Text & "' "
      sSQL &= " SET TB_risk_top.L_KEEP= '" & LrunDown_เก็บ.Text & "' "
      ' An update that ran gives back no table; one that failed gives back the one empty table TB1.
      If connect(sSQL).Tables.Count = 0 Then
         ' Nothing is shown when the result contains any table.
         MessageBox.Show("ข้อมูลถูกบันทึกแล้ว")
      End If

   End Sub
End Class
