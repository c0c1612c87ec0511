Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Loads once after FrmTOP_Load has filled the keep boxes: builds the rows, adds every total,
    ''' then sums and colours them.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        PanelEx1.Visible = True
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
        SumALL()
        PanelEx1.Visible = False
    End Sub

    ''' <summary>
    ''' Selects the row picked in Lno, by the same index, in the six two- and three-digit lists.
    ''' </summary>
    Private Sub Lno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        If Lno.SelectedItems.Count = 0 Then Return
        Dim index As Integer = Lno.SelectedItems(0).Index
        For Each lv As ListView In New ListView() {L2up, L2down, L3up, L3down, L2tod, L3tod}
            If index < lv.Items.Count Then
                lv.Items(index).Selected = True
                lv.EnsureVisible(index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The lists and total boxes hand focus back to Lno, which drives the selection.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, L2tod.GotFocus, L2down.GotFocus, L3up.GotFocus, L3tod.GotFocus, L3down.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus, T1.GotFocus, T2Up.GotFocus, T2Down.GotFocus, T2tod.GotFocus, T3Up.GotFocus, T3Down.GotFocus, T3tod.GotFocus, TRUN.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus, TextBoxX18.GotFocus, TextBoxX19.GotFocus, TextBoxX21.GotFocus, TextBoxX22.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' Right and Left move round the eight keep boxes, Enter goes back to Lno.
    ''' </summary>
    Private Sub Keep_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown, Keep3Up.KeyDown, Keep2Down.KeyDown, Keep3Down.KeyDown, Keep2tod.KeyDown, Keep3tod.KeyDown, KeepRunUp.KeyDown, KeepRunDown.KeyDown
        Dim ring() As Control = {Keep2Up, Keep3Up, Keep2Down, Keep3Down, Keep2tod, Keep3tod, KeepRunUp, KeepRunDown}
        Dim i As Integer = Array.IndexOf(ring, sender)
        If e.KeyCode = Keys.Right Then
            ring((i + 1) Mod ring.Length).Focus()
        ElseIf e.KeyCode = Keys.Left Then
            ring((i + ring.Length - 1) Mod ring.Length).Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaving a keep box stores all eight limits in tb_pageTOP, where LoadSettings reads them, and
    ''' recolours and sums the lists. An empty or non-numeric entry becomes 0.
    ''' </summary>
    Private Sub Keep_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keep2Up.LostFocus, Keep3Up.LostFocus, Keep2Down.LostFocus, Keep3Down.LostFocus, Keep2tod.LostFocus, Keep3tod.LostFocus, KeepRunUp.LostFocus, KeepRunDown.LostFocus
        If Not IsNumeric(sender.Text) Then sender.Text = 0
        Dim cmd As New Global.MySql.Data.MySqlClient.MySqlCommand("update tb_pageTOP set keep2Up=@keep2Up, keep3Up=@keep3Up, keep2Down=@keep2Down, keep3Down=@keep3Down, keep2tod=@keep2tod, keep3tod=@keep3tod, keepRunUp=@keepRunUp, keepRunDown=@keepRunDown", conn_MYSQL)
        For Each box As Control In New Control() {Keep2Up, Keep3Up, Keep2Down, Keep3Down, Keep2tod, Keep3tod, KeepRunUp, KeepRunDown}
            cmd.Parameters.AddWithValue("@" & Char.ToLower(box.Name(0)) & box.Name.Substring(1), Val(box.Text))
        Next
        If conn_MYSQL.State = ConnectionState.Closed Then conn_MYSQL.Open()
        cmd.ExecuteNonQuery()
        ResetColor()
        SumALL()
    End Sub

End Class
