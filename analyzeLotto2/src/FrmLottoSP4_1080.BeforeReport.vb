' Fills the report table from the loaded database table by copying selected rows. An optional
' cust_id and an optional MM value choose which rows are copied. BeforeReport reads
' data_local.DataInDB and rewrites data_local.DataInReport, so it must run after DataInDB is
' filled, and anything that reads DataInReport sees only what the last call left. Every copied row
' carries the same eight values in the same order, with the type value held in mmType placed
' fifth.
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' MM picks which type values are copied and cust_id limits rows to one value of the
    ''' RKjsGMCY9(4874) column. Both default to empty, and leaving both empty copies every row whose
    ''' RKjsGMCY9(4792) column is filled. An MM that matches none of the branches below leaves the
    ''' report empty.
    ''' </summary>
    Public Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "")
        ' Clearing first makes each call replace the previous report instead of adding to it, so
        ' calling twice with the same arguments gives the same rows rather than duplicates.
        data_local.DataInReport.Rows.Clear()
        Dim mmType As String = ""

        ' Rows are visited in DataInDB order, so DataInReport keeps that order, and an empty
        ' DataInDB leaves the report empty.
        For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1

            ' mmType is read before the skip tests so that every branch below compares and copies
            ' the same text. A DBNull item becomes an empty string through ToString, so it matches
            ' no nonempty type value.
            mmType = data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4844)).ToString
            ' This test runs ahead of every MM branch, so a row with an empty RKjsGMCY9(4792)
            ' value is dropped under any MM.
            If data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString = "" Then Continue For
            ' With cust_id empty this test is skipped and every row passes. Otherwise a row goes
            ' on only if its RKjsGMCY9(4874) text equals cust_id exactly. For example, cust_id
            ' "12" keeps a row holding "12" but drops one holding "012".
            If cust_id <> "" AndAlso cust_id <> data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString Then Continue For

            ' Empty MM adds the row with no type test, so every row that passed the two skips
            ' above appears in the report.
            If MM = "" Then
                ' The argument order is the same in every call in this method: columns 4792, 4800,
                ' 4816 and 4828, then mmType, then columns 4874, 4860 and 4890. Changing it in one
                ' call alone would misalign fields between modes.
                data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString,
                data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString,
                data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString, mmType,
                       data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4860)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4890)).ToString)
            ElseIf MM = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Then
                ' Under this MM, only rows whose own type equals the same RKjsGMCY9(158676) value
                ' are copied.
                If mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString, mmType, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString,
                           data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4860)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4890)).ToString)
                End If
            ElseIf MM = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158684) Then
                ' Rows of type RKjsGMCY9(158684) are copied here, and the separate If below can
                ' add rows of type RKjsGMCY9(158676) as well.
                If mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158684) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString, mmType, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString,
                           data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4860)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4890)).ToString)
                End If

                ' This If is independent of the one above. Under this MM, rows of type
                ' RKjsGMCY9(158676) are also copied, but only when their RKjsGMCY9(4816) column
                ' equals RKjsGMCY9(346508); a row of that type holding any other value is skipped.
                ' And evaluates both sides, and both are plain reads.
                If mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) And data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346508) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString, mmType, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString,
                           data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4860)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4890)).ToString)
                End If
            ElseIf MM = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158696) Then
                ' Under this MM, only rows of type RKjsGMCY9(158696) are copied.
                If mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158696) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString, mmType, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString,
                           data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4860)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4890)).ToString)
                End If
            ElseIf MM = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158706) Then
                ' Two type values pass here, RKjsGMCY9(158676) and RKjsGMCY9(158696), so this MM
                ' reports the union of what the MM 158676 and MM 158696 branches copy.
                If mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Or mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158696) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString, mmType, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString,
                           data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4860)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4890)).ToString)
                End If
            ElseIf MM = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158720) Then
                ' This branch copies rows of type RKjsGMCY9(158676) or RKjsGMCY9(158738). The
                ' second value is tested only here, since no branch selects it as MM on its own.
                If mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Or mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158738) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString, mmType, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString,
                           data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4860)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4890)).ToString)
                End If
            ElseIf MM = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158752) Then
                ' This branch copies every row of type RKjsGMCY9(158676) with no RKjsGMCY9(4816)
                ' test, together with rows of type RKjsGMCY9(158684). So for the same data it
                ' returns at least as many rows as the MM 158684 branch does.
                If mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Or mmType = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158684) Then
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4816)).ToString,
                    data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString, mmType, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4874)).ToString,
                           data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4860)).ToString, data_local.DataInDB.Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4890)).ToString)
                End If
            End If
        Next
    End Sub



End Class
