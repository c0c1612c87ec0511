' Rebuilds the DataInReport table from the rows of DataInDB, copying eight columns from each row
' that passes a chain of filters. A row is dropped if it has no groupid, if it fails the optional
' cust_id or page filter, or if its typecust is not admitted by the MM code. The table is cleared
' at the start, so each call replaces what the last one produced rather than adding to it. Floor
' from System.Math is used by the page filter.
Imports System.Math


Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each parameter defaults to an empty string, which switches that filter off. An MM value that
    ''' none of the ElseIf branches names adds no rows at all, so the report comes out empty rather
    ''' than unfiltered.
    ''' </summary>
    Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "", Optional ByVal page As String = "")
        data_local.DataInReport.Rows.Clear()
        Dim CustType As String = ""
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1 Step 1


            ' CustType is read before any filter runs because it is used twice: to choose by MM
            ' and as the fifth value written to the report row.
            CustType = data_local.DataInDB.Rows(i).Item("typecust").ToString
            ' Rows with an empty groupid are always skipped, whatever the other filters say; a
            ' DBNull value also gives an empty string through ToString.
            If data_local.DataInDB.Rows(i).Item("groupid").ToString = "" Then Continue For
            ' This is an exact string match, so leading zeros or spaces in either value would stop
            ' a row from matching.
            If (cust_id <> "") AndAlso (cust_id <> data_local.DataInDB.Rows(i).Item("cust_id").ToString) Then Continue For
            ' The row's page is converted with Cdec0 and then floored, so only its whole part is
            ' compared. For example, a row page of 2.7 floors to 2, which matches page "2" but not
            ' "3". The page argument goes through CDbl, which throws on text that is not numeric.
            If (page <> "") AndAlso (CDbl(page) <> Floor(Cdec0(data_local.DataInDB.Rows(i).Item("page").ToString))) Then Continue For


            ' With no MM given, every row that got past the filters above is copied, whatever its
            ' typecust.
            If MM = "" Then

                ' The arguments are passed in this order: groupid, cust_name, group_type, qty,
                ' CustType, cust_id, permin, cust_user. All seven branches repeat this same call,
                ' so any change to the DataInReport columns has to be made in each of them.
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("groupid").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_name").ToString,
                                                            data_local.DataInDB.Rows(i).Item("group_type").ToString,
                                                            data_local.DataInDB.Rows(i).Item("qty").ToString,
                                                            CustType, data_local.DataInDB.Rows(i).Item("cust_id").ToString,
                             data_local.DataInDB.Rows(i).Item("permin").ToString,
                            data_local.DataInDB.Rows(i).Item("cust_user").ToString
                                                            )

            ElseIf MM = "27068" Then
                ' The single-code branches (27068, 27119, 27127) admit only rows whose typecust
                ' equals MM exactly.
                If CustType = "27068" Then


                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("groupid").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_name").ToString,
                                                            data_local.DataInDB.Rows(i).Item("group_type").ToString,
                                                            data_local.DataInDB.Rows(i).Item("qty").ToString,
                                                            CustType, data_local.DataInDB.Rows(i).Item("cust_id").ToString,
                             data_local.DataInDB.Rows(i).Item("permin").ToString,
                            data_local.DataInDB.Rows(i).Item("cust_user").ToString
                                                            )

                End If
            ElseIf MM = "27119" Then
                If CustType = "27119" Then


                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("groupid").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_name").ToString,
                                                            data_local.DataInDB.Rows(i).Item("group_type").ToString,
                                                            data_local.DataInDB.Rows(i).Item("qty").ToString,
                                                            CustType, data_local.DataInDB.Rows(i).Item("cust_id").ToString,
                                                             data_local.DataInDB.Rows(i).Item("permin").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_user").ToString
                                                            )

                End If

            ElseIf MM = "27127" Then
                If CustType = "27127" Then


                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("groupid").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_name").ToString,
                                                            data_local.DataInDB.Rows(i).Item("group_type").ToString,
                                                            data_local.DataInDB.Rows(i).Item("qty").ToString,
                                                            CustType, data_local.DataInDB.Rows(i).Item("cust_id").ToString,
                                                             data_local.DataInDB.Rows(i).Item("permin").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_user").ToString
                                                            )

                End If
            ElseIf MM = "27137" Then
                ' Code 27137 has no typecust of its own here and takes the union of two types. For
                ' example, a row of type 27119 is left out, while rows of types 27068 and 27127
                ' both go in.
                If CustType = "27068" Or CustType = "27127" Then


                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("groupid").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_name").ToString,
                                                            data_local.DataInDB.Rows(i).Item("group_type").ToString,
                                                            data_local.DataInDB.Rows(i).Item("qty").ToString,
                                                            CustType, data_local.DataInDB.Rows(i).Item("cust_id").ToString,
                                                             data_local.DataInDB.Rows(i).Item("permin").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_user").ToString
                                                            )

                End If
            ElseIf MM = "27151" Then
                ' Code 27151 admits 27068 and 27000. No branch exists for 27000 on its own, so
                ' those rows reach the report only through this code or an empty MM.
                If CustType = "27068" Or CustType = "27000" Then


                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("groupid").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_name").ToString,
                                                            data_local.DataInDB.Rows(i).Item("group_type").ToString,
                                                            data_local.DataInDB.Rows(i).Item("qty").ToString,
                                                            CustType, data_local.DataInDB.Rows(i).Item("cust_id").ToString,
                                                             data_local.DataInDB.Rows(i).Item("permin").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_user").ToString
                                                            )

                End If
            ElseIf MM = "27152" Then
                ' Code 27152 admits 27068 and 27119. Type 27068 is admitted by every combined
                ' code, so those rows appear under four of the six MM values.
                If CustType = "27068" Or CustType = "27119" Then


                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item("groupid").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_name").ToString,
                                                            data_local.DataInDB.Rows(i).Item("group_type").ToString,
                                                            data_local.DataInDB.Rows(i).Item("qty").ToString,
                                                            CustType, data_local.DataInDB.Rows(i).Item("cust_id").ToString,
                                                             data_local.DataInDB.Rows(i).Item("permin").ToString,
                                                            data_local.DataInDB.Rows(i).Item("cust_user").ToString
                                                            )

                End If

            End If

        Next
    End Sub

End Class
