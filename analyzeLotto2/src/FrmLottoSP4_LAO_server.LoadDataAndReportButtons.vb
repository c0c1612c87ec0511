' Loads customer and bet rows from the database into ListView1 and the local data_local tables,
' and builds report rows for the report dialogs. Loaddata replaces the contents of
' data_local.DataInDB through connect and then calls SUM. BeforeReport reads whatever DataInDB
' holds and rebuilds data_local.DataInReport from it, so it reflects the latest Loaddata. loadcust
' fills ListView1 separately and, when แสดงสีตามรายชื่อ is set, runs a second query to color
' matching names. F1_Click and F2_Click fill the report table and then open a modal dialog, and
' Button3 to Button7 forward to the F1 to F5 handlers.
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rebuilds ListView1 from the first query. Each row becomes one item whose text is 近视名, with
    ''' cust_id as its first subitem. When แสดงสีตามรายชื่อ is True, a second query runs, and an
    ''' item is drawn blue if any row of that result has ชุดปิด equal to the item's 近视名. The scan is
    ''' nested, so the work grows with the product of the two row counts.
    ''' </summary>
    Public Sub loadcust()
        Dim dt As DataSet = connect("得到客人近视名前100位")
        Dim dt_cust_use As DataSet = Nothing
        ' dt_cust_use stays Nothing when the flag is False; the inner loop below reads it only
        ' under the same flag, so the two checks must stay in step.
        If แสดงสีตามรายชื่อ Then dt_cust_use = connect("得到客人名前100位近视名")

        ' Clearing first keeps ListView1.Items(i) aligned with row i of dt, which the subitem and
        ' color lines below rely on.
        ListView1.Items.Clear()
        ListView1.BeginUpdate()
        Dim i As Integer
        Dim ch As Integer
        For i = 0 To dt.Tables(0).Rows.Count - 1
            ListView1.Items.Add(dt.Tables(0).Rows(i).Item("近视名"))
            ListView1.Items(i).SubItems.Add(dt.Tables(0).Rows(i).Item("cust_id"))
            If แสดงสีตามรายชื่อ Then
                For ch = 0 To dt_cust_use.Tables(0).Rows.Count - 1
                    ' Several matching rows just set the same color again; with no match the item
                    ' keeps its default color.
                    If dt_cust_use.Tables(0).Rows(ch).Item("ชุดปิด") = dt.Tables(0).Rows(i).Item("近视名") Then
                        ListView1.Items(i).ForeColor = Color.Blue
                    End If
                Next
            End If
        Next
        ListView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Stamps Label1 with the load time, replaces data_local.DataInDB with the rows of the connect
    ''' query, then calls SUM and clears ISbuSy. Because the table is cleared first, a query that
    ''' returns no rows leaves DataInDB empty, while MaxID keeps its earlier value.
    ''' </summary>
    Public Sub Loaddata()
        Label1.Text = "สถานะรับแทง ณ เวลา " & Format(Date.Now, "HH:mm:ss")
        Dim dt As DataSet
        Dim xxx As String
        Dim V As Integer
        Dim Stemp As String
        Dim TEM_SHOW As String = ชื่อเครื่องหลัก
        data_local.DataInDB.Rows.Clear()
        xxx = TEM_SHOW
        dt = connect("得到注意栏")
        Stemp = ""
        V = 1
        ' Suspends grid repainting while the rows are added; EndUpdate below must always follow.
        DG.BeginUpdate()
        For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
            ' Fields are passed in the column order AddDataInDBRow expects. Character code 9962 is
            ' removed from 近视名 and betOrder, and Numb is stored as text.
            data_local.DataInDB.AddDataInDBRow( _
            dt.Tables(0).Rows(i).Item("cust_id"), _
            dt.Tables(0).Rows(i).Item("近视名").ToString.Replace(Chr(9962), ""), _
            dt.Tables(0).Rows(i).Item("bet"), _
            dt.Tables(0).Rows(i).Item("betOrder").ToString.Replace(Chr(9962), ""), _
            dt.Tables(0).Rows(i).Item("betType"), _
            dt.Tables(0).Rows(i).Item("betPrice"), _
            dt.Tables(0).Rows(i).Item("ชุดปิด"), _
            dt.Tables(0).Rows(i).Item("amount"), _
            dt.Tables(0).Rows(i).Item("remark"), _
            dt.Tables(0).Rows(i).Item("Numb").ToString, _
            dt.Tables(0).Rows(i).Item("id"))
            ' MaxID is overwritten on every row, so it ends with the id of the last row returned.
            ' That depends on the query's row order, not on which id is largest.
            MaxID = dt.Tables(0).Rows(i).Item("id")
        Next
        DG.EndUpdate()
        ' keychange is set and SUM runs only after every row is in DataInDB, so SUM works on the
        ' full new set.
        keychange = True
        SUM()

        ISbuSy = False
    End Sub

    ''' <summary>
    ''' Picks a grid style by cell text. A cell whose text equals UP, DOWN, TOD or GROUP uses the
    ''' style with that same name from DG.Styles. The checks are independent, so if two of these
    ''' values were equal, the later check would win.
    ''' </summary>
    Private Sub dg_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles DG.OwnerDrawCell
        If CStr(DG(e.Row, e.Col)) = UP Then e.Style = Me.DG.Styles(UP)
        If CStr(DG(e.Row, e.Col)) = DOWN Then e.Style = Me.DG.Styles(DOWN)
        If CStr(DG(e.Row, e.Col)) = TOD Then e.Style = Me.DG.Styles(TOD)
        If CStr(DG(e.Row, e.Col)) = GROUP Then e.Style = Me.DG.Styles(GROUP)
    End Sub

    Private Sub _flex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DG.KeyPress

    End Sub

    Private Sub DG_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.StartEdit

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Refreshes the clock label on each tick in 24-hour HH:mm:ss form.
        Ltime.Text = Format(Date.Now, "HH:mm:ss")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds data_local.DataInReport from DataInDB. Rows with an empty cust_id are skipped. A
    ''' non-empty cust_id argument is compared with the ชุดปิด column, not with cust_id, and rows
    ''' that differ are skipped. Each kept row is copied as text, with ชุดปิด placed before
    ''' betPrice, unlike the DB table's order.
    ''' </summary>
    Public Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "")
        data_local.DataInReport.Rows.Clear()
        MM = ""
        Dim sHILOW As String = ""
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            ' sHILOW holds the row's betType; every branch below filters on it and writes it into
            ' the report row.
            sHILOW = data_local.DataInDB.Rows(i).Item("betType").ToString
            If data_local.DataInDB.Rows(i).Item("cust_id").ToString = "" Then

            Else
                If cust_id <> "" Then
                    If cust_id = data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString Then
                    Else : Continue For
                    End If
                End If
                ' Empty MM copies every row that passed the filters above. Each ElseIf instead
                ' keeps rows by betType. For example, 名号2 keeps betType 名号2 plus betType 名号1 rows
                ' whose bet is "1", and 邊1 keeps 名号1 or 邊.
                If MM = "" Then
                    data_local.DataInReport.AddDataInReportRow( _
                   data_local.DataInDB.Rows(i).Item("cust_id").ToString, _
                   data_local.DataInDB.Rows(i).Item("近视名").ToString, _
                   data_local.DataInDB.Rows(i).Item("bet").ToString, _
                   data_local.DataInDB.Rows(i).Item("betOrder").ToString, _
                   sHILOW, _
                   data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString, _
                   data_local.DataInDB.Rows(i).Item("betPrice").ToString, _
                   data_local.DataInDB.Rows(i).Item("amount").ToString)
                ElseIf MM = "名号1" Then
                    If sHILOW = "名号1" Then
                        data_local.DataInReport.AddDataInReportRow( _
                                   data_local.DataInDB.Rows(i).Item("cust_id").ToString, _
                                   data_local.DataInDB.Rows(i).Item("近视名").ToString, _
                                   data_local.DataInDB.Rows(i).Item("bet").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betOrder").ToString, _
                                   sHILOW, _
                                   data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betPrice").ToString, _
                                   data_local.DataInDB.Rows(i).Item("amount").ToString)
                    End If
                ElseIf MM = "名号2" Then
                    If sHILOW = "名号2" Then
                        data_local.DataInReport.AddDataInReportRow( _
                                   data_local.DataInDB.Rows(i).Item("cust_id").ToString, _
                                   data_local.DataInDB.Rows(i).Item("近视名").ToString, _
                                   data_local.DataInDB.Rows(i).Item("bet").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betOrder").ToString, _
                                   sHILOW, _
                                   data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betPrice").ToString, _
                                   data_local.DataInDB.Rows(i).Item("amount").ToString)
                    End If
                    ' The two checks in this branch test different betType values, so a row is
                    ' never added twice.
                    If sHILOW = "名号1" And data_local.DataInDB.Rows(i).Item("bet").ToString = "1" Then
                        data_local.DataInReport.AddDataInReportRow( _
                                   data_local.DataInDB.Rows(i).Item("cust_id").ToString, _
                                   data_local.DataInDB.Rows(i).Item("近视名").ToString, _
                                   data_local.DataInDB.Rows(i).Item("bet").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betOrder").ToString, _
                                   sHILOW, _
                                   data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betPrice").ToString, _
                                   data_local.DataInDB.Rows(i).Item("amount").ToString)
                    End If
                ElseIf MM = "邊" Then
                    If sHILOW = "邊" Then
                        data_local.DataInReport.AddDataInReportRow( _
                                   data_local.DataInDB.Rows(i).Item("cust_id").ToString, _
                                   data_local.DataInDB.Rows(i).Item("近视名").ToString, _
                                   data_local.DataInDB.Rows(i).Item("bet").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betOrder").ToString, _
                                   sHILOW, _
                                   data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betPrice").ToString, _
                                   data_local.DataInDB.Rows(i).Item("amount").ToString)
                    End If
                ElseIf MM = "邊1" Then
                    If sHILOW = "名号1" Or sHILOW = "邊" Then
                        data_local.DataInReport.AddDataInReportRow( _
                                   data_local.DataInDB.Rows(i).Item("cust_id").ToString, _
                                   data_local.DataInDB.Rows(i).Item("近视名").ToString, _
                                   data_local.DataInDB.Rows(i).Item("bet").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betOrder").ToString, _
                                   sHILOW, _
                                   data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betPrice").ToString, _
                                   data_local.DataInDB.Rows(i).Item("amount").ToString)
                    End If
                ElseIf MM = "邊.1-1" Then
                    ' This branch keeps rows with betType 名号1 or 對.
                    If sHILOW = "名号1" Or sHILOW = "對" Then

                        data_local.DataInReport.AddDataInReportRow( _
                                   data_local.DataInDB.Rows(i).Item("cust_id").ToString, _
                                   data_local.DataInDB.Rows(i).Item("近视名").ToString, _
                                   data_local.DataInDB.Rows(i).Item("bet").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betOrder").ToString, _
                                   sHILOW, _
                                   data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betPrice").ToString, _
                                   data_local.DataInDB.Rows(i).Item("amount").ToString)
                    End If
                ElseIf MM = "1/2.名號1" Then
                    ' This branch keeps rows with betType 名号1 or 名号2.
                    If sHILOW = "名号1" Or sHILOW = "名号2" Then

                        data_local.DataInReport.AddDataInReportRow( _
                                   data_local.DataInDB.Rows(i).Item("cust_id").ToString, _
                                   data_local.DataInDB.Rows(i).Item("近视名").ToString, _
                                   data_local.DataInDB.Rows(i).Item("bet").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betOrder").ToString, _
                                   sHILOW, _
                                   data_local.DataInDB.Rows(i).Item("ชุดปิด").ToString, _
                                   data_local.DataInDB.Rows(i).Item("betPrice").ToString, _
                                   data_local.DataInDB.Rows(i).Item("amount").ToString)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Buttons 3 to 7 reuse the F1 to F5 click handlers, passing Nothing for sender and e; F1_Click
    ''' and F2_Click never read those arguments.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F1_Click(Nothing, Nothing)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F2_Click(Nothing, Nothing)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F3_Click(Nothing, Nothing)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        F4_Click(Nothing, Nothing)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        F5_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Fills DataInReport through BeforeReport before the dialog is created, then shows Frm4UP
    ''' modally with its MODE and MODE_TEXT set. Dispose runs only after ShowDialog returns.
    ''' </summary>
    Private Sub F1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1.Click
        BeforeReport("名号1", "")
        Dim F As New Frm4UP
        F.MODE = "真实"
        F.MODE_TEXT = "จ่าย./ชนะ"
        F.ShowDialog()
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Same sequence as F1_Click, with Frm2Back as the dialog.
    ''' </summary>
    Private Sub F2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F2.Click
        BeforeReport("名号1", "")
        Dim F As New Frm2Back
        F.MODE = "真实"
        F.MODE_TEXT = "จ่าย./ชนะ"
        F.ShowDialog()
        F.Dispose()
    End Sub

End Class
