' Checks a ticket number against the latest winning number and drives this customer balance form's
' dialogs and printing. check_num walks the prize labels in WIN_ALL and sends the number to one
' positional checker per label; every checker compares fixed character positions against the
' shared WIN_NUM. The click handlers reload the winning number or the settings and then call
' StartAll to rebuild the screen. The print routines load one row into a table of data_local and
' show it in FrmPrint's Crystal Reports viewer.
Imports MySql.Data.MySqlClient
Partial Public Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returns the label of the first WIN_ALL entry whose checker matches, or an empty string when
    ''' none match or WIN_ALL is empty.
    ''' </summary>
    Function check_num(ByVal num As String, ByVal lindex As Integer) As String

        Dim str As String = ""

        Dim s As Integer = 0
        For index As Integer = s To WIN_ALL.Count - 1
            Dim result As String = ""
            If WIN_ALL(index).ToString.IndexOf("4ตัวตรง") <> -1 Then
                result = check_4ตรง(num)

            ElseIf WIN_ALL(index).ToString.IndexOf("3ตัวโต๊ดหน้า") <> -1 Then
                result = check_3โต๊ดหน้า(num)

            ElseIf WIN_ALL(index).ToString.IndexOf("2ตัวหน้ากลับ") <> -1 Then
                result = check_2หน้ากลับ(num)

            ElseIf WIN_ALL(index).ToString.IndexOf("2ตัวหลังกลับ") <> -1 Then
                result = check_2หลังกลับ(num)
            ElseIf WIN_ALL(index).ToString.IndexOf("4ตัวโต๊ด") <> -1 Then
                result = check_4โต๊ด(num)

            ElseIf WIN_ALL(index).ToString.IndexOf("3ตัวหน้า") <> -1 Then
                result = check_3หน้า(num)

            ElseIf WIN_ALL(index).ToString.IndexOf("3ตัวหลัง") <> -1 Then
                result = check_3หลัง(num)
            ElseIf WIN_ALL(index).ToString.IndexOf("3ตัวโต๊ด") <> -1 Then
                result = check_3โต๊ด(num)

            ElseIf WIN_ALL(index).ToString.IndexOf("2ตัวหน้า") <> -1 Then
                result = check_2หน้า(num)

            ElseIf WIN_ALL(index).ToString.IndexOf("2ตัวหลัง") <> -1 Then
                result = check_2หลัง(num)

            End If

            ' The first match ends the scan, so WIN_ALL order decides the label. With WIN_NUM
            ' "1234", num "1234" and WIN_ALL listing a "2ตัวหลัง" entry before a "4ตัวตรง" entry,
            ' the result is "2ตัวหลัง".
            If result <> "" Then
                str = result

                Exit For
            End If

        Next
        Return str
    End Function
    Function check_4ตรง(ByVal num As String) As String

        Dim str As String = ""


        ' Plain string equality, so a number of a different length never matches.
        If num = WIN_NUM Then

            str = "4ตัวตรง"

        End If


        Return str
    End Function

    Function check_4โต๊ด(ByVal num As String) As String

        Dim str As String = ""


        ' Both sides go through SortStringLaos, so the match depends on what that helper returns
        ' for the two strings rather than on their raw order.
        If SortStringLaos(num) = SortStringLaos(WIN_NUM) Then

            str = "4ตัวโต๊ด"

        End If


        Return str
    End Function
    Function check_3หน้า(ByVal num As String) As String

        Dim str As String = ""


        ' Characters are taken by index, so num and WIN_NUM need at least three characters here
        ' (four for the back checkers) or indexing throws. Example: num "1239" against "1234"
        ' gives "123" = "123", a match.
        If num(0) & num(1) & num(2) = WIN_NUM(0) & WIN_NUM(1) & WIN_NUM(2) Then

            str = "3ตัวหน้า"

        End If


        Return str
    End Function
    Function check_3หลัง(ByVal num As String) As String

        Dim str As String = ""


        ' Positions 1 to 3 are the last three digits only for four-character numbers. Example:
        ' "9234" against "1234" matches.
        If num(1) & num(2) & num(3) = WIN_NUM(1) & WIN_NUM(2) & WIN_NUM(3) Then

            str = "3ตัวหลัง"

        End If


        Return str
    End Function

    Function check_3โต๊ด(ByVal num As String) As String

        Dim str As String = ""


        ' Uses the same positions 1 to 3 as check_3หลัง, but compares them through SortStringLaos.
        If SortStringLaos(num(1) & num(2) & num(3)) = SortStringLaos(WIN_NUM(1) & WIN_NUM(2) & WIN_NUM(3)) Then

            str = "3ตัวโต๊ด"

        End If


        Return str
    End Function


    Function check_2หน้า(ByVal num As String) As String

        Dim str As String = ""


        If num(0) & num(1) = WIN_NUM(0) & WIN_NUM(1) Then

            str = "2ตัวหน้า"

        End If


        Return str
    End Function
    Function check_2หลัง(ByVal num As String) As String

        Dim str As String = ""


        ' Example: "5534" against "1234" matches on "34".
        If num(2) & num(3) = WIN_NUM(2) & WIN_NUM(3) Then

            str = "2ตัวหลัง"

        End If


        Return str
    End Function
    Function check_3โต๊ดหน้า(ByVal num As String) As String

        Dim str As String = ""


        ' Uses the same positions 0 to 2 as check_3หน้า, but compares them through SortStringLaos.
        If SortStringLaos(num(0) & num(1) & num(2)) = SortStringLaos(WIN_NUM(0) & WIN_NUM(1) & WIN_NUM(2)) Then

            str = "3ตัวโต๊ดหน้า"

        End If


        Return str
    End Function


    Function check_2หน้ากลับ(ByVal num As String) As String

        Dim str As String = ""


        ' The ticket's first two digits are read in reverse order. Example: "2134" gives "12",
        ' which equals "12" from "1234". A ticket that starts with "12" matches here only when its
        ' two digits are equal.
        If num(1) & num(0) = WIN_NUM(0) & WIN_NUM(1) Then

            str = "2ตัวหน้ากลับ"

        End If


        Return str
    End Function
    Function check_2หลังกลับ(ByVal num As String) As String

        Dim str As String = ""


        ' Example: "5543" reversed at the back gives "34", which matches "1234".
        If num(3) & num(2) = WIN_NUM(2) & WIN_NUM(3) Then

            str = "2ตัวหลังกลับ"

        End If


        Return str
    End Function




    ''' <summary>
    ''' After the winning number dialog closes, the latest laos_win row is queried and ListView2's
    ''' result column and colours are reset, so StartAll repaints from a blank state.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click


        FrmWinLaos.ShowDialog()
        connect("SELECT * FROM laos_win ORDER BY win_id DESC LIMIT 1")
        For i As Integer = 0 To ListView2.Items.Count - 1

            ' Every row must have at least three subitems for index 2 to exist.
            ListView2.Items(i).SubItems(2).Text = ""
            ListView2.Items(i).ForeColor = Color.Black

        Next

        StartAll()

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes it fire only once per enable, so StartAll runs a single
        ' time.
        Timer1.Enabled = False

        StartAll()


        ' Only screens 768 pixels tall or shorter are maximized.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized

        End If
    End Sub


    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        FrmSettingsLaos2.PRICE.Text = ราคา.Text
        ' Takes the text after the first "%". Example: "10% 5" gives "5". With no "%", IndexOf
        ' returns -1 and Substring(0) keeps the whole text.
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
            ' Blanking date_win for this customer before StartAll makes the new prices apply.
            ' Single quotes in CUST_ID are doubled so they cannot break the SQL string.
            connect("UPDATE customer SET  date_win = '' WHERE cust_id = '" & Replace(CUST_ID, "'", "''") & "'")
            StartAll()
        Else
            ' On cancel the dialog fields are blanked, so its next opening does not show these
            ' values as if they were saved.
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
        ' The columns are widened only for the preview and shrunk back by the same amounts
        ' afterwards. ListView1 needs at least seven columns, and an exception in PrintPreview
        ' would leave them widened.
        ListView1.Columns(0).Width += 100
        ListView1.Columns(1).Width += 50
        ListView1.Columns(2).Width += 50
        ListView1.Columns(3).Width += 50
        ListView1.Columns(4).Width += 50
        ListView1.Columns(5).Width += 50
        ListView1.Columns(6).Width += 90

        ListView1.Title = Label1.Text & vbNewLine & LabelWin.Text
        ListView1.Bridavia_กระดาษแนวนอน = False
        ListView1.PrintPreview()

        ListView1.Columns(0).Width -= 100
        ListView1.Columns(1).Width -= 50
        ListView1.Columns(2).Width -= 50
        ListView1.Columns(3).Width -= 50
        ListView1.Columns(4).Width -= 50
        ListView1.Columns(5).Width -= 50
        ListView1.Columns(6).Width -= 90
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        print()
    End Sub


    Sub print()
        ' Clearing the table first makes the report show exactly the one row added below.
        data_local.ReportWInWin.Rows.Clear()

        Dim ReportWinn As ReportWinLaosCust

        Dim TatolBalance As String = ""

        ' SUM_WON shows a negative balance without its sign, in red. Zero counts as money to receive.
        If balance.BackColor = Color.Red Then
            TatolBalance = "จ่ายลูกค้า"
        Else
            TatolBalance = "รับยอดลูกค้า"
        End If


        ' Arguments are positional and must follow the column order of ReportWInWin. The empty
        ' strings fill the columns this report leaves blank, and DAteWin here is the form's own
        ' value.
        data_local.ReportWInWin.AddReportWInWinRow(LabelWin.Text, รวมยอด.Text, ราคา.Text, รวมยอดขาย.Text, ส่วนลด.Text, เหลือยอดขาย.Text, WIN_4ตรง.Text, _
                                                   WIN_4โต๊ด.Text, WIN_3หน้า.Text, WIN_3หลัง.Text, WIN_3โต๊ด.Text, WIN_2หน้า.Text, WIN_2หลัง.Text, WIN_TOTAL.Text, PRICE_4ตรง.Text, _
                                                   PRICE_4โต๊ด.Text, PRICE_3หน้า.Text, PRICE_3หลัง.Text, PRICE_3โต๊ด.Text, PRICE_2หน้า.Text, PRICE_2หลัง.Text, "", TOTAL_4ตรง.Text, _
                                                   TOTAL_4โต๊ด.Text, TOTAL_3หน้า.Text, TOTAL_3หลัง.Text, TOTAL_3โต๊ด.Text, TOTAL_2หน้า.Text, TOTAL_2หลัง.Text, TOTAL_WIN.Text, _
                                                   "", "", "", "", "", "", "", _
                                                   TatolBalance, balance.Text, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                   "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                                   Format(Date.Now, "yyyy-MM-dd HH:mm:ss"), DAteWin, Labelสรุป.Text, balance.Text, Label1.Text, _
                                                   WIN_3โต๊ดหน้า.Text, PRICE_3โต๊ดหน้า.Text, TOTAL_3โต๊ดหน้า.Text, _
                                                   WIN_2หน้ากลับ.Text, PRICE_2หน้ากลับ.Text, TOTAL_2หน้ากลับ.Text, _
                                                   WIN_2หลังกลับ.Text, PRICE_2หลังกลับ.Text, TOTAL_2หลังกลับ.Text)

        ' The viewer form is closed before its report source is replaced, so ShowDialog opens it
        ' afresh.
        FrmPrint.Close()

        ReportWinn = New ReportWinLaosCust
        ReportWinn.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = ReportWinn
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub
    Sub print2()
        Dim Report1CC As Report1C_laos
        ' Only the first row of the whole customer table supplies the date.
        Dim ds As DataSet = connect("SELECT * FROM customer")
        Dim DAteWin As String = ""
        If ds.Tables(0).Rows.Count <> 0 Then
            Try
                ' cust_date is read as an OLE Automation number and printed as day/month/ with 543
                ' added to the year. Any conversion failure is swallowed, and DAteWin stays empty.
                DAteWin = Format(Date.FromOADate(ds.Tables(0).Rows(0)("cust_date")), "d/M/") & CStr(CInt(Format(Date.FromOADate(ds.Tables(0).Rows(0)("cust_date")), "yyyy")) + 543)
            Catch ex As Exception

            End Try
        End If

        data_local.Report_1_laos.Rows.Clear()

        ' The table is cleared before insertPrint runs, so the report shows only the rows that
        ' call adds.
        insertPrint(DAteWin)
        FrmPrint.Close()
        Report1CC = New Report1C_laos

        Report1CC.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = Report1CC
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

End Class
