' Tallies single-character run bets from the "tb_transaction" table of data_local into the LrunUp
' and LrunDown list views, then re-sorts them. Each bet's RUN_PRICE is added into column 1 of the
' list item whose index equals the digit, so the lists must already hold an item for every digit.
' The combo box re-sorts all eight result lists with SortNUM or Sort, and IS_LOADed gates it and
' the resize handler until the form is ready. The remaining handlers move the caret home on click,
' recentre PanelEx2 on resize and start Timer1 from a checkbox click.
Imports ADODB
Imports MySql.Data
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Only rows whose TYPE is "RUN_" and whose RUN is one character count. Totals add onto the
    ''' existing item text, so that text must be numeric, and a second call without resetting the
    ''' list doubles every total.
    ''' </summary>
    Sub LOAD_SEMI_RunUp()
        PanelEx1.Text = "มยกอ"
        With data_local
            For i As Integer = 0 To .Tables("tb_transaction").Rows.Count - 1
                ' RUN is read before any filter, so every row needs a non-null RUN, even rows that
                ' are skipped.
                Dim run As String = .Tables("tb_transaction").Rows(i).Item("RUN")
                Dim NUM As String = ""
                Dim PRICE1s As Decimal = 0, PRICE3s As Decimal = 0
                ' An empty or null price leaves PRICE1s at 0, so the row adds nothing.
                If .Tables("tb_transaction").Rows(i).Item("RUN_PRICE").ToString <> "" Then
                    PRICE1s = .Tables("tb_transaction").Rows(i).Item("RUN_PRICE")
                End If
                If .Tables("tb_transaction").Rows(i).Item("RUN").ToString.Length <> 1 Then Continue For

                If .Tables("tb_transaction").Rows(i).Item("TYPE").ToString <> "RUN_" Then Continue For
                If IsNumeric(run) = True Then
                    ' If item 7 reads "50" and the row's RUN_PRICE is 20, Decimal.Add converts the
                    ' text and writes back "70".
                    LrunUp.Items(CInt(run)).SubItems(1).Text = Decimal.Add(LrunUp.Items(CInt(run)).SubItems(1).Text, PRICE1s)
                End If
            Next
            Sort(LrunUp)
        End With
    End Sub

    ''' <summary>
    ''' Same tally as LOAD_SEMI_RunUp, but it takes rows whose TYPE is "_RUN" and fills LrunDown.
    ''' </summary>
    Sub LOAD_SEMI_RunDown()
        PanelEx1.Text = "มกอ"
        With data_local
            For i As Integer = 0 To .Tables("tb_transaction").Rows.Count - 1
                Dim run As String = .Tables("tb_transaction").Rows(i).Item("RUN")
                Dim NUM As String = ""
                Dim PRICE1s As Decimal = 0, PRICE3s As Decimal = 0
                If .Tables("tb_transaction").Rows(i).Item("RUN_PRICE").ToString <> "" Then
                    PRICE1s = .Tables("tb_transaction").Rows(i).Item("RUN_PRICE")
                End If
                If .Tables("tb_transaction").Rows(i).Item("RUN").ToString.Length <> 1 Then Continue For

                If .Tables("tb_transaction").Rows(i).Item("TYPE").ToString <> "_RUN" Then Continue For
                If IsNumeric(run) = True Then
                    LrunDown.Items(CInt(run)).SubItems(1).Text = Decimal.Add(LrunDown.Items(CInt(run)).SubItems(1).Text, PRICE1s)
                End If
            Next
            Sort(LrunDown)
        End With
    End Sub

    ''' <summary>
    ''' Index 0 orders the lists with SortNUM and any other index uses Sort.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If IS_LOADed = False Then Exit Sub
        If ComboBox1.SelectedIndex = 0 Then
            SortNUM(L2up)
            SortNUM(L3up)
            SortNUM(L2down)
            SortNUM(L3down)
            SortNUM(L2tod)
            SortNUM(L3tod)
            SortNUM(LrunUp)
            SortNUM(LrunDown)
        Else
            Sort(L2up)
            Sort(L3up)
            Sort(L2down)
            Sort(L3down)
            Sort(L2tod)
            Sort(L3tod)
            Sort(LrunUp)
            Sort(LrunDown)
        End If
    End Sub

    Private Sub TextBoxX18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX18.MouseClick
        ' Sending Home puts the caret at the start of the text after a click.
        SendKeys.Send("{HOME}")
    End Sub

    Private Sub TextBoxX18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX18.TextChanged

    End Sub

    Private Sub TextBoxX19_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX19.MouseClick
        SendKeys.Send("{HOME}")
    End Sub

    Private Sub TextBoxX19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX19.TextChanged

    End Sub

    Private Sub TextBoxX1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX1.MouseClick
        SendKeys.Send("{HOME}")
    End Sub

    Private Sub TextBoxX1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub
    ''' <summary>
    ''' Width threshold for recentring. At a window width of 1201, X becomes 1 + CInt(210 / 2) =
    ''' 106.
    ''' </summary>
    Dim หน้าต่าง_W As Integer = 991
    ''' <summary>
    ''' Only X changes. The panel keeps its current Y.
    ''' </summary>
    Private Sub FrmREEE_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If IS_LOADed = False Then Exit Sub
        Dim marginX As Integer = 1, marginY As Integer = PanelEx2.Location.Y
        ' The panel goes to X = 1 plus half the extra width. With a base width of 800 and a
        ' window 1000 wide, X is 101. A window no wider than the base puts it at X = 1.
        If Me.Width > หน้าต่าง_W Then
            marginX = marginX + CInt((Me.Width - หน้าต่าง_W) / 2)
        End If
        PanelEx2.Location = New System.Drawing.Point(marginX, marginY)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox1.MouseClick
        ' Only a mouse click starts the timer, because the CheckedChanged handler is empty.
        Timer1.Enabled = True
    End Sub

End Class
