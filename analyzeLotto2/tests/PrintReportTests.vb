Imports analyze_Lotto2

''' <summary>
''' PrintReport.PrintSum: the rows of a number list go to data_local.DATA_SEND for the report.
''' </summary>
Public Class PrintReportTests

    Private Shared Function NumberList(ParamArray numberAndAmount As String()()) As DevComponents.DotNetBar.Controls.ListViewEx
        Dim lv As New DevComponents.DotNetBar.Controls.ListViewEx()
        For Each row In numberAndAmount
            ' Each pair comes as number then amount; the item puts two blank columns first, then
            ' the amount in column 2 and the number in column 3.
            lv.Items.Add(New ListViewItem(New String() {"", "", row(1), row(0)}))
        Next
        Return lv
    End Function

    <Fact>
    Public Sub PrintSumCopiesEachNumberButDropsZeroAmountsOnlyInTheTodModes()
        Dim lv = NumberList({"12", "150"}, {"34", "0"})

        PrintReport.PrintSumStart()
        ' In "3 tod" mode 34, with amount "0", is dropped, leaving one row.
        PrintReport.PrintSum("TOOT", "3 tod", lv, "150", "10", "135")
        Dim rows = LottoModule.data_local.DATA_SEND.Rows.Cast(Of DataRow).ToList()
        Assert.Equal(1, rows.Count)
        Assert.Equal(New Object() {"3 tod", "12", Format(150D, LottoModule.gsDigit), "150", "10", "135"}, rows(0).ItemArray)

        ' The second check expects exactly 12 and 34, so the rows of the first call must not
        ' remain; PrintSumStart comes again first.
        PrintReport.PrintSumStart()
        PrintReport.PrintSum("UP", "2 up", lv, "150", "10", "135")
        Assert.Equal(New String() {"12", "34"}, LottoModule.data_local.DATA_SEND.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(1))).ToArray())
    End Sub

End Class
