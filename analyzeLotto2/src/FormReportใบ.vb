' Builds a report of customers with winning entries once the form has opened. The load handler
' starts a timer, and its first tick stops it and then fills the list from winnames. For each list
' row, BeforeReport copies that customer's DataInDB rows into DataInReport. When any rows were
' copied, a minimized dialog runs modally, and the values then held in ดึง_เงินรวม_ตรง,
' ดึง_เงินรวม_วิ่ง and ดึง_เงินรวม_ทั้งหมด go into columns 2 to 4. loadPage then gathers distinct
' customer and whole-page pairs in CUSTPAGE and counts them into column 5.
Imports C1.Win.C1FlexGrid
Public Class FormReportใบ
    ''' <summary>
    ''' Holds string pairs {customer, whole page} added by AddPage, with no duplicate pairs; the
    ''' timer clears it before each run so counts never carry over.
    ''' </summary>
    Dim CUSTPAGE As New ArrayList
    Private Sub FormWinALl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading is deferred to the first Timer1 tick instead of running inside Load.
        Timer1.Enabled = True

    End Sub

    Public Sub loadData()

        PanelEx3.Visible = True 'แสดงหน้าต่างแถบสถานะ
        PanelEx3.Text = "กำลังวิ่งดึงข้อมูล"
        ProgressBarX1.Value = 0
        ' The loop takes one progress step per list row, so the bar reaches Maximum exactly when
        ' the loop ends.
        ProgressBarX1.Maximum = ListView1.Items.Count

        For i As Integer = 0 To ListView1.Items.Count - 1 Step 1 'ดึงจำนวนกลุ่ม

            Try
                ' Scrolling the row into view only affects display; any failure is swallowed so
                ' the loop keeps going.
                ListView1.EnsureVisible(i)
            Catch ex As Exception

            End Try
            ProgressBarX1.Value += 1
            ' Passes the row's first column as cust_id with no detail filter and no page filter,
            ' so DataInReport is rebuilt for just that customer.
            BeforeReport("", ListView1.Items(i).SubItems(0).Text)


            ' Rows with no report data get nothing written, so column 5 stays empty and Button2
            ' later removes them.
            If data_local.DataInReport.Rows.Count = 0 Then

            Else
                Dim FrmTOPwin_CUSTpct As New FrmTOPwin_CUST
                FrmTOPwin_CUSTpct.winMode = FrmSelectCust.CUST_ID

                FrmTOPwin_CUSTpct.winCid = FrmSelectCust.CUST_ID
                FrmTOPwin_CUSTpct.winPage = 1
                ' The dialog is shown modally but minimized, so the loop waits for it to close
                ' before reading the totals below.
                FrmTOPwin_CUSTpct.WindowState = FormWindowState.Minimized
                FrmTOPwin_CUSTpct.ShowDialog()
                FrmTOPwin_CUSTpct.Dispose()
                ' The format groups thousands, e.g. 1234567 becomes 1,234,567.
                ListView1.Items(i).SubItems(2).Text = Format(Cdec0(ดึง_เงินรวม_ตรง), "#,###,###")
                ListView1.Items(i).SubItems(3).Text = Format(Cdec0(ดึง_เงินรวม_วิ่ง), "#,###,###")
                ListView1.Items(i).SubItems(4).Text = Format(Cdec0(ดึง_เงินรวม_ทั้งหมด), "#,###,###")
                ' Column 5 starts at 0 here and becomes the page counter that loadPage increments.
                ListView1.Items(i).SubItems(5).Text = 0


            End If


        Next
        sumall()
        PanelEx3.Visible = False 'ซ่อนหน้าต่างแถบสถานะ
        Dim screenSize As Rectangle = Screen.PrimaryScreen.Bounds
        ' On screens 768 pixels tall or less, the form is maximized once loading ends.
        If screenSize.Height <= 768 Then Me.WindowState = FormWindowState.Maximized
    End Sub
    Public Sub sumall()

    End Sub
    Public Sub loadcust()
        Dim listContentCUST As DataSet
        ' Lists only names with w or t above zero, one row per name, in descending name order.
        listContentCUST = connect("select * from winnames where (w>0 or t>0) group by name order by name DESC")

        ListView1.Items.Clear()
        For i As Integer = 0 To listContentCUST.Tables(0).Rows.Count - 1 Step 1 'ดึงจำนวนกลุ่ม

            ListView1.Items.Add(listContentCUST.Tables(0).Rows(i)("name"))


            ' Each row gets six columns: name, branch_name, then four blanks filled later (totals
            ' in 2 to 4, page count in 5).
            ListView1.Items(i).SubItems.Add(listContentCUST.Tables(0).Rows(i)("branch_name"))

            ListView1.Items(i).SubItems.Add("")
            ListView1.Items(i).SubItems.Add("")
            ListView1.Items(i).SubItems.Add("")
            ListView1.Items(i).SubItems.Add("")


        Next

    End Sub
    ''' <summary>
    ''' Rebuilds DataInReport from DataInDB; an empty cust_id or page means no filter on it, and
    ''' rows with an empty Mstep are always skipped. MM "" takes every detail; เลขเก็บ, เลขตีคู่ and
    ''' ต่อ take their own value; ตอง takes เลขเก็บ or ต่อ; วิ่ง takes เลขเก็บ or โต๊ด; เลขโต๊ด
    ''' takes เลขเก็บ or เลขตีคู่; any other MM adds nothing.
    ''' </summary>
    Public Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "", Optional ByVal page As String = "")
        ' Clearing first makes each call reflect only this filter, which loadData relies on when
        ' it checks Rows.Count.
        data_local.DataInReport.Rows.Clear()
        Dim top_last As String = ""
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1 Step 1

            ' Takes the current row's detail, which is copied into the report's detail column and
            ' tested against MM below.
            top_last = data_local.DataInDB.Rows(i)("detail").ToString
            If data_local.DataInDB.Rows(i)("Mstep").ToString = "" Then

            ElseIf cust_id <> "" AndAlso cust_id <> data_local.DataInDB.Rows(i)("cust_id").ToString Then
            ElseIf page <> "" AndAlso page <> data_local.DataInDB.Rows(i)("page").ToString Then

            ElseIf MM = "" Then
                data_local.DataInReport.AddDataInReportRow( _
                data_local.DataInDB.Rows(i)("Mstep").ToString, _
                data_local.DataInDB.Rows(i)("timedate").ToString, _
                data_local.DataInDB.Rows(i)("num").ToString, _
                data_local.DataInDB.Rows(i)("name").ToString, _
                top_last, _
                data_local.DataInDB.Rows(i)("cust_id").ToString, _
                data_local.DataInDB.Rows(i)("session").ToString, _
                data_local.DataInDB.Rows(i)("page").ToString _
               )

            ElseIf MM = "เลขเก็บ" Then
                If top_last = "เลขเก็บ" Then
                    data_local.DataInReport.AddDataInReportRow( _
                data_local.DataInDB.Rows(i)("Mstep").ToString, _
                data_local.DataInDB.Rows(i)("timedate").ToString, _
                data_local.DataInDB.Rows(i)("num").ToString, _
                data_local.DataInDB.Rows(i)("name").ToString, _
                top_last, _
                data_local.DataInDB.Rows(i)("cust_id").ToString, _
                data_local.DataInDB.Rows(i)("session").ToString, _
                data_local.DataInDB.Rows(i)("page").ToString _
               )
                End If
            ElseIf MM = "เลขตีคู่" Then
                If top_last = "เลขตีคู่" Then
                    data_local.DataInReport.AddDataInReportRow( _
                data_local.DataInDB.Rows(i)("Mstep").ToString, _
                data_local.DataInDB.Rows(i)("timedate").ToString, _
                data_local.DataInDB.Rows(i)("num").ToString, _
                data_local.DataInDB.Rows(i)("name").ToString, _
                top_last, _
                data_local.DataInDB.Rows(i)("cust_id").ToString, _
                data_local.DataInDB.Rows(i)("session").ToString, _
                data_local.DataInDB.Rows(i)("page").ToString _
               )
                End If
            ElseIf MM = "ต่อ" Then
                If top_last = "ต่อ" Then
                    data_local.DataInReport.AddDataInReportRow( _
                data_local.DataInDB.Rows(i)("Mstep").ToString, _
                data_local.DataInDB.Rows(i)("timedate").ToString, _
                data_local.DataInDB.Rows(i)("num").ToString, _
                data_local.DataInDB.Rows(i)("name").ToString, _
                top_last, _
                data_local.DataInDB.Rows(i)("cust_id").ToString, _
                data_local.DataInDB.Rows(i)("session").ToString, _
                data_local.DataInDB.Rows(i)("page").ToString _
               )
                End If
            ElseIf MM = "ตอง" Then
                If top_last = "เลขเก็บ" Or top_last = "ต่อ" Then
                    data_local.DataInReport.AddDataInReportRow( _
                data_local.DataInDB.Rows(i)("Mstep").ToString, _
                data_local.DataInDB.Rows(i)("timedate").ToString, _
                data_local.DataInDB.Rows(i)("num").ToString, _
                data_local.DataInDB.Rows(i)("name").ToString, _
                top_last, _
                data_local.DataInDB.Rows(i)("cust_id").ToString, _
                data_local.DataInDB.Rows(i)("session").ToString, _
                data_local.DataInDB.Rows(i)("page").ToString _
               )
                End If
            ElseIf MM = "วิ่ง" Then
                If top_last = "เลขเก็บ" Or top_last = "โต๊ด" Then
                    data_local.DataInReport.AddDataInReportRow( _
               data_local.DataInDB.Rows(i)("Mstep").ToString, _
               data_local.DataInDB.Rows(i)("timedate").ToString, _
               data_local.DataInDB.Rows(i)("num").ToString, _
               data_local.DataInDB.Rows(i)("name").ToString, _
               top_last, _
               data_local.DataInDB.Rows(i)("cust_id").ToString, _
               data_local.DataInDB.Rows(i)("session").ToString, _
               data_local.DataInDB.Rows(i)("page").ToString _
              )
                End If
            ElseIf MM = "เลขโต๊ด" Then
                If top_last = "เลขเก็บ" Or top_last = "เลขตีคู่" Then
                    data_local.DataInReport.AddDataInReportRow( _
               data_local.DataInDB.Rows(i)("Mstep").ToString, _
               data_local.DataInDB.Rows(i)("timedate").ToString, _
               data_local.DataInDB.Rows(i)("num").ToString, _
               data_local.DataInDB.Rows(i)("name").ToString, _
               top_last, _
               data_local.DataInDB.Rows(i)("cust_id").ToString, _
               data_local.DataInDB.Rows(i)("session").ToString, _
               data_local.DataInDB.Rows(i)("page").ToString _
              )
                End If
            End If

        Next

    End Sub
 
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sets the report title just before previewing the list as it currently stands.
        ListView1.Title = "รายงานใบเสร็จ"
        ListView1.PrintPreview()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        CUSTPAGE.Clear()
        ' Disabling the timer at once makes the load sequence run only on this first tick.
        Timer1.Enabled = False
        loadcust() 'ดึงยอดรวม
        loadData()
        ' Runs after loadData because loadData writes the 0 that loadPage increments in column 5.
        loadPage()

    End Sub
    Public Sub loadPage()
        Dim listContentCUST As DataSet
        listContentCUST = connect("select * from winnames where (w>0 or t>0) group by cust_id, page order by page ASC")
        For i As Integer = 0 To listContentCUST.Tables(0).Rows.Count - 1 Step 1 'ดึงจำนวนกลุ่ม

            ' Makes one AddPage call for each distinct cust_id and page with a win; AddPage merges
            ' fractional pages that share a whole page.
            AddPage(listContentCUST.Tables(0).Rows(i)("cust_id"), listContentCUST.Tables(0).Rows(i)("page"))

        Next
        For i As Integer = 0 To ListView1.Items.Count - 1 Step 1
            For i2 As Integer = 0 To CUSTPAGE.Count - 1 Step 1
                If CUSTPAGE.Item(i2)(0) = ListView1.Items(i).SubItems(0).Text Then
                    ' Counts the CUSTPAGE entries whose customer equals the row's first column.
                    ' For example, pages 2, 2.5 and 3 for one customer leave entries 2 and 3, so
                    ' the count is 2.
                    ListView1.Items(i).SubItems(5).Text = CDec(ListView1.Items(i).SubItems(5).Text) + 1
                End If
            Next
        Next

    End Sub
    Public Sub AddPage(ByVal cc As String, ByVal page As String)
        ' The page is rounded down, e.g. "2.5" becomes 2; page text that is not numeric makes CDec
        ' throw.
        Dim page_int As Decimal = Math.Floor(CDec(page))
        Dim cust_order As Integer = -1 'หาระบบว่ารายการมีการลบหรือกำลังจะเพิ่มคนใหม่
        For i2 As Integer = 0 To CUSTPAGE.Count - 1 Step 1
            ' A linear search for the same customer and whole page; a match means the pair is
            ' already recorded.
            If CUSTPAGE.Item(i2)(0) = cc And CDec(CUSTPAGE.Item(i2)(1)) = page_int Then
                cust_order = i2
                Exit For
            End If
        Next
        If cust_order = -1 Then

            ' Stores the pair as strings, so page_int 2 becomes "2", which CDec turns back into a
            ' number in later comparisons.
            Dim club() As String = {cc, page_int}

            CUSTPAGE.Add(club)
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim itemdel As Integer = 0
        For i As Integer = 0 To ListView1.Items.Count - 1
            ' itemdel shifts the index back by the rows already removed, since each Remove moves
            ' later rows up. With rows a (empty) and b (0), removing a at i=0 makes i=1 read index
            ' 0, which is b. The loop end is fixed on entry, so the offset keeps the index in
            ' range.
            If ListView1.Items(i - itemdel).SubItems(5).Text = "" Then
                ListView1.Items(i - itemdel).Remove()
                itemdel += 1
            End If
        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        CopyListViewToClipboardAll_PrintableListView(ListView1, 0)
    End Sub
End Class
