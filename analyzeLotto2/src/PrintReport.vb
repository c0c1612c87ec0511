' Lets the user pick a printer through a shared dialog, then turns one round's sales, grouped by
' code and unit price, into report rows added between PrintSumStart and PrintSumEnd.
Imports System.Drawing.Printing
Partial Module PrintReport
    Public PrintSet As New PrintDialog()
    Function ShowPrinter() As Boolean
        If (PrintSet.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Return True
        Else
            Return False
        End If
    End Function

    Sub Print_ส่งออกลาว(ByVal IDD As Integer, ByVal label1 As String, ByVal Tnet As String)
        Dim label_Print As String = label1
        PrintSumStart()
        ' Each result row is one code_lotto and price_lotto pair, with its sale count and summed
        ' price.
        Dim ds As DataSet = connect("select code_lotto,count(price) as count,sum(price) as price,price_lotto from sell_lotto_all where round_id='" & IDD & "' GROUP BY code_lotto,price_lotto")
        Dim Start As Integer = 0
        Dim i As Integer
        For i = Start To ds.Tables(0).Rows.Count - 1
            ' With a "." decimal separator, 1500 formats as "1,500.00" and the Replace trims it to
            ' "1,500", while 12.5 stays "12.50".
            data_local.DATA_SEND.AddDATA_SENDRow(label1, ds.Tables(0).Rows(i).Item("code_lotto"), Format(CDec(ds.Tables(0).Rows(i).Item("price")), "N02").Replace(".00", ""), Tnet, 0, Tnet)
        Next
        PrintSumEnd(False)

    End Sub
End Module
