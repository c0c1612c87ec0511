' Checks a four-character entry against the drawn number WIN_NUM for each prize type, and prints
' the form's results. check_num and check_num2 walk the prize-type lists WIN_ALL and WIN_ALL2,
' pass the entry to the matching single-type check, and return the first label that matches, or an
' empty string. Each single-type check compares fixed character positions of the entry and
' WIN_NUM, either directly, reversed, or through SortStringLaos, and returns its own label on a
' match. The handlers reopen dialogs and then call StartAll, widen list columns around a print
' preview, or fill one ReportWInWin row for a ReportWinLaos report shown in FrmPrint.
Partial Public Class FrmBalance
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Function check_num(ByVal num As String, ByVal lindex As Integer) As String
        Dim win As String = ""
        ' Entries are tried in list order, and the loop stops at the first check that returns a
        ' label. So when several types apply, list order decides the result. For example, with
        ' WIN_NUM "1234" and num "1234", a list holding "3หน้า" before "4ตรง" returns "3หน้า".
        ' Entries that match no branch add nothing.
        For i As Integer = 0 To WIN_ALL.Count - 1 Step 1
            Dim win_temp As String = ""
            If WIN_ALL.Item(i).ToString.IndexOf("4ตรง") <> -1 Then
                win_temp = check_4ตรง(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("3โต๊ด(หน้า)") <> -1 Then
                win_temp = check_3โต๊ดหน้า(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("2หน้า(กลับ)") <> -1 Then
                win_temp = check_2หน้ากลับ(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("2หลัง(กลับ)") <> -1 Then
                win_temp = check_2หลังกลับ(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("4โต๊ด") <> -1 Then
                win_temp = check_4โต๊ด(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("3หน้า") <> -1 Then
                win_temp = check_3หน้า(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("3หลัง") <> -1 Then
                win_temp = check_3หลัง(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("3โต๊ด") <> -1 Then
                win_temp = check_3โต๊ด(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("2หน้า") <> -1 Then
                win_temp = check_2หน้า(num)
            ElseIf WIN_ALL.Item(i).ToString.IndexOf("2หลัง") <> -1 Then
                win_temp = check_2หลัง(num)
            End If
            If win_temp <> "" Then
                win = win_temp
                Exit For
            End If
        Next
        Return win
    End Function
    Public Function check_num2(ByVal num As String, ByVal lindex As Integer) As String
        Dim win As String = ""
        ' Same dispatch and first-match rule as check_num, but it reads WIN_ALL2, so the two lists
        ' can rank prize types differently.
        For i As Integer = 0 To WIN_ALL2.Count - 1 Step 1
            Dim win_temp As String = ""
            If WIN_ALL2.Item(i).ToString.IndexOf("4ตรง") <> -1 Then
                win_temp = check_4ตรง(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("3โต๊ด(หน้า)") <> -1 Then
                win_temp = check_3โต๊ดหน้า(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("2หน้า(กลับ)") <> -1 Then
                win_temp = check_2หน้ากลับ(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("2หลัง(กลับ)") <> -1 Then
                win_temp = check_2หลังกลับ(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("4โต๊ด") <> -1 Then
                win_temp = check_4โต๊ด(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("3หน้า") <> -1 Then
                win_temp = check_3หน้า(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("3หลัง") <> -1 Then
                win_temp = check_3หลัง(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("3โต๊ด") <> -1 Then
                win_temp = check_3โต๊ด(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("2หน้า") <> -1 Then
                win_temp = check_2หน้า(num)
            ElseIf WIN_ALL2.Item(i).ToString.IndexOf("2หลัง") <> -1 Then
                win_temp = check_2หลัง(num)
            End If
            If win_temp <> "" Then
                win = win_temp
                Exit For
            End If
        Next
        Return win
    End Function
    Public Function check_4ตรง(ByVal num As String) As String
        Dim win As String = ""
        ' Whole-string equality, so the entry must equal WIN_NUM character for character,
        ' including its length.
        If num = WIN_NUM Then
            win = "4ตรง"
        End If
        Return win
    End Function
    Public Function check_4โต๊ด(ByVal num As String) As String
        Dim win As String = ""
        ' Both sides go through SortStringLaos before comparing, so a match depends on what that
        ' function returns rather than on the raw character order.
        If SortStringLaos(num) = SortStringLaos(WIN_NUM) Then
            win = "4โต๊ด"
        End If
        Return win
    End Function
    Public Function check_3หน้า(ByVal num As String) As String
        Dim win As String = ""
        ' Positions 0 to 2 are compared, so both num and WIN_NUM need at least three characters.
        ' The check_3หลัง and 2หลัง checks read index 3, so entries shorter than four characters
        ' raise an index error there.
        If num(0) & num(1) & num(2) = WIN_NUM(0) & WIN_NUM(1) & WIN_NUM(2) Then
            win = "3หน้า"
        End If
        Return win
    End Function
    Public Function check_3หลัง(ByVal num As String) As String
        Dim win As String = ""
        If num(1) & num(2) & num(3) = WIN_NUM(1) & WIN_NUM(2) & WIN_NUM(3) Then
            win = "3หลัง"
        End If
        Return win
    End Function
    Public Function check_3โต๊ด(ByVal num As String) As String
        Dim win As String = ""
        ' Applies SortStringLaos to the last three positions, 1 to 3, of each string before
        ' comparing.
        If SortStringLaos(num(1) & num(2) & num(3)) = SortStringLaos(WIN_NUM(1) & WIN_NUM(2) & WIN_NUM(3)) Then
            win = "3โต๊ด"
        End If
        Return win
    End Function
    Public Function check_2หน้า(ByVal num As String) As String
        Dim win As String = ""
        If num(0) & num(1) = WIN_NUM(0) & WIN_NUM(1) Then
            win = "2หน้า"
        End If
        Return win
    End Function
    Public Function check_2หลัง(ByVal num As String) As String
        Dim win As String = ""
        ' With WIN_NUM "1234", this matches any num ending in "34".
        If num(2) & num(3) = WIN_NUM(2) & WIN_NUM(3) Then
            win = "2หลัง"
        End If
        Return win
    End Function
    Public Function check_3โต๊ดหน้า(ByVal num As String) As String
        Dim win As String = ""
        ' Same idea as check_3โต๊ด, but on the first three positions, 0 to 2.
        If SortStringLaos(num(0) & num(1) & num(2)) = SortStringLaos(WIN_NUM(0) & WIN_NUM(1) & WIN_NUM(2)) Then
            win = "3โต๊ด(หน้า)"
        End If
        Return win
    End Function
    Public Function check_2หน้ากลับ(ByVal num As String) As String
        Dim win As String = ""
        ' The entry's first two characters are swapped before comparing. With WIN_NUM "1234", num
        ' "21xx" matches, while "12xx" does not; that case belongs to check_2หน้า.
        If num(1) & num(0) = WIN_NUM(0) & WIN_NUM(1) Then
            win = "2หน้า(กลับ)"
        End If
        Return win
    End Function
    Public Function check_2หลังกลับ(ByVal num As String) As String
        Dim win As String = ""
        ' The last two characters are swapped. With WIN_NUM "1234", num "xx43" matches, while
        ' "xx34" is left to check_2หลัง.
        If num(3) & num(2) = WIN_NUM(2) & WIN_NUM(3) Then
            win = "2หลัง(กลับ)"
        End If
        Return win
    End Function

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' ShowDialog is modal, so StartAll runs only after the dialog closes.
        FrmWinLaos.ShowDialog()
        StartAll()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer disables itself first, so StartAll runs once instead of on every tick.
        Timer1.Enabled = False
        StartAll()
        ' Maximizes the form only on primary screens at most 768 pixels tall.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        FrmSettingsLaos.ShowDialog()
        StartAll()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Columns are widened only for the preview. The amounts subtracted after PrintPreview must
        ' equal those added here, or the widths drift on each click. ListView1 needs at least
        ' seven columns.
        ListView1.Columns(0).Width = ListView1.Columns(0).Width + 100
        ListView1.Columns(1).Width = ListView1.Columns(1).Width + 50
        ListView1.Columns(2).Width = ListView1.Columns(2).Width + 50
        ListView1.Columns(3).Width = ListView1.Columns(3).Width + 50
        ListView1.Columns(4).Width = ListView1.Columns(4).Width + 50
        ListView1.Columns(5).Width = ListView1.Columns(5).Width + 50
        ListView1.Columns(6).Width = ListView1.Columns(6).Width + 90
        ListView1.Title = "ผลการออก" & LabelWin.Text
        ListView1.Atto_กระดาษแนวนอน = False
        ListView1.PrintPreview()
        ListView1.Columns(0).Width = ListView1.Columns(0).Width - 100
        ListView1.Columns(1).Width = ListView1.Columns(1).Width - 50
        ListView1.Columns(2).Width = ListView1.Columns(2).Width - 50
        ListView1.Columns(3).Width = ListView1.Columns(3).Width - 50
        ListView1.Columns(4).Width = ListView1.Columns(4).Width - 50
        ListView1.Columns(5).Width = ListView1.Columns(5).Width - 50
        ListView1.Columns(6).Width = ListView1.Columns(6).Width - 90
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Same temporary widening as ButtonX1, on six columns of ListView2. Add and subtract
        ' amounts must stay paired.
        ListView2.Columns(0).Width = ListView2.Columns(0).Width + 100
        ListView2.Columns(1).Width = ListView2.Columns(1).Width + 50
        ListView2.Columns(2).Width = ListView2.Columns(2).Width + 50
        ListView2.Columns(3).Width = ListView2.Columns(3).Width + 50
        ListView2.Columns(4).Width = ListView2.Columns(4).Width + 50
        ListView2.Columns(5).Width = ListView2.Columns(5).Width + 90
        ListView2.Title = "ยอดขายแยกแต่ละตัว" & LabelWin.Text
        ListView2.Atto_กระดาษแนวนอน = False
        ListView2.PrintPreview()
        ListView2.Columns(0).Width = ListView2.Columns(0).Width - 100
        ListView2.Columns(1).Width = ListView2.Columns(1).Width - 50
        ListView2.Columns(2).Width = ListView2.Columns(2).Width - 50
        ListView2.Columns(3).Width = ListView2.Columns(3).Width - 50
        ListView2.Columns(4).Width = ListView2.Columns(4).Width - 50
        ListView2.Columns(5).Width = ListView2.Columns(5).Width - 90
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        print()
    End Sub
    Sub print()
        ' Clearing first leaves exactly one row in ReportWInWin, so the report shows only the
        ' current figures.
        data_local.ReportWInWin.Rows.Clear()
        Dim RPT As ReportWinLaos
        Dim sql_text As String = ""
        ' A zero or positive balance gives "กำไร", for example "0" or "250". A negative one, such
        ' as "-150", gives "ขาดทุน". CDec throws if balance.Text is not numeric.
        If CDec(balance.Text) >= 0 Then
            sql_text = "กำไร"
        Else
            sql_text = "ขาดทุน"
        End If
        ' Arguments are positional and must follow the column order of ReportWInWin. The empty
        ' strings fill columns this form does not supply. Today's date is written as dd/MM/yyyy.
        data_local.ReportWInWin.AddReportWInWinRow(LabelWin.Text, รวมยอด.Text, ราคา.Text, รวมยอดขาย.Text, ส่วนลด.Text, เหลือยอดขาย.Text, WIN_4ตรง.Text, WIN_4โต๊ด.Text, WIN_3หน้า.Text, WIN_3หลัง.Text, WIN_3โต๊ด.Text, WIN_2หน้า.Text, WIN_2หลัง.Text, WIN_TOTAL.Text, PRICE_4ตรง.Text, PRICE_4โต๊ด.Text, PRICE_3หน้า.Text, PRICE_3หลัง.Text, PRICE_3โต๊ด.Text, PRICE_2หน้า.Text, PRICE_2หลัง.Text, "", TOTAL_4ตรง.Text, TOTAL_4โต๊ด.Text, TOTAL_3หน้า.Text, TOTAL_3หลัง.Text, TOTAL_3โต๊ด.Text, TOTAL_2หน้า.Text, TOTAL_2หลัง.Text, TOTAL_WIN.Text, SEND_ชุด.Text, SEND_PRICE.Text, SEND_PRICE_TOTAL.Text, SEND_PER.Text, SEND_DIS_PRICE.Text, SEND_WIN.Text, SEND_NET.Text, sql_text, balance.Text, Label69.Text, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Format(Date.Now, "dd/MM/yyyy"), DAteWin, "", "", "", WIN_3โต๊ดหน้า.Text, PRICE_3โต๊ดหน้า.Text, TOTAL_3โต๊ดหน้า.Text, WIN_2หน้ากลับ.Text, PRICE_2หน้ากลับ.Text, TOTAL_2หน้ากลับ.Text, WIN_2หลังกลับ.Text, PRICE_2หลังกลับ.Text, TOTAL_2หลังกลับ.Text)
        FrmPrint.Close()
        ' FrmPrint is closed before the new report is attached. The report is bound to the whole
        ' data_local set and then shown modally.
        RPT = New ReportWinLaos : RPT.SetDataSource(data_local) : FrmPrint.CrystalReportViewer1.ReportSource = RPT : FrmPrint.CrystalReportViewer1.RefreshReport() : FrmPrint.ShowDialog()
    End Sub
End Class
