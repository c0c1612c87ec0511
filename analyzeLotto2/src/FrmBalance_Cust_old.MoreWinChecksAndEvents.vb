' Adds win checks and event handlers to the customer balance form. Three functions compare a
' ticket number with the shared WIN_NUM and return a prize label, or an empty string when it does
' not match. Picking a customer in ListView2, changing the win number (Label4) and saving prices
' (Label8) each update shared state such as CUST_ID or the settings form, then call StartAll to
' rebuild the figures. ButtonX1 previews ListView1 with wider columns, and print() copies the
' on-screen totals into one report row.
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient
Imports PrintableListView.ExtendColumnText

Partial Public Class FrmBalance_Cust_old
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Takes the first three characters of num and of WIN_NUM, passes each through SortStringLaos,
    ''' and matches only when the two results are equal. Both strings need at least three
    ''' characters, or the indexing throws.
    ''' </summary>
    Public Function check_3โต๊ดหน้า(ByVal num As String) As String
        Dim result As String = ""
        If SortStringLaos(CStr(num(0)) & CStr(num(1)) & CStr(num(2))) = SortStringLaos(CStr(WIN_NUM(0)) & CStr(WIN_NUM(1)) & CStr(WIN_NUM(2))) Then
            result = "3โต๊ดหน้า"
        End If
        Return result
    End Function
    ''' <summary>
    ''' Reverses the first two digits of num before comparing. For example, num "2134" gives "12",
    ''' which matches when WIN_NUM starts with "12".
    ''' </summary>
    Public Function check_2หน้ากลับ(ByVal num As String) As String
        Dim result As String = ""
        If CStr(num(1)) & CStr(num(0)) = CStr(WIN_NUM(0)) & CStr(WIN_NUM(1)) Then
            result = "2หน้ากลับ"
        End If
        Return result
    End Function
    ''' <summary>
    ''' Compares characters 3 and 2 of num with characters 2 and 3 of WIN_NUM. For example, num
    ''' "1243" gives "34", which matches WIN_NUM "5634". Both strings must have four characters.
    ''' </summary>
    Public Function check_2หลังกลับ(ByVal num As String) As String
        Dim result As String = ""
        If CStr(num(3)) & CStr(num(2)) = CStr(WIN_NUM(2)) & CStr(WIN_NUM(3)) Then
            result = "2หลังกลับ"
        End If
        Return result
    End Function

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        FrmWinLaos.ShowDialog()
        ' After the win-number dialog closes, this reruns the query. Each customer's column 2 text
        ' and red or black colouring are then cleared so that StartAll can fill them again against
        ' the new number.
        connect("SELECT * FROM data_tod_laos WHERE WIN_NUM <> '' ")
        For i As Integer = 0 To ListView2.Items.Count - 1
            ListView2.Items(i).SubItems(2).Text = ""
            ListView2.Items(i).ForeColor = Color.Black
        Next

        StartAll()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first so that each enable produces exactly one StartAll run.
        Timer1.Enabled = False
        StartAll()
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        FrmSettingsLaos2.PRICE.Text = ราคา.Text
        ' Keeps only the text after the first "%", so "10% 15" becomes "15". If there is no "%",
        ' IndexOf gives -1 and the whole text is kept.
        FrmSettingsLaos2.PER.Text = Trim(ส่วนลด.Text.Substring(ส่วนลด.Text.IndexOf("%") + 1))
        FrmSettingsLaos2.PRICE_4_FRONT.Text = PRICE_4ตรง.Text
        FrmSettingsLaos2.PRICE_4_TOD.Text = PRICE_4โต๊ด.Text
        FrmSettingsLaos2.PRICE_3_FRONT.Text = PRICE_3หน้า.Text
        FrmSettingsLaos2.PRICE_3_BACK.Text = PRICE_3หลัง.Text
        FrmSettingsLaos2.PRICE_3_TOD.Text = PRICE_3โต๊ด.Text
        FrmSettingsLaos2.PRICE_2_FRONT.Text = PRICE_2หน้า.Text
        FrmSettingsLaos2.PRICE_2_BACK.Text = PRICE_2หลัง.Text
        FrmSettingsLaos2.PRICE_3_TOD_F.Text = PRICE_3โต๊ดหน้า.Text
        FrmSettingsLaos2.PRICE_2_KAB_F.Text = PRICE_2หน้ากลับ.Text
        FrmSettingsLaos2.PRICE_2_KAB_B.Text = PRICE_2หลังกลับ.Text
        FrmSettingsLaos2.ShowDialog()

        If FrmSettingsLaos2.isok Then
            ' A Nothing CUST_ID becomes "" before escaping, so the query selects no customer
            ' instead of failing.
            connect("SELECT * FROM data_tod_laos WHERE CUST_ID='" & MySqlHelper.EscapeString(If(CUST_ID, "")) & "';")
            StartAll()
        Else
            ' On cancel the settings form's fields are blanked, so its next opening shows only the
            ' values copied in above.
            FrmSettingsLaos2.PRICE.Text = ""
            FrmSettingsLaos2.PER.Text = ""
            FrmSettingsLaos2.PRICE_4_FRONT.Text = ""
            FrmSettingsLaos2.PRICE_4_TOD.Text = ""
            FrmSettingsLaos2.PRICE_3_FRONT.Text = ""
            FrmSettingsLaos2.PRICE_3_BACK.Text = ""
            FrmSettingsLaos2.PRICE_3_TOD.Text = ""
            FrmSettingsLaos2.PRICE_2_FRONT.Text = ""
            FrmSettingsLaos2.PRICE_2_BACK.Text = ""
            FrmSettingsLaos2.PRICE_3_TOD_F.Text = ""
            FrmSettingsLaos2.PRICE_2_KAB_F.Text = ""
            FrmSettingsLaos2.PRICE_2_KAB_B.Text = ""
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The columns are widened only for the preview. The same amounts are subtracted afterwards
        ' so the on-screen layout returns to its earlier widths.
        ListView1.Columns(0).Width = ListView1.Columns(0).Width + 100
        ListView1.Columns(1).Width = ListView1.Columns(1).Width + 50
        ListView1.Columns(2).Width = ListView1.Columns(2).Width + 50
        ListView1.Columns(3).Width = ListView1.Columns(3).Width + 50
        ListView1.Columns(4).Width = ListView1.Columns(4).Width + 50
        ListView1.Columns(5).Width = ListView1.Columns(5).Width + 50

        ListView1.Columns(6).Width = ListView1.Columns(6).Width + 90


        ListView1.Title = Label1.Text & " รางวัล " & LabelWin.Text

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

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        print()

    End Sub
    Public Sub print()

        ' The table is cleared first so the report always binds to exactly one row, the one added
        ' below.
        data_local.ReportWInWin.Rows.Clear()
        Dim s As ReportWinLaosCust
        Dim Release As String = ""
        ' CDec throws if balance.Text is not numeric. A negative balance adds the "จ่ายให้" label
        ' to the report, while zero or positive leaves it blank.
        If CDec(balance.Text) >= 0 Then
            Release = ""
        Else
            Release = "จ่ายให้"

        End If
        ' The argument order must match the ReportWInWin columns. The blank strings fill columns
        ' this report leaves empty.
        data_local.ReportWInWin.AddReportWInWinRow(LabelWin.Text, รวมยอด.Text, ราคา.Text, รวมยอดขาย.Text, ส่วนลด.Text, เหลือยอดขาย.Text, WIN_4ตรง.Text, WIN_4โต๊ด.Text, WIN_3หน้า.Text, WIN_3หลัง.Text, WIN_3โต๊ด.Text, WIN_2หน้า.Text, WIN_2หลัง.Text, WIN_TOTAL.Text, PRICE_4ตรง.Text, PRICE_4โต๊ด.Text, PRICE_3หน้า.Text, PRICE_3หลัง.Text, PRICE_3โต๊ด.Text, PRICE_2หน้า.Text, PRICE_2หลัง.Text, "", TOTAL_4ตรง.Text, TOTAL_4โต๊ด.Text, TOTAL_3หน้า.Text, TOTAL_3หลัง.Text, TOTAL_3โต๊ด.Text, TOTAL_2หน้า.Text, TOTAL_2หลัง.Text, TOTAL_WIN.Text, "", "", "", "", "", "", "", Release, balance.Text, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Format(Date.Now, "dd/MM/yyyy"), DAteWin, Labelสรุป.Text, balance.Text, Label1.Text, WIN_3โต๊ดหน้า.Text, PRICE_3โต๊ดหน้า.Text, TOTAL_3โต๊ดหน้า.Text, WIN_2หน้ากลับ.Text, PRICE_2หน้ากลับ.Text, TOTAL_2หน้ากลับ.Text, WIN_2หลังกลับ.Text, PRICE_2หลังกลับ.Text, TOTAL_2หลังกลับ.Text)
        ' The print form is closed before its viewer gets the new report source, and is then
        ' reopened as a dialog.
        FrmPrint.Close()
        s = New ReportWinLaosCust
        s.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = s
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        ' SelectedIndexChanged also fires when a selection is removed. SelectedItems(0) then
        ' throws, and the catch stays silent because no item is selected.
        Try

            For i As Integer = 0 To ListView2.Items.Count - 1
                ' Every row is reset to white before the chosen row is highlighted, so only one
                ' row is ever green.
                ListView2.Items(i).BackColor = Color.White
            Next

            CUST_ID = ListView2.SelectedItems(0).SubItems(0).Text
            CUST_NAME = ListView2.SelectedItems(0).SubItems(1).Text
            Label1.Text = "หวย เลขบน " & CUST_ID & " : " & CUST_NAME

            Me.Text = "หวย เลขบน " & CUST_ID & " : " & CUST_NAME
            ListView2.SelectedItems(0).BackColor = Color.LightGreen

            ' Clear runs before StartAll so the new customer's totals are not mixed with the
            ' previous customer's.
            Clear()
            StartAll()

        Catch ex As Exception
            If ListView2.SelectedItems.Count > 0 Then MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub


    Private Sub DataGridView1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DataGridView1.Paint

    End Sub
End Class
