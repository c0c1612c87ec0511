Partial Public Class FrmSettings4_Jaw
    Inherits DevComponents.DotNetBar.Office2007Form

    Dim isloading As Boolean

    ''' <summary>
    ''' The sender is used late-bound, which lets all eight boxes share this one handler.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2up.TextChanged, TextBox3up.TextChanged, TextBox2down.TextChanged, TextBox3down.TextChanged, TextBox2tod.TextChanged, TextBox3tod.TextChanged, TextBoxrundown.TextChanged, TextBoxrunup.TextChanged
        ' While the form is filling its fields, nothing is normalized or saved.
        If isloading = True Then Exit Sub
        ' Writing "0" back into the box raises TextChanged again, so a nested call handles the "0"
        ' before this call carries on.
        If sender.text = "" Then
            sender.text = "0"

        ElseIf IsNumeric(sender.text) = False Then
            sender.text = "0"
        End If
        ' A sender whose name matches none of the listed values causes no database write.
        If sender.text = "0" Then
            If sender.name = "GLOGOLD LIVE" Then
                connect("UPDATE GLOGOLD2_JAW SET set3tod = 0 WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "MERIDIEN 11AM" Then
                connect("UPDATE meridian1130_JAW SET set3tod = 0 WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "MERIDIEN 4PM" Then
                connect("UPDATE meridian1630_JAW SET set3tod = 0 WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "MERIDIEN 8PM" Then
                connect("UPDATE meridian2000_JAW SET set3tod = 0 WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "SUWERTE" Then
                connect("UPDATE suwerte_JAW SET set3tod = 0 WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "LOTTO" Then
                connect("UPDATE lotto_JAW SET set3tod = 0 WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "HEARTS2HEARTS" Then
                connect("UPDATE hearts2hearts_JAW SET set3tod = 0 WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "" Then
                connect("" + LabelX11.Text.Replace("MILLIONAAR", "") + "'")
            End If

        Else
            If sender.name = "GLOGOLD LIVE" Then
                ' Branches differ only in table. The row is the one whose status equals LabelX11's
                ' text with "MILLIONAAR" removed, e.g. "MILLIONAAR LOTTO" gives " LOTTO", leading
                ' space kept.
                connect("UPDATE GLOGOLD2_JAW SET set3tod = " & CDec(sender.text) & " WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "MERIDIEN 11AM" Then
                connect("UPDATE meridian1130_JAW SET set3tod = " & CDec(sender.text) & " WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "MERIDIEN 4PM" Then
                connect("UPDATE meridian1630_JAW SET set3tod = " & CDec(sender.text) & " WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "MERIDIEN 8PM" Then
                connect("UPDATE meridian2000_JAW SET set3tod = " & CDec(sender.text) & " WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "SUWERTE" Then
                connect("UPDATE suwerte_JAW SET set3tod = " & CDec(sender.text) & " WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "LOTTO" Then
                connect("UPDATE lotto_JAW SET set3tod = " & CDec(sender.text) & " WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "HEARTS2HEARTS" Then
                connect("UPDATE hearts2hearts_JAW SET set3tod = " & CDec(sender.text) & " WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            ElseIf sender.name = "" Then
                connect("" & CDec(sender.text) & " WHERE status = '" & LabelX11.Text.Replace("MILLIONAAR", "") & "'")
            End If

        End If
    End Sub
    Private Sub LabelX11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX11.TextChanged
        ' Base titles are set first so the tabs keep them if building the game-specific titles
        ' fails.
        TabPage1.Text = "EXISTING"
        TabPage2.Text = "JACKPOT"
        Try
            ' No separator is added, so "LOTTO" gives "EXISTINGLOTTO".
            TabPage1.Text = "EXISTING" & LabelX11.Text.Replace("MILLIONAAR", "")
            TabPage2.Text = "JACKPOT" & LabelX11.Text.Replace("MILLIONAAR", "")
        Catch ex As Exception

        End Try
    End Sub
End Class
