''' <summary>
''' Builds a per-page summary of winnings. On the first timer tick, loadcust lists each active page
''' from tb_page. loadData then handles each page in turn: it filters the shared data_local.DataInDB
''' rows into data_local.DataInReport through BeforeReport, runs FrmTOPwin_CUST modally and
''' minimized, and copies the eight ดึง_ values read after it closes into columns 2 to 9. sumall
''' then appends a green total row. loadcust must run before loadData, because loadData and sumall
''' read the ten columns that loadcust creates, and the finished list can be print-previewed or
''' copied to the clipboard.
''' </summary>
Public Class FormWinALl

    Private Sub FormWinALl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Fills columns 2 to 9 for every page row already in ListView1, so loadcust must have built
    ''' the rows first; column 0 supplies the page filter, and columns 0 and 1 label the progress
    ''' text.
    ''' </summary>
    Public Sub loadData()
        Me.PanelEx3.Visible = True
        Me.PanelEx3.Text = "กำลังคำนวณ"
        Me.ProgressBarX1.Value = 0
        ' The maximum is the page count, but the bar only advances for pages that produced report
        ' rows, so it stops short of full when some pages have no data.
        Me.ProgressBarX1.Maximum = Me.ListView1.Items.Count

        For i1 As Integer = 0 To Me.ListView1.Items.Count - 1
            ' The page number from column 0 is passed as the page filter, so only stored rows
            ' whose page_no equals that page number are kept.
            BeforeReport("", "", Me.ListView1.Items(i1).SubItems(0).Text)
            Me.PanelEx3.Text = "คำนวณ " & i1 + 1 & "/" & Me.ListView1.Items.Count & " " & Me.ListView1.Items(i1).SubItems(0).Text & " " & Me.ListView1.Items(i1).SubItems(1).Text
            ' A page with no matching rows keeps its blank columns 2 to 9, which sumall later
            ' skips.
            If data_local.DataInReport.Rows.Count = 0 Then
            Else
                ' The dialog is shown minimized and modally, so the loop waits until it closes;
                ' the ดึง_ values read right after are taken as this page's results and written to
                ' columns 2 to 9 in a fixed order.
                Dim ff As New FrmTOPwin_CUST
                ff.winMode = FrmSelectCust.CUST_ID
                ff.winCid = FrmSelectCust.CUST_ID
                ff.winPage = 1

                ff.WindowState = FormWindowState.Minimized
                ff.ShowDialog()
                ff.Dispose()
                Me.ListView1.Items(i1).SubItems(2).Text = ดึง_สองตัวบน
                Me.ListView1.Items(i1).SubItems(3).Text = ดึง_สามตัวบน
                Me.ListView1.Items(i1).SubItems(4).Text = ดึง_สองตัวล่าง
                Me.ListView1.Items(i1).SubItems(5).Text = ดึง_สามตัวล่าง
                Me.ListView1.Items(i1).SubItems(6).Text = ดึง_สองโต๊ด
                Me.ListView1.Items(i1).SubItems(7).Text = ดึง_โต๊ด
                Me.ListView1.Items(i1).SubItems(8).Text = ดึง_วิ่งบน
                Me.ListView1.Items(i1).SubItems(9).Text = ดึง_วิ่งล่าง
                Me.ProgressBarX1.Value += 1
            End If
        Next
        ' The total row is appended only after every page has been processed, so it is not counted
        ' in its own sums.
        sumall()
        Me.PanelEx3.Visible = False


        Dim dim_from_screen As Rectangle = Screen.PrimaryScreen.Bounds
        ' Screens 768 pixels tall or less get a maximized window; taller screens keep the designed
        ' size.
        If dim_from_screen.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
    ''' <summary>
    ''' Adds columns 2 to 9 across all current rows, treating blank text as zero, and appends one
    ''' row with the eight totals. Any non-blank cell must convert with CDec or an
    ''' InvalidCastException stops the sum; for example a column holding "120", "" and "30" totals
    ''' 150. A second call would also count the earlier total row, since it scans every item.
    ''' </summary>
    Public Sub sumall() 'รวมทุกยอด
        Dim sum1 As Decimal = 0
        Dim sum2 As Decimal = 0
        Dim sum3 As Decimal = 0
        Dim sum4 As Decimal = 0
        Dim sum5 As Decimal = 0
        Dim sum6 As Decimal = 0
        Dim sum7 As Decimal = 0
        Dim sum8 As Decimal = 0
        Dim row1 As Integer = 0
        For row1 = 0 To Me.ListView1.Items.Count - 1
            If Me.ListView1.Items(row1).SubItems(2).Text <> "" Then
                sum1 += CDec(Me.ListView1.Items(row1).SubItems(2).Text)
            End If
            If Me.ListView1.Items(row1).SubItems(3).Text <> "" Then
                sum2 += CDec(Me.ListView1.Items(row1).SubItems(3).Text)
            End If
            If Me.ListView1.Items(row1).SubItems(4).Text <> "" Then
                sum3 += CDec(Me.ListView1.Items(row1).SubItems(4).Text)
            End If
            If Me.ListView1.Items(row1).SubItems(5).Text <> "" Then
                sum4 += CDec(Me.ListView1.Items(row1).SubItems(5).Text)
            End If
            If Me.ListView1.Items(row1).SubItems(6).Text <> "" Then
                sum5 += CDec(Me.ListView1.Items(row1).SubItems(6).Text)
            End If
            If Me.ListView1.Items(row1).SubItems(7).Text <> "" Then
                sum6 += CDec(Me.ListView1.Items(row1).SubItems(7).Text)
            End If
            If Me.ListView1.Items(row1).SubItems(8).Text <> "" Then
                sum7 += CDec(Me.ListView1.Items(row1).SubItems(8).Text)
            End If
            If Me.ListView1.Items(row1).SubItems(9).Text <> "" Then
                sum8 += CDec(Me.ListView1.Items(row1).SubItems(9).Text)
            End If
        Next

        ' row1 is set to the count before Add, so it indexes the row about to be added.
        row1 = Me.ListView1.Items.Count
        With Me.ListView1
            ' Column 0 is left blank and column 1 carries the label, which keeps the eight totals
            ' aligned under columns 2 to 9.
            .Items.Add("")
            .Items(row1).SubItems.Add("รวม")
            .Items(row1).SubItems.Add(sum1)
            .Items(row1).SubItems.Add(sum2)
            .Items(row1).SubItems.Add(sum3)
            .Items(row1).SubItems.Add(sum4)
            .Items(row1).SubItems.Add(sum5)
            .Items(row1).SubItems.Add(sum6)
            .Items(row1).SubItems.Add(sum7)
            .Items(row1).SubItems.Add(sum8)
            .Items(row1).BackColor = Drawing.Color.LightGreen
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the list from active pages only (page_status '1'). Column 0 holds page_no and
    ''' column 1 holds page_name, and eight blank subitems are added so loadData can write
    ''' SubItems(2) to SubItems(9) without an index error.
    ''' </summary>
    Public Sub loadcust()
        Dim ds As DataSet = connect("SELECT * FROM tb_page WHERE page_status = '1'")
        ' Clearing first also drops any total row left by an earlier sumall.
        Me.ListView1.Items.Clear()
        For i1 As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Me.ListView1.Items.Add(ds.Tables(0).Rows(i1).Item("page_no"))
            Me.ListView1.Items(i1).SubItems.Add(ds.Tables(0).Rows(i1).Item("page_name"))


            Me.ListView1.Items(i1).SubItems.Add("")
            Me.ListView1.Items(i1).SubItems.Add("")
            Me.ListView1.Items(i1).SubItems.Add("")
            Me.ListView1.Items(i1).SubItems.Add("")
            Me.ListView1.Items(i1).SubItems.Add("")
            Me.ListView1.Items(i1).SubItems.Add("")
            Me.ListView1.Items(i1).SubItems.Add("")
            Me.ListView1.Items(i1).SubItems.Add("")
        Next
    End Sub
    ''' <summary>
    ''' Refills data_local.DataInReport from data_local.DataInDB, and each empty argument disables
    ''' its filter. Rows with an empty cust_name are always skipped, then the customer and page
    ''' filters apply. MM then picks rows by page_type: empty takes all, 'คู่ชน' takes บน or ล่าง,
    ''' '2ตัวบน' takes บน or 2กลับ, '3ตัวบน' takes บน or 3กลับ, and 'บน', 'ล่าง' and '3กลับ' match
    ''' only themselves. Any other MM value yields no rows.
    ''' </summary>
    Public Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "", Optional ByVal page As String = "")
        ' Clearing first makes each call replace the report rows rather than extend them.
        data_local.DataInReport.Rows.Clear()
        Dim type_page As String = ""
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            type_page = data_local.DataInDB.Rows(i).Item("page_type").ToString

            ' Comparisons go through ToString, so null database values compare as empty text; an
            ' empty branch here means the row is skipped.
            If data_local.DataInDB.Rows(i).Item("cust_name").ToString = "" Then
            ElseIf cust_id <> "" AndAlso cust_id <> data_local.DataInDB.Rows(i).Item("cust_id").ToString Then
            ElseIf page <> "" AndAlso page <> data_local.DataInDB.Rows(i).Item("page_no").ToString Then
            ElseIf MM = "" Then
                ' Every field is copied as a string, in the order cust_name, num, new_num,
                ' order_price, page type, cust_id, page_name, page_status.
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("cust_name").ToString, data_local.DataInDB.Rows(i).Item("num").ToString, data_local.DataInDB.Rows(i).Item("new_num").ToString, data_local.DataInDB.Rows(i).Item("order_price").ToString, type_page, data_local.DataInDB.Rows(i).Item("cust_id").ToString, data_local.DataInDB.Rows(i).Item("page_name").ToString, data_local.DataInDB.Rows(i).Item("page_status").ToString)
            ElseIf MM = "บน" Then
                If type_page = "บน" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("cust_name").ToString, data_local.DataInDB.Rows(i).Item("num").ToString, data_local.DataInDB.Rows(i).Item("new_num").ToString, data_local.DataInDB.Rows(i).Item("order_price").ToString, type_page, data_local.DataInDB.Rows(i).Item("cust_id").ToString, data_local.DataInDB.Rows(i).Item("page_name").ToString, data_local.DataInDB.Rows(i).Item("page_status").ToString)
                End If
            ElseIf MM = "3กลับ" Then
                If type_page = "3กลับ" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("cust_name").ToString, data_local.DataInDB.Rows(i).Item("num").ToString, data_local.DataInDB.Rows(i).Item("new_num").ToString, data_local.DataInDB.Rows(i).Item("order_price").ToString, type_page, data_local.DataInDB.Rows(i).Item("cust_id").ToString, data_local.DataInDB.Rows(i).Item("page_name").ToString, data_local.DataInDB.Rows(i).Item("page_status").ToString)
                End If
            ElseIf MM = "ล่าง" Then
                If type_page = "ล่าง" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("cust_name").ToString, data_local.DataInDB.Rows(i).Item("num").ToString, data_local.DataInDB.Rows(i).Item("new_num").ToString, data_local.DataInDB.Rows(i).Item("order_price").ToString, type_page, data_local.DataInDB.Rows(i).Item("cust_id").ToString, data_local.DataInDB.Rows(i).Item("page_name").ToString, data_local.DataInDB.Rows(i).Item("page_status").ToString)
                End If
            ElseIf MM = "คู่ชน" Then
                If type_page = "บน" Or type_page = "ล่าง" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("cust_name").ToString, data_local.DataInDB.Rows(i).Item("num").ToString, data_local.DataInDB.Rows(i).Item("new_num").ToString, data_local.DataInDB.Rows(i).Item("order_price").ToString, type_page, data_local.DataInDB.Rows(i).Item("cust_id").ToString, data_local.DataInDB.Rows(i).Item("page_name").ToString, data_local.DataInDB.Rows(i).Item("page_status").ToString)
                End If
            ElseIf MM = "2ตัวบน" Then
                If type_page = "บน" Or type_page = "2กลับ" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("cust_name").ToString, data_local.DataInDB.Rows(i).Item("num").ToString, data_local.DataInDB.Rows(i).Item("new_num").ToString, data_local.DataInDB.Rows(i).Item("order_price").ToString, type_page, data_local.DataInDB.Rows(i).Item("cust_id").ToString, data_local.DataInDB.Rows(i).Item("page_name").ToString, data_local.DataInDB.Rows(i).Item("page_status").ToString)
                End If
            ElseIf MM = "3ตัวบน" Then
                If type_page = "บน" Or type_page = "3กลับ" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("cust_name").ToString, data_local.DataInDB.Rows(i).Item("num").ToString, data_local.DataInDB.Rows(i).Item("new_num").ToString, data_local.DataInDB.Rows(i).Item("order_price").ToString, type_page, data_local.DataInDB.Rows(i).Item("cust_id").ToString, data_local.DataInDB.Rows(i).Item("page_name").ToString, data_local.DataInDB.Rows(i).Item("page_status").ToString)
                End If
            End If
        Next
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The preview covers the whole list, including the total row once sumall has run.
        ListView1.Title = "สรุปผลเล่นทั้งหมด"
        ListView1.PrintPreview()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this run once, so the page list is built and computed a
        ' single time after the form has loaded.
        Me.Timer1.Enabled = False
        loadcust()
        loadData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hands the whole ListView1 to the clipboard helper; the confirmation appears only after
        ' that call returns.
        CopyListViewToClipboardAll_PrintableListView(Me.ListView1, 0)
        MessageBox.Show("Copy สำเร็จ", "Copy", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
