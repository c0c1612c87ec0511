' Keeps eight amount text boxes stored in table uplimit_kep and titles two tab pages after a
' label. Each edit checks the text and writes it, or 0, into one column of the row whose
' name_group comes from LabelX11, so LabelX11 must hold the group before any edit. The isloading
' flag lets code fill the boxes without writing anything back.
Partial Public Class FrmSettings4_Jaw
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' While True, the shared TextChanged handler exits before checking or writing, so code that
    ''' fills the boxes must set it first and clear it afterwards.
    ''' </summary>
    Dim isloading As Boolean

    ''' <summary>
    ''' One handler serves all eight boxes; sender is late-bound, so .text and .name are resolved at
    ''' run time and the box's Name picks the column.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2up.TextChanged, TextBox3up.TextChanged, TextBox2down.TextChanged, TextBox3down.TextChanged, TextBox2tod.TextChanged, TextBox3tod.TextChanged, TextBoxrundown.TextChanged, TextBoxrunup.TextChanged
        If isloading = True Then Exit Sub
        ' Replacing blank or non-numeric text with "0" raises TextChanged again inside this call.
        ' For example, clearing a box holding "150" sets "0", the nested call writes 0, then this
        ' call also sees "0" and writes 0 again.
        If sender.text = "" Then
            sender.text = "0"

        ElseIf IsNumeric(sender.text) = False Then
            sender.text = "0"
        End If
        ' Exactly "0" writes a literal 0; other numeric text such as "12.5" goes through CDec
        ' below and stores 12.5.
        If sender.text = "0" Then
            If sender.name = "TextBox2up" Then
                connect("UPDATE uplimit_kep SET `2top` = @p0 WHERE name_group = @p1", 0, LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox3up" Then
                connect("UPDATE uplimit_kep SET `3top` = @p0 WHERE name_group = @p1", 0, LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox2down" Then
                connect("UPDATE uplimit_kep SET `2down` = @p0 WHERE name_group = @p1", 0, LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox3down" Then
                connect("UPDATE uplimit_kep SET `3down` = @p0 WHERE name_group = @p1", 0, LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox2tod" Then
                connect("UPDATE uplimit_kep SET `2tod` = @p0 WHERE name_group = @p1", 0, LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox3tod" Then
                connect("UPDATE uplimit_kep SET `3tod` = @p0 WHERE name_group = @p1", 0, LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBoxrundown" Then
                connect("UPDATE uplimit_kep SET `runtod` = @p0 WHERE name_group = @p1", 0, LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBoxrunup" Then
                connect("UPDATE uplimit_kep SET `runtop` = @p0 WHERE name_group = @p1", 0, LabelX11.Text.Replace("เลขอั้น", ""))
            End If

        Else
            If sender.name = "TextBox2up" Then
                ' Branches differ only in column. The row is the group's, named as List_เลขอั้น reads it:
                ' LabelX11's text with "เลขอั้น" removed.
                connect("UPDATE uplimit_kep SET `2top` = @p0 WHERE name_group = @p1", CDec(sender.text), LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox3up" Then
                connect("UPDATE uplimit_kep SET `3top` = @p0 WHERE name_group = @p1", CDec(sender.text), LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox2down" Then
                connect("UPDATE uplimit_kep SET `2down` = @p0 WHERE name_group = @p1", CDec(sender.text), LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox3down" Then
                connect("UPDATE uplimit_kep SET `3down` = @p0 WHERE name_group = @p1", CDec(sender.text), LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox2tod" Then
                connect("UPDATE uplimit_kep SET `2tod` = @p0 WHERE name_group = @p1", CDec(sender.text), LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBox3tod" Then
                connect("UPDATE uplimit_kep SET `3tod` = @p0 WHERE name_group = @p1", CDec(sender.text), LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBoxrundown" Then
                connect("UPDATE uplimit_kep SET `runtod` = @p0 WHERE name_group = @p1", CDec(sender.text), LabelX11.Text.Replace("เลขอั้น", ""))
            ElseIf sender.name = "TextBoxrunup" Then
                connect("UPDATE uplimit_kep SET `runtop` = @p0 WHERE name_group = @p1", CDec(sender.text), LabelX11.Text.Replace("เลขอั้น", ""))
            End If

        End If
    End Sub
    ''' <summary>
    ''' The plain titles are set first, so if the Try block throws, the tabs keep them.
    ''' </summary>
    Private Sub LabelX11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX11.TextChanged
        TabPage1.Text = "EXISTING"
        TabPage2.Text = "JACKPOT"
        Try
            ' The label text is appended with "MILLIONAAR" removed, so "MILLIONAARA" gives
            ' "EXISTINGA" and "JACKPOTA".
            TabPage1.Text = "EXISTING" & LabelX11.Text.Replace("MILLIONAAR", "")
            TabPage2.Text = "JACKPOT" & LabelX11.Text.Replace("MILLIONAAR", "")
        Catch ex As Exception

        End Try
    End Sub
End Class
