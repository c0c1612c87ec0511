' A timer tick rebuilds the group and grand totals from three parallel sets of running amounts:
' the plain fields, the _c fields and the _p fields. It writes them, formatted with
' My.Setting.intcurrency, into the form's labels. The other handlers each call BeforeReport with a
' fixed key and an empty second argument, then open a new FormGarphTOP modally with a title placed
' in STTR. The keychange flag is read by the tick and can stop a refresh. The ButtonItem handlers
' repeat the bodies of the graph menu items, so any change to a key or title must be made in both
' places.
Imports System
Imports System.Management
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports LinkLabel = System.Windows.Forms.LinkLabel
Imports CrystalDecisions.Shared
Imports DevComponents.DotNetBar.Controls
Imports Microsoft.Office.Interop
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.InteropServices.Marshal
Imports System.ServiceProcess
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Raises TimerShowSum.Tick. Each tick works in three phases: raw sums go into the group
    ''' labels, every label is formatted, then the 2+3 subtotals are read back from the formatted
    ''' labels. The label texts are rebuilt from the fields on every tick, so they are formatted
    ''' exactly once per tick and never reformatted.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShowSum.Tick
        ' While keychange is True, the whole refresh is skipped, and every label keeps the text
        ' from the last completed tick.
        If keychange = True Then Exit Sub
        
        ' The sums are written unformatted and are formatted later from the label text itself. For
        ' example, LrunUpT = 100 and LrunDownT = 50.5 give LTrun 150.5. LTOTAL equals the run, 2
        ' and 3 group sums plus L4todT and L5todT, which have no group label of their own. For
        ' example, with run 150.5, 2-group 300, 3-group 450, L4todT 20 and L5todT 10, the total is
        ' 930.5.
        LTrun.Text = CDec(LrunUpT) + CDec(LrunDownT)
        LT2.Text = CDec(L2upT) + CDec(L2downT) + CDec(L2todT)
        LT3.Text = CDec(L3upT) + CDec(L3downT) + CDec(L3todT)
        LTOTAL.Text = CDec(LrunUpT) + CDec(LrunDownT) + CDec(L2upT) + CDec(L3upT) + CDec(L2downT) + CDec(L3downT) + CDec(L2todT) + CDec(L3todT) + CDec(L4todT) + CDec(L5todT)

        ' Same grouping as above, applied to the _c amounts, with L4tod_cT and L5tod_cT counted
        ' only in LTOTAL_c.
        LTrun_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT)
        LT2_c.Text = CDec(L2up_cT) + CDec(L2down_cT) + CDec(L2tod_cT)
        LT3_c.Text = CDec(L3up_cT) + CDec(L3down_cT) + CDec(L3tod_cT)
        LTOTAL_c.Text = CDec(LrunUp_cT) + CDec(LrunDown_cT) + CDec(L2up_cT) + CDec(L3up_cT) + CDec(L2down_cT) + CDec(L3down_cT) + CDec(L2tod_cT) + CDec(L3tod_cT) + CDec(L4tod_cT) + CDec(L5tod_cT)

        ' Same grouping again for the _p amounts, with L4tod_pT and L5tod_pT counted only in
        ' LTOTAL_p.
        LTrun_p.Text = CDec(LrunUp_pT) + CDec(LrunDown_pT)
        LT2_p.Text = CDec(L2up_pT) + CDec(L2down_pT) + CDec(L2tod_pT)
        LT3_p.Text = CDec(L3up_pT) + CDec(L3down_pT) + CDec(L3tod_pT)
        LTOTAL_p.Text = CDec(LrunUp_pT) + CDec(LrunDown_pT) + CDec(L2up_pT) + CDec(L3up_pT) + CDec(L2down_pT) + CDec(L3down_pT) + CDec(L2tod_pT) + CDec(L3tod_pT) + CDec(L4tod_pT) + CDec(L5tod_pT)


        ' Each single amount is formatted straight from its field, so its label never depends on
        ' earlier label text.
        L2up.Text = Format(CDec(L2upT), My.Setting.intcurrency)
        L3up.Text = Format(CDec(L3upT), My.Setting.intcurrency)

        L2down.Text = Format(CDec(L2downT), My.Setting.intcurrency)
        L3down.Text = Format(CDec(L3downT), My.Setting.intcurrency)

        L2tod.Text = Format(CDec(L2todT), My.Setting.intcurrency)
        L3tod.Text = Format(CDec(L3todT), My.Setting.intcurrency)
        L4tod.Text = Format(CDec(L4todT), My.Setting.intcurrency)
        L5tod.Text = Format(CDec(L5todT), My.Setting.intcurrency)

        LrunUp.Text = Format(CDec(LrunUpT), My.Setting.intcurrency)
        LrunDown.Text = Format(CDec(LrunDownT), My.Setting.intcurrency)
        ' These four lines parse the raw sums that the opening lines of the method wrote into the
        ' same labels. They must stay after those lines, or they would reformat the previous
        ' tick's already formatted text.
        LTrun.Text = Format(CDec(LTrun.Text), My.Setting.intcurrency)
        LT2.Text = Format(CDec(LT2.Text), My.Setting.intcurrency)
        LT3.Text = Format(CDec(LT3.Text), My.Setting.intcurrency)
        LTOTAL.Text = Format(CDec(LTOTAL.Text), My.Setting.intcurrency)

        L2up_c.Text = Format(CDec(L2up_cT), My.Setting.intcurrency)
        L3up_c.Text = Format(CDec(L3up_cT), My.Setting.intcurrency)

        L2down_c.Text = Format(CDec(L2down_cT), My.Setting.intcurrency)
        L3down_c.Text = Format(CDec(L3down_cT), My.Setting.intcurrency)

        L2tod_c.Text = Format(CDec(L2tod_cT), My.Setting.intcurrency)
        L3tod_c.Text = Format(CDec(L3tod_cT), My.Setting.intcurrency)
        L4tod_c.Text = Format(CDec(L4tod_cT), My.Setting.intcurrency)
        L5tod_c.Text = Format(CDec(L5tod_cT), My.Setting.intcurrency)

        LrunUp_c.Text = Format(CDec(LrunUp_cT), My.Setting.intcurrency)
        LrunDown_c.Text = Format(CDec(LrunDown_cT), My.Setting.intcurrency)
        ' Same in-place formatting of the _c group sums written earlier in this tick.
        LTrun_c.Text = Format(CDec(LTrun_c.Text), My.Setting.intcurrency)
        LT2_c.Text = Format(CDec(LT2_c.Text), My.Setting.intcurrency)
        LT3_c.Text = Format(CDec(LT3_c.Text), My.Setting.intcurrency)
        LTOTAL_c.Text = Format(CDec(LTOTAL_c.Text), My.Setting.intcurrency)

        L2up_p.Text = Format(CDec(L2up_pT), My.Setting.intcurrency)
        L3up_p.Text = Format(CDec(L3up_pT), My.Setting.intcurrency)

        L2down_p.Text = Format(CDec(L2down_pT), My.Setting.intcurrency)
        L3down_p.Text = Format(CDec(L3down_pT), My.Setting.intcurrency)

        L2tod_p.Text = Format(CDec(L2tod_pT), My.Setting.intcurrency)
        L3tod_p.Text = Format(CDec(L3tod_pT), My.Setting.intcurrency)
        L4tod_p.Text = Format(CDec(L4tod_pT), My.Setting.intcurrency)
        L5tod_p.Text = Format(CDec(L5tod_pT), My.Setting.intcurrency)

        LrunUp_p.Text = Format(CDec(LrunUp_pT), My.Setting.intcurrency)
        LrunDown_p.Text = Format(CDec(LrunDown_pT), My.Setting.intcurrency)
        ' Same in-place formatting of the _p group sums written earlier in this tick.
        LTrun_p.Text = Format(CDec(LTrun_p.Text), My.Setting.intcurrency)
        LT2_p.Text = Format(CDec(LT2_p.Text), My.Setting.intcurrency)
        LT3_p.Text = Format(CDec(LT3_p.Text), My.Setting.intcurrency)
        LTOTAL_p.Text = Format(CDec(LTOTAL_p.Text), My.Setting.intcurrency)

        ' These subtotals add only the 2 and 3 groups; run, 4 and 5 amounts are left out. They
        ' read the labels after formatting, so they depend on CDec turning the intcurrency text
        ' back into a number. For example, LT2_p 300 and LT3_p 450 give LTOTAL_p23 750.
        LTOTAL_p23.Text = Format((CDec(LT2_p.Text) + CDec(LT3_p.Text)), My.Setting.intcurrency)
        LTOTAL_c23.Text = Format((CDec(LT2_c.Text) + CDec(LT3_c.Text)), My.Setting.intcurrency)

        LTOTAL23.Text = Format((CDec(LT2.Text) + CDec(LT3.Text)), My.Setting.intcurrency)


    End Sub

    ''' <summary>
    ''' Opens FormWinALl modally through its default instance; control returns here only when that
    ''' dialog closes.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click

        FormWinALl.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reuses the menu handler, passing Nothing for both arguments, which works because that
    ''' handler reads neither sender nor e.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ToolStripMenuItem6_Click(Nothing, Nothing)
    End Sub

    Private Sub HhkhkhkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HhkhkhkToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Every graph handler follows this order: BeforeReport is called with its key before the graph
    ''' form is created. Each click builds a fresh FormGarphTOP, and ShowDialog blocks until it
    ''' closes.
    ''' </summary>
    Private Sub กราฟ3ตวบนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ3ตวบนToolStripMenuItem.Click
        BeforeReport("L_คว่ำบน", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 3 ตัว หัว "
        frm.ShowDialog()
    End Sub

    Private Sub กราฟ3ตวลางToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ3ตวลางToolStripMenuItem.Click
        BeforeReport("L_คว่ำล่าง", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 3 ตัว หาง "
        frm.ShowDialog()
    End Sub

    Private Sub กราฟ3ตวโตดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ3ตวโตดToolStripMenuItem.Click
        BeforeReport("L_ตรง3", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 3 ตัว โต๊ด "
        frm.ShowDialog()
    End Sub

    Private Sub กราฟ2ตวบนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ2ตวบนToolStripMenuItem.Click
        BeforeReport("L_บน", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 2 ตัว บน "
        frm.ShowDialog()
    End Sub

    Private Sub กราฟ2ตวลางToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ2ตวลางToolStripMenuItem.Click
        BeforeReport("L_ล่าง", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 2 ตัว ล่าง "
        frm.ShowDialog()
    End Sub

    Private Sub กราฟ2ตวโตดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟ2ตวโตดToolStripMenuItem.Click
        BeforeReport("L_ตรง2", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 2 ตัว โต๊ด "
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Uses the same key as the 2-digit top graph; only the STTR title differs.
    ''' </summary>
    Private Sub กราฝวงบนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฝวงบนToolStripMenuItem.Click
        BeforeReport("L_บน", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ วิ่งบน "
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Uses the same key as the 3-digit tail graph; only the STTR title differs.
    ''' </summary>
    Private Sub กราฟวงลางToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles กราฟวงลางToolStripMenuItem.Click
        BeforeReport("L_คว่ำล่าง", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ วิ่งล่าง "
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' ButtonItem1 to ButtonItem8 copy the graph menu handlers' key and title pairs. Here 1 matches
    ''' 2 top, 2 matches 3 head, 3 matches 2 bottom, 4 matches 3 tail, 5 matches 2 tod, 6 matches 3
    ''' tod, 7 matches run top and 8 matches run bottom.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        BeforeReport("L_บน", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 2 ตัว บน "
        frm.ShowDialog()
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        BeforeReport("L_คว่ำบน", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 3 ตัว หัว "
        frm.ShowDialog()
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        BeforeReport("L_ล่าง", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 2 ตัว ล่าง "
        frm.ShowDialog()
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        BeforeReport("L_คว่ำล่าง", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 3 ตัว หาง "
        frm.ShowDialog()
    End Sub

    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        BeforeReport("L_ตรง2", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 2 ตัว โต๊ด "
        frm.ShowDialog()
    End Sub

    Private Sub ButtonItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        BeforeReport("L_ตรง3", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ 3 ตัว โต๊ด "
        frm.ShowDialog()
    End Sub

    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        BeforeReport("L_บน", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ วิ่งบน "
        frm.ShowDialog()
    End Sub

    Private Sub ButtonItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        BeforeReport("L_คว่ำล่าง", "")
        Dim frm As New FormGarphTOP
        frm.STTR = "กราฟ วิ่งล่าง "
        frm.ShowDialog()
    End Sub

End Class
