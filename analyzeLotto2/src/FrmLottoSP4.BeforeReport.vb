' Handles a button press that may add a blank entry to DG. Also rebuilds the report table
' data_local.DataInReport from the rows of data_local.DataInDB, filtered by customer and by a
' bet-mode code. BeforeReport starts from an empty report on each call, so it must run after
' DataInDB holds the rows to show and before anything reads DataInReport. Every copied row carries
' the same eight fields in the same order: Number, PodType, PodText, price paid, bet type,
' customer id, rate and price got.
Imports analyze_Lotto2.LottoLabel2
Imports analyze_Lotto2.LottoLabel
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' A new blank item is added only when the last entry is not already one of the four mode
    ''' markers. The mode lookup runs on every click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Reads column 1 of the item at index DG.Row - 1. If that cell equals UP, TOD, DOWN or
        ' GROUP, nothing is added.
        If DG.Item(DG.Row - 1, 1) = UP Or DG.Item(DG.Row - 1, 1) = TOD Or DG.Item(DG.Row - 1, 1) = DOWN Or DG.Item(DG.Row - 1, 1) = GROUP Then
        Else
            ' An empty string is passed, so the added item starts with no text.
            DG.AddItem("")
        End If
        ' Runs on both branches, so the mode search also sees a newly added blank item.
        searchLastMode()
    End Sub
    ''' <summary>
    ''' MM picks which bet types are copied, and an empty MM copies all of them. A non-empty MM that
    ''' matches none of the listed codes copies nothing. An empty cust_id keeps every customer;
    ''' otherwise only rows whose cust_id column equals it exactly, as a string, are kept.
    ''' </summary>
    Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "")
        ' Clearing first means repeated calls replace the report rather than add to it.
        data_local.DataInReport.Rows.Clear()
        Dim bet_type As String = ""
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            ' Read before the filters, because the mode branches below compare against it.
            bet_type = data_local.DataInDB.Rows(i)(Constants.bet_type_No).ToString
            ' Rows with an empty Number are skipped in every mode.
            If data_local.DataInDB.Rows(i)(Constants.Number).ToString = "" Then Continue For
            ' AndAlso skips the column comparison when no customer was given.
            If cust_id <> "" AndAlso cust_id <> data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString Then Continue For
            If MM = "" Then
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(Constants.Number).ToString, data_local.DataInDB.Rows(i)(Constants.PodType_No).ToString, data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_pay_no).ToString, bet_type, data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString, data_local.DataInDB.Rows(i)(Constants.rate_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_get_no).ToString)
            ElseIf MM = Constants.M4 Then
                If bet_type = Constants.M4 Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(Constants.Number).ToString, data_local.DataInDB.Rows(i)(Constants.PodType_No).ToString, data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_pay_no).ToString, bet_type, data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString, data_local.DataInDB.Rows(i)(Constants.rate_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_get_no).ToString)
                End If
            ElseIf MM = Constants.M3 Then
                If bet_type = Constants.M3 Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(Constants.Number).ToString, data_local.DataInDB.Rows(i)(Constants.PodType_No).ToString, data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_pay_no).ToString, bet_type, data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString, data_local.DataInDB.Rows(i)(Constants.rate_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_get_no).ToString)
                End If
                ' Within mode M3, an M4 row is also copied when its PodText equals this exact
                ' literal. An M3 row can never also be M4, so no row is added twice.
                If bet_type = Constants.M4 And data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString = "###-bord" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(Constants.Number).ToString, data_local.DataInDB.Rows(i)(Constants.PodType_No).ToString, data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_pay_no).ToString, bet_type, data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString, data_local.DataInDB.Rows(i)(Constants.rate_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_get_no).ToString)
                End If
            ElseIf MM = Constants.L61 Then
                If bet_type = Constants.L61 Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(Constants.Number).ToString, data_local.DataInDB.Rows(i)(Constants.PodType_No).ToString, data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_pay_no).ToString, bet_type, data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString, data_local.DataInDB.Rows(i)(Constants.rate_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_get_no).ToString)
                End If
            ElseIf MM = Constants.L62 Then
                ' Mode L62 copies M4 and L61 rows, but not L62 rows.
                If bet_type = Constants.M4 Or bet_type = Constants.L61 Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(Constants.Number).ToString, data_local.DataInDB.Rows(i)(Constants.PodType_No).ToString, data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_pay_no).ToString, bet_type, data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString, data_local.DataInDB.Rows(i)(Constants.rate_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_get_no).ToString)
                End If
            ElseIf MM = Constants.L71 Then
                ' Mode L71 copies M4 and L72 rows, but not L71 rows.
                If bet_type = Constants.M4 Or bet_type = Constants.L72 Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(Constants.Number).ToString, data_local.DataInDB.Rows(i)(Constants.PodType_No).ToString, data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_pay_no).ToString, bet_type, data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString, data_local.DataInDB.Rows(i)(Constants.rate_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_get_no).ToString)
                End If
            ElseIf MM = Constants.M2 Then
                ' Mode M2 copies M4 and M3 rows, but not M2 rows.
                If bet_type = Constants.M4 Or bet_type = Constants.M3 Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)(Constants.Number).ToString, data_local.DataInDB.Rows(i)(Constants.PodType_No).ToString, data_local.DataInDB.Rows(i)(Constants.PodText_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_pay_no).ToString, bet_type, data_local.DataInDB.Rows(i)(Constants.cust_id_No).ToString, data_local.DataInDB.Rows(i)(Constants.rate_No).ToString, data_local.DataInDB.Rows(i)(Constants.price_get_no).ToString)
                End If
            End If
        Next

    End Sub


End Class
