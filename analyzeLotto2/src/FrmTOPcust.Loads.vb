Partial Public Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

    ' Load3Down, Load2Tod and Load3Tod are called by Timer1_Tick beside LoadRunUp and LoadRunDown,
    ' and read the same "data" rows: each adds a row's rate to the list row of its number.
    Sub Load3Down()
        PanelEx1.Text = "กำลังคำนวณ : 3 ตัว ล่าง"
        AddRates(L3down, 3, False)
    End Sub
    Sub Load2Tod()
        PanelEx1.Text = "กำลังคำนวณ : 2 ตัว โต๊ด"
        AddRates(L2tod, 2, True)
    End Sub
    Sub Load3Tod()
        PanelEx1.Text = "กำลังคำนวณ : 3 ตัว โต๊ด"
        AddRates(L3tod, 3, True)
    End Sub

    ''' <summary>
    ''' Adds the rate of every numeric played_number of the given length to the row at that number
    ''' (its digits sorted with SortString for the tod lists), then sorts the list. The rows must
    ''' still be in number order, as Run leaves them.
    ''' </summary>
    Private Sub AddRates(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx, ByVal length As Integer, ByVal tod As Boolean)
        With LottoModule.data_local
            For I = 0 To .Tables("data").Rows.Count - 1
                Dim num As String = .Tables("data").Rows.Item(I).Item("played_number").ToString
                If num.Length <> length Or Not IsNumeric(num) Then Continue For
                If tod Then num = SortString(num)
                Dim Rate As Decimal = 0
                If .Tables("data").Rows.Item(I).Item("rate").ToString <> "" Then Rate = .Tables("data").Rows.Item(I).Item("rate")
                LV.Items(CInt(num)).SubItems(1).Text = CDec(LV.Items(CInt(num)).SubItems(1).Text) + Rate
            Next
        End With
        Sort(LV)
    End Sub
End Class
