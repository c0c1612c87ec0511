' Runs a one-shot reload of eight lotto list views when Timer1 fires, then subtracts kept amounts
' read from tb_buy_keep and totals each list into its Buy label. Timer1_Tick drives the order: it
' stops the timer, shows PanelEx1, suspends redraw, calls Run, the eight Load routines, the three
' keep routines, SUM_BUY and SumALL, then restores redraw and hides the panel in Finally. LoadKEEP
' and SUM_BUY both parse column 1 of each list as a decimal, and LoadKEEP treats a row's num as
' the list index. Focus handlers keep the lists and T textboxes from holding focus by passing it
' to Lno.
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports System.Data
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security.Cryptography

Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Recolors only the first two columns of every row in all eight lists; any further columns
    ''' keep their colour.
    ''' </summary>
    Public Sub ResetColor()
        Dim i As Integer
        For i = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Lno's SelectedIndexChanged and does nothing.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' When any of the eight lists gains focus, focus passes straight to Lno, so those lists never
    ''' keep keyboard focus.
    ''' </summary>
    Private Sub op(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, L2down.GotFocus, L3up.GotFocus, L3down.GotFocus, L2tod.GotFocus, L3tod.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub
    ''' <summary>
    ''' The eight T textboxes get the same treatment and pass focus on to Lno as soon as they
    ''' receive it.
    ''' </summary>
    Private Sub EN2(ByVal sender As Object, ByVal e As System.EventArgs) Handles T2Up.GotFocus, T2Down.GotFocus, T3Up.GotFocus, T3Down.GotFocus, T2tod.GotFocus, T3tod.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus
        Lno.Focus()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes each start of the timer run the reload only once, and stops
        ' another tick from arriving while DoEvents below pumps messages.
        Timer1.Enabled = False
        ' With an empty winMode, Label1 keeps whatever text it already had.
        If winMode <> "" Then
            Label1.Text = "ยอดซื้อ " + winMode
        End If
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังตรวจสอบข้อมูล..."
        ' Redraw is suspended for all eight lists during the bulk edits. EndEditALL in Finally
        ' resumes it even if a load or sum throws.
        BginEditALL()
        Try
        ' Lets PanelEx1 and its message paint before the long synchronous work blocks the UI
        ' thread.
        Application.DoEvents()
        Run()

        LOAD2UP()
        Load2Down()
        Load3UP()
        Load3Down()
        Load2Tod()
        Load3Tod()
        LoadRunUp()
        LoadRunDown()

        ' Kept amounts are subtracted only after the lists are loaded. SUM_BUY must come after
        ' this so its totals use the reduced amounts.
        LoadKEEP()
        LoadKEEP_BEFORE()
        LoadKEEP_AFTER()

        SUM_BUY()
        SumALL()
        Finally
        EndEditALL()
        PanelEx1.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Each list's column 1 amounts go into their own Decimal, and each total goes to its matching
    ''' Buy label. For example, L2up rows ("12","100"), ("","50") and ("34","25.5") give Buy2Up =
    ''' 125.5.
    ''' </summary>
    Public Sub SUM_BUY()
        PanelEx1.Text = "กำลังคำนวณยอดซื้อ..."
        Dim SumBuyLo2Up As Decimal = 0
        Dim SumBuyLo2Down As Decimal = 0
        Dim SumBuyLo3Up As Decimal = 0
        Dim SumBuyLo3Down As Decimal = 0
        Dim SumBuyLo2Tod As Decimal = 0
        Dim SumBuyLo3Tod As Decimal = 0
        Dim SumBuyLoRunUp As Decimal = 0
        Dim SumBuyLoRunDown As Decimal = 0

        ' Rows with an empty number column are skipped. A filled row whose amount text is not
        ' numeric throws.
        For index = 0 To L2up.Items.Count - 1
            If L2up.Items(index).SubItems(0).Text <> "" Then
                SumBuyLo2Up += CDec(L2up.Items(index).SubItems(1).Text)
            End If
        Next
        For index = 0 To L2down.Items.Count - 1
            If L2down.Items(index).SubItems(0).Text <> "" Then
                SumBuyLo2Down += CDec(L2down.Items(index).SubItems(1).Text)
            End If
        Next
        For index = 0 To L3up.Items.Count - 1
            If L3up.Items(index).SubItems(0).Text <> "" Then
                SumBuyLo3Up += CDec(L3up.Items(index).SubItems(1).Text)
            End If
        Next
        For index = 0 To L3down.Items.Count - 1
            If L3down.Items(index).SubItems(0).Text <> "" Then
                SumBuyLo3Down += CDec(L3down.Items(index).SubItems(1).Text)
            End If
        Next
        For index = 0 To L2tod.Items.Count - 1
            If L2tod.Items(index).SubItems(0).Text <> "" Then
                SumBuyLo2Tod += CDec(L2tod.Items(index).SubItems(1).Text)
            End If
        Next
        For index = 0 To L3tod.Items.Count - 1
            If L3tod.Items(index).SubItems(0).Text <> "" Then
                SumBuyLo3Tod += CDec(L3tod.Items(index).SubItems(1).Text)
            End If
        Next
        For index = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(index).SubItems(0).Text <> "" Then
                SumBuyLoRunUp += CDec(LrunUp.Items(index).SubItems(1).Text)
            End If
        Next
        For index = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(index).SubItems(0).Text <> "" Then
                SumBuyLoRunDown += CDec(LrunDown.Items(index).SubItems(1).Text)
            End If
        Next

        ' Decimal is converted to text implicitly with current-culture formatting, so the labels
        ' show the same number format the lists use.
        Buy2Up.Text = SumBuyLo2Up
        Buy2Down.Text = SumBuyLo2Down
        Buy3Up.Text = SumBuyLo3Up
        Buy3Down.Text = SumBuyLo3Down
        Buy2tod.Text = SumBuyLo2Tod
        Buy3tod.Text = SumBuyLo3Tod
        BuyrunUp.Text = SumBuyLoRunUp
        BuyrunDown.Text = SumBuyLoRunDown
    End Sub

    ''' <summary>
    ''' For each buy_time=0 row, lotto_type picks the list, and total_price is subtracted from
    ''' column 1 of the item at index CInt(num). Example: lotto_type "3up", num "123", total_price
    ''' 40, with L3up item 123 showing 100, leaves 60. Rows of any other lotto_type are ignored.
    ''' Several rows with the same type and num subtract cumulatively, so the ORDER BY rate does not
    ''' change the final values. A num outside the list's item range throws.
    ''' </summary>
    Public Sub LoadKEEP()
        Dim ds As DataSet = connect("Select * from tb_buy_keep where buy_time=0 ORDER BY rate desc")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i)("lotto_type") = "2up" Then
                L2up.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L2up.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("total_price"))
            ElseIf ds.Tables(0).Rows(i)("lotto_type") = "3up" Then
                L3up.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L3up.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("total_price"))
            ElseIf ds.Tables(0).Rows(i)("lotto_type") = "2down" Then
                L2down.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L2down.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("total_price"))
            ElseIf ds.Tables(0).Rows(i)("lotto_type") = "3down" Then
                L3down.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L3down.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("total_price"))
            ElseIf ds.Tables(0).Rows(i)("lotto_type") = "2tod" Then
                L2tod.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L2tod.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("total_price"))
            ElseIf ds.Tables(0).Rows(i)("lotto_type") = "3tod" Then
                L3tod.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L3tod.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("total_price"))
            ElseIf ds.Tables(0).Rows(i)("lotto_type") = "runup" Then
                LrunUp.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("total_price"))
            ElseIf ds.Tables(0).Rows(i)("lotto_type") = "rundown" Then
                LrunDown.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(ds.Tables(0).Rows(i)("num"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("total_price"))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each call here needs a matching EndEditALL, which resumes redraw. Until then the lists do
    ''' not repaint.
    ''' </summary>
    Public Sub BginEditALL()
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()
    End Sub
    Public Sub EndEditALL()
        L2up.EndUpdate()
        L3up.EndUpdate()
        L2down.EndUpdate()
        L3down.EndUpdate()
        L2tod.EndUpdate()
        L3tod.EndUpdate()
        LrunDown.EndUpdate()
        LrunUp.EndUpdate()
    End Sub

    Private Sub TextBoxX18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX18.TextChanged
    End Sub
    ''' <summary>
    ''' Clicking sends a Home keystroke to the focused control, which moves the caret to the start
    ''' of the text after the click has placed it.
    ''' </summary>
    Private Sub TextBoxX18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX18.MouseClick
        SendKeys.Send("{HOME}")
    End Sub

    ''' <summary>
    ''' Same caret-to-start behaviour as TextBoxX18 above.
    ''' </summary>
    Private Sub TextBoxX1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX1.MouseClick
        SendKeys.Send("{HOME}")
    End Sub
    Private Sub TextBoxX1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub

End Class
