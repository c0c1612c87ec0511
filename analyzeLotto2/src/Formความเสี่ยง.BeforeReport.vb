' Builds the report table for this form by copying rows from the local DataInDB table into
' DataInReport, keeping only the rows that pass a set of filters. BeforeReport takes three
' optional text filters: a code MM that is matched against each row's part_number, a value matched
' against risk_no, and a number compared with the whole-number part of year. Each row that passes
' is written with the same eight values in the same order. DataInReport is rebuilt from nothing on
' every call, so it must be called again whenever DataInDB or the filters change, before the
' report reads it.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar


Partial Public Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Each empty parameter switches its filter off, so calling with no arguments copies every row
    ''' that has a risk_no. A non-empty MM that matches none of the listed codes adds no rows at
    ''' all.
    ''' </summary>
    Public Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "", Optional ByVal page_no As String = "")
        ' Clearing first means repeated calls replace the report contents instead of stacking the
        ' earlier results under the new ones.
        data_local.DataInReport.Rows.Clear()

        ' Holds the current row's part_number. It is used both as the value MM is checked against
        ' and as the fifth value written to the report.
        Dim type_str As String = ""
        For i = 0 To data_local.DataInDB.Rows.Count - 1

            type_str = data_local.DataInDB.Rows(i).Item("part_number").ToString
            ' Rows with no risk_no are never reported. A DBNull value also gives an empty string
            ' through ToString, so null risk_no rows are dropped too.
            If data_local.DataInDB.Rows(i).Item("risk_no").ToString = "" Then Continue For
            ' Despite its name, cust_id is compared with risk_no by exact string equality, not
            ' with any customer column.
            If cust_id <> "" AndAlso cust_id <> data_local.DataInDB.Rows(i).Item("risk_no").ToString Then Continue For
            ' Only the whole-number parts are compared, so page_no "3.7" keeps a row whose year is
            ' "3" or "3.2", and drops one whose year is "4". Both values must convert with CDec,
            ' or the call throws partway through, after the report has already been cleared.
            If page_no <> "" AndAlso Math.Floor(CDec(page_no)) <> Math.Floor(CDec(data_local.DataInDB.Rows(i).Item("year").ToString)) Then Continue For

            ' With MM empty, part_number is not checked at all, and any row that survives the
            ' earlier filters is added.
            If MM = "" Then
                ' risk_no is passed both as the first and as the sixth value. The argument order
                ' has to stay in step with the column order of DataInReport's generated
                ' AddDataInReportRow.
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("n_date").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("time_meet").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("place_meet").ToString, _
                                                           type_str, _
                                                           data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("risk_detail").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("year").ToString)
            Else
                ' When MM is the literal "ทั้งหมด", only rows whose part_number is that same
                ' literal are kept; rows with other part numbers are not included.
                If MM = "ทั้งหมด" Then
                    If type_str = "ทั้งหมด" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("n_date").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("time_meet").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("place_meet").ToString, _
                                                               type_str, _
                                                               data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("risk_detail").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("year").ToString)
                    End If
                ElseIf MM = "PU" Then
                    ' For "PU", a row whose part_number is "PU" is added here.
                    If type_str = "PU" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("n_date").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("time_meet").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("place_meet").ToString, _
                                                               type_str, _
                                                               data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("risk_detail").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("year").ToString)
                    End If
                    ' A row whose part_number is "ทั้งหมด" is also added for "PU", but only when
                    ' its time_meet text is exactly "ส่วน". The two tests cannot both pass for one
                    ' row, so no row is added twice.
                    If type_str = "ทั้งหมด" And data_local.DataInDB.Rows(i).Item("time_meet").ToString = "ส่วน" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("n_date").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("time_meet").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("place_meet").ToString, _
                                                           type_str, _
                                                           data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("risk_detail").ToString, _
                                                           data_local.DataInDB.Rows(i).Item("year").ToString)
                    End If
                ElseIf MM = "PP" Then
                    ' "PP" keeps only rows whose part_number is exactly "PP", with no extra case
                    ' for "ทั้งหมด".
                    If type_str = "PP" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("n_date").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("time_meet").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("place_meet").ToString, _
                                                               type_str, _
                                                               data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("risk_detail").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("year").ToString)
                    End If
                ElseIf MM = "SP" Then
                    ' The MM code "SP" does not select "SP" rows. It keeps rows whose part_number
                    ' is "ทั้งหมด" or "PP", so a row with part_number "SP" is dropped.
                    If type_str = "ทั้งหมด" Or type_str = "PP" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("n_date").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("time_meet").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("place_meet").ToString, _
                                                               type_str, _
                                                               data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("risk_detail").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("year").ToString)
                    End If
                ElseIf MM = "QA" Then

                    ' In the same way, "QA" keeps rows marked "ทั้งหมด" or "IT", not rows marked
                    ' "QA".
                    If type_str = "ทั้งหมด" Or type_str = "IT" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("n_date").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("time_meet").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("place_meet").ToString, _
                                                               type_str, _
                                                               data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("risk_detail").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("year").ToString)
                    End If
                ElseIf MM = "EN" Then
                    ' "EN" keeps rows marked "ทั้งหมด" or "PU". This is the last listed code; any
                    ' other MM value falls through every branch and leaves the report empty.
                    If type_str = "ทั้งหมด" Or type_str = "PU" Then
                        data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("n_date").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("time_meet").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("place_meet").ToString, _
                                                               type_str, _
                                                               data_local.DataInDB.Rows(i).Item("risk_no").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("risk_detail").ToString, _
                                                               data_local.DataInDB.Rows(i).Item("year").ToString)
                    End If
                End If
            End If
        Next
    End Sub

End Class
