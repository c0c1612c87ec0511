' Wires this form's menu items and ribbon buttons to report, graph and print dialogs, renumbers
' the rows of DG, and refreshes the summary labels on a timer. Nearly every report handler first
' calls BeforeReport with a report code and only then opens its dialog modally, so that call
' finishes before the dialog loads. The timer reads shared totals (the L2up fields, ตัวคูณ,
' แผ่นที่ and รหัสบุคคล) and writes them into labels, but skips the update while keychange is
' True. Row numbers in DG are rebuilt after each row is validated.
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click

        ' typecsutid must be set before the window can open; when it is empty a message is shown,
        ' focus goes back to TextBoxX1, and BeforeReport is never called.
        If typecsutid = "" Then
            MessageBox.Show("กรุณาใส่หวย")
            Me.TextBoxX1.Focus()
            Exit Sub
        End If

        ' BeforeReport runs with an empty report code and the current id before FrmTOPwin is
        ' created; the window then gets the name and the id through winMode and winCid.
        BeforeReport("", typecsutid)
        Dim FrmTOPwin As New FrmTOPwin
        FrmTOPwin.winMode = typecsutname
        FrmTOPwin.winCid = typecsutid
        FrmTOPwin.ShowDialog()
    End Sub

    Private Sub DG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.Click

    End Sub

    ''' <summary>
    ''' Writes a running number into column 0 of each row from row 1 on, skipping rows whose
    ''' column-1 text is 10 characters or longer. ss counts the skipped rows so the numbers stay
    ''' contiguous: with rows 1, 2 and 3, where only row 2 holds a long value, row 1 gets 1, row 2
    ''' is left alone and row 3 gets 2. Row 0 is never touched.
    ''' </summary>
    Public Sub run_row()
        Dim ss As Integer = 0
        Dim I As Integer
        For I = 1 To DG.Rows.Count - 1

            Try

                Dim S As String = DG.Item(I, 1)
                If S.Length < 10 Then
                    DG.Item(I, 0) = I - ss
                Else
                    ss += 1
                End If
            Catch ex As Exception
                ' A cell value that is Nothing, or that cannot be converted to String, throws
                ' here, and that row is counted as skipped just like a long value.
                ss += 1
            End Try

        Next
    End Sub

    ''' <summary>
    ''' Renumbering runs after each row is validated, so an edit that makes column 1 longer or
    ''' shorter at once shifts the numbers of all later rows.
    ''' </summary>
    Private Sub DG_RowValidated(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.RowValidated
        run_row()
    End Sub


    ''' <summary>
    ''' Handles TimerShowSum.Tick. While keychange is True the labels keep their current text; on
    ''' every other tick they are overwritten from the shared totals.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShowSum.Tick
        If keychange = True Then
            Exit Sub
        End If
        ' The column-4 total weights the T3 and T2 values. With L2upT 1000, L2upT3 400 and L2upT2
        ' 200, the result is 1000 + 400*0.25 + 200*0.5 = 1200. The _c and _p sets use the same
        ' formula.
        LTOTAL4.Text = CDec(CDec(L2upT) + CDec(L2upT3) * 0.25 + CDec(L2upT2) * 0.5)
        LTOTAL_c4.Text = CDec(CDec(L2up_cT) + CDec(L2up_cT3) * 0.25 + CDec(L2up_cT2) * 0.5)
        LTOTAL_p4.Text = CDec(CDec(L2up_pT) + CDec(L2up_pT3) * 0.25 + CDec(L2up_pT2) * 0.5)
        ' The "#,##0" pattern rounds to a whole number and adds group separators, so 1200 is shown
        ' as "1,200".
        LTOTAL4.Text = Format(CDec(LTOTAL4.Text), "#,##0").Replace(".00", "")
        LTOTAL_c4.Text = Format(CDec(LTOTAL_c4.Text), "#,##0").Replace(".00", "")
        LTOTAL_p4.Text = Format(CDec(LTOTAL_p4.Text), "#,##0").Replace(".00", "")

        ' The 3, 2 and plain label sets show each total without weighting and are formatted the
        ' same way as the column-4 labels.
        LTOTAL3.Text = CDec(L2upT3)
        LTOTAL_c3.Text = CDec(L2up_cT3)
        LTOTAL_p3.Text = CDec(L2up_pT3)
        LTOTAL3.Text = Format(CDec(LTOTAL3.Text), "#,##0").Replace(".00", "")
        LTOTAL_c3.Text = Format(CDec(LTOTAL_c3.Text), "#,##0").Replace(".00", "")
        LTOTAL_p3.Text = Format(CDec(LTOTAL_p3.Text), "#,##0").Replace(".00", "")

        LTOTAL2.Text = CDec(L2upT2)
        LTOTAL_c2.Text = CDec(L2up_cT2)
        LTOTAL_p2.Text = CDec(L2up_pT2)
        LTOTAL2.Text = Format(CDec(LTOTAL2.Text), "#,##0").Replace(".00", "")
        LTOTAL_c2.Text = Format(CDec(LTOTAL_c2.Text), "#,##0").Replace(".00", "")
        LTOTAL_p2.Text = Format(CDec(LTOTAL_p2.Text), "#,##0").Replace(".00", "")


        LTOTAL.Text = CDec(L2upT)
        LTOTAL_c.Text = CDec(L2up_cT)
        LTOTAL_p.Text = CDec(L2up_pT)
        LTOTAL.Text = Format(CDec(LTOTAL.Text), "#,##0").Replace(".00", "")
        LTOTAL_c.Text = Format(CDec(LTOTAL_c.Text), "#,##0").Replace(".00", "")
        LTOTAL_p.Text = Format(CDec(LTOTAL_p.Text), "#,##0").Replace(".00", "")

        ' The three prices are computed from the label text, which is already rounded, rather than
        ' from the raw totals, so each price is the rounded total times ตัวคูณ.
        LPAGE_PRICE.Text = Format((CDec(LTOTAL_p4.Text) * ตัวคูณ), "#,##0").Replace(".00", "")

        LCUST_PRICE.Text = Format((CDec(LTOTAL_c4.Text) * ตัวคูณ), "#,##0").Replace(".00", "")

        LTOTAL_PRICE.Text = Format((CDec(LTOTAL4.Text) * ตัวคูณ), "#,##0").Replace(".00", "")

        ' แผ่นที่ and รหัสบุคคล are appended straight after the label prefix, with no separator
        ' between them.
        Label32.Text = "แผ่นที่" & แผ่นที่

        Label46.Text = "รหัสบุคคล" & รหัสบุคคล

    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        FormWinALl.ShowDialog()
    End Sub
    ''' <summary>
    ''' Forwards to the menu item 6 handler with Nothing for both arguments. That handler does not
    ''' read its arguments, so both routes open FormWinALl modally.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ToolStripMenuItem6_Click(Nothing, Nothing)

    End Sub

    Private Sub HhkhkhkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HhkhkhkToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Each graph handler prepares data with BeforeReport and a report code, then opens
    ''' FormGarphTOP with an STTR code. Most handlers pair letter with letter, but GRAPH_G uses
    ''' REPORT_D and GRAPH_H uses REPORT_B.
    ''' </summary>
    Private Sub กราฟ3ตวบนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ3ตวบนToolStripMenuItem.Click
        BeforeReport("REPORT_A", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_A"
        frmg.ShowDialog()
    End Sub

    Private Sub กราฟ3ตวลางToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ3ตวลางToolStripMenuItem.Click
        BeforeReport("REPORT_B", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_B"
        frmg.ShowDialog()
    End Sub

    Private Sub กราฟ3ตวโตดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ3ตวโตดToolStripMenuItem.Click
        BeforeReport("REPORT_C", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_C"
        frmg.ShowDialog()
    End Sub

    Private Sub กราฟ2ตวบนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ2ตวบนToolStripMenuItem.Click
        BeforeReport("REPORT_D", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_D"
        frmg.ShowDialog()
    End Sub

    Private Sub กราฟ2ตวลางToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ2ตวลางToolStripMenuItem.Click
        BeforeReport("REPORT_E", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_E"
        frmg.ShowDialog()
    End Sub

    Private Sub กราฟ2ตวโตดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ2ตวโตดToolStripMenuItem.Click
        BeforeReport("REPORT_F", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_F"
        frmg.ShowDialog()
    End Sub

    Private Sub กราฝวงบนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฝวงบนToolStripMenuItem.Click
        BeforeReport("REPORT_D", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_G"
        frmg.ShowDialog()
    End Sub

    Private Sub กราฟวงลางToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟวงลางToolStripMenuItem.Click
        BeforeReport("REPORT_B", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_H"
        frmg.ShowDialog()
    End Sub

    ''' <summary>
    ''' ButtonItem1 through ButtonItem8 repeat the same eight report and graph pairs as the graph
    ''' menu items, using each pair once.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        BeforeReport("REPORT_D", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_D"
        frmg.ShowDialog()
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        BeforeReport("REPORT_A", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_A"
        frmg.ShowDialog()
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        BeforeReport("REPORT_E", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_E"
        frmg.ShowDialog()
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        BeforeReport("REPORT_B", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_B"
        frmg.ShowDialog()
    End Sub

    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        BeforeReport("REPORT_F", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_F"
        frmg.ShowDialog()
    End Sub

    Private Sub ButtonItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        BeforeReport("REPORT_C", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_C"
        frmg.ShowDialog()
    End Sub

    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        BeforeReport("REPORT_D", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_G"
        frmg.ShowDialog()
    End Sub

    Private Sub ButtonItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        BeforeReport("REPORT_B", "")
        Dim frmg As New FormGarphTOP
        frmg.STTR = "GRAPH_H"
        frmg.ShowDialog()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Clicking the button leaves it in its expanded state.
        ButtonX2.Expanded = True

    End Sub

    ''' <summary>
    ''' Each customer report handler calls BeforeReport with a code and then opens a dialog with
    ''' MODE set to "CUST". The 3 and 2 forms use codes A through F, while the run forms reuse
    ''' REPORT_D and REPORT_B.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        BeforeReport("REPORT_D", "")
        Dim frm As New CUST_Frm2UP
        frm.MODE = "CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        BeforeReport("REPORT_E", "")
        Dim frm As New CUST_Frm2Down
        frm.MODE = "CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        BeforeReport("REPORT_F", "")
        Dim frm As New CUST_Frm2Tod
        frm.MODE = "CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        BeforeReport("REPORT_A", "")
        Dim frm As New CUST_Frm3UP
        frm.MODE = "CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        BeforeReport("REPORT_B", "")
        Dim frm As New CUST_Frm3Down
        frm.MODE = "CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        ' Return3ตรง is cleared only in this handler, and it is cleared before BeforeReport runs.
        Return3ตรง.Clear()
        BeforeReport("REPORT_C", "")
        Dim frm As New CUST_Frm3Tod
        frm.MODE = "CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        BeforeReport("REPORT_D", "")
        Dim frm As New CUST_FrmRunUP
        frm.MODE = "CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        BeforeReport("REPORT_B", "")
        Dim frm As New CUST_FrmRunDown
        frm.MODE = "CUST"
        frm.ShowDialog()
    End Sub

    Private Sub สรปกำไรขาดทนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles สรปกำไรขาดทนToolStripMenuItem.Click
        ' BeforeReport gets empty strings here for both the report code and the id.
        BeforeReport("", "")
        Dim frmg As New FrmTOPwin_KEEP_OLD
        frmg.ShowDialog()
    End Sub
    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        ' Printing needs รหัสบุคคล; when it is empty a message is shown and nothing is prepared or
        ' printed.
        If รหัสบุคคล = "" Then
            MessageBox.Show("ยังไม่มีรหัสลูกค้า")
            Exit Sub
        End If
        ' BEFORE_REPORT_SLIP runs before the new report is bound to LottoModule.data_local.
        ' FrmPrint, the default form instance, is closed before its viewer gets the report and is
        ' shown modally again.
        BEFORE_REPORT_SLIP()
        FrmPrint.Close()
        Dim rpt As New ReportSLIP_A4_LAOS
        rpt.SetDataSource(LottoModule.data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub


End Class
