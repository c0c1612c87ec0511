''' <summary>
''' Builds a per-page report for one customer, optionally limited to one computer. Load sets the
''' caption from the mm table and starts Timer1. The tick runs loadcust, which fills ListView1 with
''' one row per status1 value from temp_report, and then loadData. For each row, loadData filters
''' data_local.DataInDB into DataInReport through BeforeReport, shows FrmTOPwin_CUST minimized as a
''' modal dialog, and copies the shared ดึง_ values into columns 3 to 6. sumall then appends a
''' totals row, and the buttons print, copy, drop unfilled rows or sort by column 6.
''' </summary>
Public Class FormReportแผ่น

    ''' <summary>
    ''' Customer id used in every query and filter; it must be set before the form loads.
    ''' </summary>
    Public cust_no As String
    ''' <summary>
    ''' Filled by loadcust and written back onto the first row by Button4 after sorting.
    ''' </summary>
    Public cust_name As String = ""

    ''' <summary>
    ''' When non-empty, it filters temp_report rows by mm_com and DataInDB rows by com, and it is
    ''' appended to the caption.
    ''' </summary>
    Public comname As String = ""
    ''' <summary>
    ''' List of two-element string arrays {cc, floored page} built by AddPage; it is cleared at each
    ''' timer tick.
    ''' </summary>
    Dim CUSTPAGE As New ArrayList

    ''' <summary>
    ''' Clears comname, so a later Load on this instance builds the caption and filters without a
    ''' computer.
    ''' </summary>
    Private Sub FormReportแผ่น_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        comname = ""
    End Sub

    Private Sub FormWinALl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mySql As String
        ' MmIdLiteral sends an all-digit id unquoted and any other id as a quoted string; if no mm
        ' row matches, the name stays empty.
        Dim ds As DataSet = connect("SELECT * FROM mm  where mm_id = " & MmIdLiteral(cust_no) & " ")
        Dim n As String = ""
        If ds.Tables(0).Rows.Count <> 0 Then
            n = ds.Tables(0).Rows(0)("mm_name")
        End If
        Text = "ตรวจสอบย้อนหลังลูกค้า รหัส " & cust_no & " ชื่อ " & n
        If comname <> "" Then
            Text &= " คอมพิวเตอร์ " & comname
        Else
            Text &= " คอมพิวเตอร์ "
        End If

        ' Label3 keeps a copy of the caption, which Button1 later uses as the print title.
        Label3.Text = Text

        ' The slow loading runs from Timer1_Tick, so the form can show first.
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Needs loadcust to have run, because column 2 of each row holds the status1 value used as the
    ''' page filter.
    ''' </summary>
    Public Sub loadData()
        PanelEx3.Visible = True
        PanelEx3.Text = "กำลังโหลดข้อมูล..."
        ProgressBarX1.Value = 0
        ' Maximum equals the row count, so one step per row ends exactly at Maximum.
        ProgressBarX1.Maximum = ListView1.Items.Count
        For I As Integer = 0 To ListView1.Items.Count - 1
            Try
                ListView1.EnsureVisible(I)
            Catch ex As Exception

            End Try

            ProgressBarX1.Value += 1


            ' MM is empty, so every lottery type is kept; the filters are the customer, this row's
            ' page and comname.
            BeforeReport("", cust_no, ListView1.Items(I).SubItems(2).Text, comname)
            ' A row with no matching data keeps empty columns 3 to 6, which sumall skips and
            ' Button2 removes.
            If data_local.DataInReport.Rows.Count = 0 Then
                Continue For
            End If

            ' The values read below are the shared ดึง_ variables as they stand after this dialog
            ' closes.
            Dim frm2 As New FrmTOPwin_CUST
            frm2.winMode = FrmSelectCust.CUST_ID
            frm2.winCid = FrmSelectCust.CUST_ID
            frm2.winPage = 1
            frm2.WindowState = FormWindowState.Minimized
            frm2.ShowDialog()
            frm2.Dispose()

            ' The format rounds to whole units with group separators, for example 12345.6 becomes
            ' "12,346".
            ListView1.Items(I).SubItems(3).Text = Format(Cdec0(ดึง_เงินรวม_ตรง), "#,###,##0")
            ListView1.Items(I).SubItems(4).Text = Format(Cdec0(ดึง_เงินรวม_วิ่ง), "#,###,##0")
            ListView1.Items(I).SubItems(5).Text = Format(Cdec0(ดึง_เงินรวม_ทั้งหมด), "#,###,##0")
            ListView1.Items(I).SubItems(6).Text = ดึง_หัวแผ่น

        Next
        sumall()
        PanelEx3.Visible = False
        Dim screenBounds As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        ' On screens 768 pixels tall or less, the form is maximized once loading finishes.
        If screenBounds.Height <= 768 Then Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Sums columns 3 to 5 over the current rows, skipping blanks, and appends a green totals row.
    ''' </summary>
    Public Sub sumall()
        Dim I As Integer
        Dim n1 As Decimal = 0, n2 As Decimal = 0, n3 As Decimal = 0


        For I = 0 To ListView1.Items.Count - 1
            If ListView1.Items(I).SubItems(3).Text <> "" Then
                ' CDec reads back the formatted text, group separators included.
                n1 += CDec(ListView1.Items(I).SubItems(3).Text)
            End If
            If ListView1.Items(I).SubItems(4).Text <> "" Then
                n2 += CDec(ListView1.Items(I).SubItems(4).Text)
            End If
            If ListView1.Items(I).SubItems(5).Text <> "" Then
                n3 += CDec(ListView1.Items(I).SubItems(5).Text)
            End If

        Next
        I = ListView1.Items.Count
        With ListView1

            .Items.Add("รวม")
            .Items(I).SubItems.Add("")
            .Items(I).SubItems.Add(I)
            ' The totals use two decimals, while the data rows show whole numbers.
            .Items(I).SubItems.Add(Format(n1, "#,##0.00"))
            .Items(I).SubItems.Add(Format(n2, "#,##0.00"))
            .Items(I).SubItems.Add(Format(n3, "#,##0.00"))
            .Items(I).SubItems.Add("รวม")
            .Items(I).BackColor = Color.LightGreen
        End With

    End Sub
    Public Sub loadcust()
        Dim mySql As String
        Dim whe As String = ""
        ' Single quotes are doubled so comname stays inside the SQL string literal.
        If comname <> "" Then whe = " and mm_com = '" & Replace(comname, "'", "''") & "'"

        Dim orderBy As String = ""
        If Database_Mode = "" Then
            orderBy = ""
        ElseIf Database_Mode = "" Then
            orderBy = ""
        Else
            ' When Database_Mode is not empty, rows sort by status1 and then by mm_id, which "* 1"
            ' makes numeric.
            orderBy = "mm_id * 1 asc"
        End If

        Const W As String = "รายได้"
        ' Only rows whose status2 equals W are listed, and grouping gives one row per status1
        ' value.
        mySql = "select mm_id , mm_name , status1 from temp_report where mm_id =  '" & Replace(cust_no, "'", "''") & "' " & whe & " and status2 in ('" & W & "') group by mm_id , status1 order by status1 ," & orderBy
        Dim ds As DataSet = connect(mySql)
        Dim n As String = ""
        Dim dsCust As DataSet = connect("SELECT * FROM mm  where mm_id = " & MmIdLiteral(cust_no) & " ")
        If dsCust.Tables(0).Rows.Count <> 0 Then
            n = dsCust.Tables(0).Rows(0)("mm_name")
        End If


        ListView1.Items.Clear()
        ' Removing any sorter left by Button4 keeps new items in query order, so Items(I) refers
        ' to the item just added.
        ListView1.ListViewItemSorter = Nothing
        cust_name = n
        For I As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Only the first row shows the id and name. Every row gets seven columns, and columns
            ' 3 to 6 stay empty for loadData to fill.
            If I = 0 Then
                With ListView1
                    .Items.Add(cust_no)
                    .Items(I).SubItems.Add(n)
                    .Items(I).SubItems.Add(ds.Tables(0).Rows(I)("status1"))
                    .Items(I).SubItems.Add("")
                    .Items(I).SubItems.Add("")
                    .Items(I).SubItems.Add("")
                    .Items(I).SubItems.Add("")
                End With

            Else
                With ListView1
                    .Items.Add("")
                    .Items(I).SubItems.Add("")
                    .Items(I).SubItems.Add(ds.Tables(0).Rows(I)("status1"))
                    .Items(I).SubItems.Add("")
                    .Items(I).SubItems.Add("")
                    .Items(I).SubItems.Add("")
                    .Items(I).SubItems.Add("")
                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds DataInReport from DataInDB. Rows with an empty เลขอั้น are skipped, and each
    ''' non-empty argument must match its column exactly. MM chooses ชื่อสลาก values: "" keeps all,
    ''' while 88, 89 and 82 each keep only themselves. 83 keeps 88 or 82, 84 keeps 88 or 81, and 85
    ''' keeps 88 or 89. Any other MM adds no rows.
    ''' </summary>
    Public Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "", Optional ByVal page As String = "", Optional ByVal comm As String = "")
        data_local.DataInReport.Rows.Clear()


        Dim d As String = ""
        Dim p As String = ""
        For I As Integer = 0 To data_local.DataInDB.Rows.Count - 1

            d = data_local.DataInDB.Rows(I)("ชื่อสลาก").ToString
            If data_local.DataInDB.Rows(I)("เลขอั้น").ToString = "" Then Continue For
            If cust_id <> "" Then
                If cust_id <> data_local.DataInDB.Rows(I)("รหัส").ToString Then Continue For
            End If

            If page <> "" Then
                If page <> data_local.DataInDB.Rows(I)("cpage").ToString Then Continue For
            End If

            If comm <> "" Then
                If comm <> data_local.DataInDB.Rows(I)("com").ToString Then Continue For
            End If

            If MM = "" Then
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I)("เลขอั้น").ToString, data_local.DataInDB.Rows(I)("2ตัว").ToString, data_local.DataInDB.Rows(I)("3ตัว").ToString, data_local.DataInDB.Rows(I)("4ตัว").ToString, d, data_local.DataInDB.Rows(I)("รหัส").ToString, data_local.DataInDB.Rows(I)("com").ToString, data_local.DataInDB.Rows(I)("cpage").ToString)
            ElseIf MM = "88" Then
                If d = "88" Then data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I)("เลขอั้น").ToString, data_local.DataInDB.Rows(I)("2ตัว").ToString, data_local.DataInDB.Rows(I)("3ตัว").ToString, data_local.DataInDB.Rows(I)("4ตัว").ToString, d, data_local.DataInDB.Rows(I)("รหัส").ToString, data_local.DataInDB.Rows(I)("com").ToString, data_local.DataInDB.Rows(I)("cpage").ToString)
            ElseIf MM = "89" Then
                If d = "89" Then data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I)("เลขอั้น").ToString, data_local.DataInDB.Rows(I)("2ตัว").ToString, data_local.DataInDB.Rows(I)("3ตัว").ToString, data_local.DataInDB.Rows(I)("4ตัว").ToString, d, data_local.DataInDB.Rows(I)("รหัส").ToString, data_local.DataInDB.Rows(I)("com").ToString, data_local.DataInDB.Rows(I)("cpage").ToString)
            ElseIf MM = "82" Then
                If d = "82" Then data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I)("เลขอั้น").ToString, data_local.DataInDB.Rows(I)("2ตัว").ToString, data_local.DataInDB.Rows(I)("3ตัว").ToString, data_local.DataInDB.Rows(I)("4ตัว").ToString, d, data_local.DataInDB.Rows(I)("รหัส").ToString, data_local.DataInDB.Rows(I)("com").ToString, data_local.DataInDB.Rows(I)("cpage").ToString)
            ElseIf MM = "83" Then
                If d = "88" Or d = "82" Then data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I)("เลขอั้น").ToString, data_local.DataInDB.Rows(I)("2ตัว").ToString, data_local.DataInDB.Rows(I)("3ตัว").ToString, data_local.DataInDB.Rows(I)("4ตัว").ToString, d, data_local.DataInDB.Rows(I)("รหัส").ToString, data_local.DataInDB.Rows(I)("com").ToString, data_local.DataInDB.Rows(I)("cpage").ToString)
            ElseIf MM = "84" Then
                If d = "88" Or d = "81" Then data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I)("เลขอั้น").ToString, data_local.DataInDB.Rows(I)("2ตัว").ToString, data_local.DataInDB.Rows(I)("3ตัว").ToString, data_local.DataInDB.Rows(I)("4ตัว").ToString, d, data_local.DataInDB.Rows(I)("รหัส").ToString, data_local.DataInDB.Rows(I)("com").ToString, data_local.DataInDB.Rows(I)("cpage").ToString)
            ElseIf MM = "85" Then
                If d = "88" Or d = "89" Then data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(I)("เลขอั้น").ToString, data_local.DataInDB.Rows(I)("2ตัว").ToString, data_local.DataInDB.Rows(I)("3ตัว").ToString, data_local.DataInDB.Rows(I)("4ตัว").ToString, d, data_local.DataInDB.Rows(I)("รหัส").ToString, data_local.DataInDB.Rows(I)("com").ToString, data_local.DataInDB.Rows(I)("cpage").ToString)
            End If

            ' The header comes from the first row that passes the id, page and computer filters,
            ' even if the MM choice dropped that row. When no row passes, ดึง_หัวแผ่น becomes
            ' empty.
            If p = "" Then
                p = data_local.DataInDB.Rows(I)("เลขอั้น").ToString & " หน้าที่ " & data_local.DataInDB.Rows(I)("2ตัว").ToString & " ชื่อ " & data_local.DataInDB.Rows(I)("3ตัว").ToString & " ชื่อ " & data_local.DataInDB.Rows(I)("4ตัว").ToString
            End If

        Next
        ดึง_หัวแผ่น = p

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ListView1.Title = Label3.Text
        ListView1.PrintPreview()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled before loading, so the data loads only once.
        CUSTPAGE.Clear()
        Timer1.Enabled = False
        loadcust()
        loadData()
    End Sub

    ''' <summary>
    ''' Records a customer and page pair once, comparing pages after flooring. For example, "3.7"
    ''' and "3.2" both become 3, so the second call adds nothing. A page that is not numeric makes
    ''' CDec throw.
    ''' </summary>
    Public Sub AddPage(ByVal cc As String, ByVal page As String)
        Dim n As Decimal = Math.Floor(CDec(page))
        Dim idx As Integer = -1
        For I As Integer = 0 To CUSTPAGE.Count - 1
            If CUSTPAGE(I)(0) = cc And CDec(CUSTPAGE(I)(1)) = n Then
                idx = I
                Exit For
            End If
        Next
        If idx = -1 Then
            Dim p() As String = {cc, n}
            CUSTPAGE.Add(p)
        End If

    End Sub

    ''' <summary>
    ''' Removes every row whose column 5 is empty; the totals row always has a value there, so it
    ''' stays.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim r As Integer = 0
        For I As Integer = 0 To ListView1.Items.Count - 1
            ' r counts the rows removed so far, so I - r points into the shrunken list. For
            ' example, if A is empty and B is not, I=0 removes A and r becomes 1, and then I=1
            ' checks item 0, which is B.
            If ListView1.Items(I - r).SubItems(5).Text = "" Then ListView1.Items(I - r).Remove() : r += 1
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CopyListViewToClipboardAll_PrintableListView(ListView1, 0)
        MessageBox.Show("คัดลอกข้อมูลเรียบร้อยแล้ว", "Copy", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ListView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' The id and name are cleared from the first row so they don't move with it during the
            ' sort; the Try blocks cover an empty list.
            ListView1.Items(0).SubItems(0).Text = ""
            ListView1.Items(0).SubItems(1).Text = ""
        Catch ex As Exception

        End Try
        Dim sortCol As System.Windows.Forms.ColumnHeader = ListView1.Columns(6)
        Dim sortOrd As System.Windows.Forms.SortOrder = SortOrder.Ascending

        Me.m_SortingColumn = sortCol
        ' Sorts ascending on column 6 and records that column in m_SortingColumn.
        Me.ListView1.ListViewItemSorter = New ListViewComparer(6, sortOrd)
        Me.ListView1.Sort()
        Try
            ' The id and name are put back on whichever row is now first.
            ListView1.Items(0).SubItems(0).Text = cust_no
        Catch ex As Exception

        End Try
        Try
            ListView1.Items(0).SubItems(1).Text = cust_name
        Catch ex As Exception

        End Try

    End Sub
    Private m_SortingColumn As ColumnHeader

    Private Shared Function MmIdLiteral(ByVal id As String) As String
        Dim v As Long
        ' NumberStyles.None accepts digits only, with no sign, spaces or separators. For example,
        ' "0123" is returned bare, while "12A" becomes '12A' and an empty id becomes ''.
        If Long.TryParse(id, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, v) Then Return id
        Return "'" & Replace(id, "'", "''") & "'"
    End Function
End Class
