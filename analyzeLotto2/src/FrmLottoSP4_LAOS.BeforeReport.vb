' Rebuilds the DataInReport table from the DataInDB rows, both held on data_local, before a report
' is shown. It empties the report table, then walks every source row. Rows with no "no" value are
' skipped, and so are rows for other customers when cust_id is given. The remaining rows are
' copied into report rows with their no, t, g, amt, level3, cust_id, pay and sale_type values.
' DataInDB must be filled before this runs, and the report reads DataInReport afterwards.
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports ADODB


Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' An empty cust_id keeps every customer. Otherwise the match is an exact, case-sensitive
    ''' string comparison with the row's cust_id text, and a DBNull cust_id reads as "", so it never
    ''' matches.
    ''' </summary>
    Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "")
        MM = ""
        ' Clearing first makes each call replace the report rows rather than append to them, so
        ' calling twice does not duplicate rows.
        data_local.DataInReport.Rows.Clear()
        Dim RType As String = ""
        ' If DataInDB has no rows, the loop body never runs and DataInReport stays empty.
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            'Gettype
            RType = data_local.DataInDB.Rows(i)("level3").ToString()

            'Check
            If data_local.DataInDB.Rows(i)("no").ToString() = "" Then
                Continue For
            ElseIf cust_id <> "" AndAlso cust_id <> data_local.DataInDB.Rows(i)("cust_id").ToString Then
                Continue For
            ElseIf MM = "" Then
                ' Values are passed by position, so this order must follow the parameter order of
                ' AddDataInReportRow. Every value, amt included, goes in as its string form.
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)("no").ToString(), data_local.DataInDB.Rows(i)("t").ToString(), data_local.DataInDB.Rows(i)("g").ToString(), data_local.DataInDB.Rows(i)("amt").ToString(), RType, data_local.DataInDB.Rows(i)("cust_id").ToString, data_local.DataInDB.Rows(i)("pay").ToString, data_local.DataInDB.Rows(i)("sale_type").ToString)
            ElseIf MM = "AAB" Then
                If RType = "AAB" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)("no").ToString(), data_local.DataInDB.Rows(i)("t").ToString(), data_local.DataInDB.Rows(i)("g").ToString(), data_local.DataInDB.Rows(i)("amt").ToString(), RType, data_local.DataInDB.Rows(i)("cust_id").ToString, data_local.DataInDB.Rows(i)("pay").ToString, data_local.DataInDB.Rows(i)("sale_type").ToString)
                End If
            ElseIf MM = "ABB" Then
                If RType = "ABB" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)("no").ToString(), data_local.DataInDB.Rows(i)("t").ToString(), data_local.DataInDB.Rows(i)("g").ToString(), data_local.DataInDB.Rows(i)("amt").ToString(), RType, data_local.DataInDB.Rows(i)("cust_id").ToString, data_local.DataInDB.Rows(i)("pay").ToString, data_local.DataInDB.Rows(i)("sale_type").ToString)
                ElseIf RType = "AAB" And data_local.DataInDB.Rows(i)("g").ToString() = "7Ù" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)("no").ToString(), data_local.DataInDB.Rows(i)("t").ToString(), data_local.DataInDB.Rows(i)("g").ToString(), data_local.DataInDB.Rows(i)("amt").ToString(), RType, data_local.DataInDB.Rows(i)("cust_id").ToString, data_local.DataInDB.Rows(i)("pay").ToString, data_local.DataInDB.Rows(i)("sale_type").ToString)
                End If
            ElseIf MM = "ABC" Then
                If RType = "ABC" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)("no").ToString(), data_local.DataInDB.Rows(i)("t").ToString(), data_local.DataInDB.Rows(i)("g").ToString(), data_local.DataInDB.Rows(i)("amt").ToString(), RType, data_local.DataInDB.Rows(i)("cust_id").ToString, data_local.DataInDB.Rows(i)("pay").ToString, data_local.DataInDB.Rows(i)("sale_type").ToString)
                End If
            ElseIf MM = "ABL" Then
                If RType = "AAB" Or RType = "ABC" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)("no").ToString(), data_local.DataInDB.Rows(i)("t").ToString(), data_local.DataInDB.Rows(i)("g").ToString(), data_local.DataInDB.Rows(i)("amt").ToString(), RType, data_local.DataInDB.Rows(i)("cust_id").ToString, data_local.DataInDB.Rows(i)("pay").ToString, data_local.DataInDB.Rows(i)("sale_type").ToString)
                End If
            ElseIf MM = "AAAA" Then
                If RType = "AAB" Or RType = "AABB" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)("no").ToString(), data_local.DataInDB.Rows(i)("t").ToString(), data_local.DataInDB.Rows(i)("g").ToString(), data_local.DataInDB.Rows(i)("amt").ToString(), RType, data_local.DataInDB.Rows(i)("cust_id").ToString, data_local.DataInDB.Rows(i)("pay").ToString, data_local.DataInDB.Rows(i)("sale_type").ToString)
                End If
            ElseIf MM = "BBBB" Then
                If RType = "AAB" Or RType = "ABB" Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i)("no").ToString(), data_local.DataInDB.Rows(i)("t").ToString(), data_local.DataInDB.Rows(i)("g").ToString(), data_local.DataInDB.Rows(i)("amt").ToString(), RType, data_local.DataInDB.Rows(i)("cust_id").ToString, data_local.DataInDB.Rows(i)("pay").ToString, data_local.DataInDB.Rows(i)("sale_type").ToString)
                End If
            End If
        Next
    End Sub

End Class
