' Reduces amounts shown in the form's bet-type lists by the values in a dataset returned from
' connect("สีชมพู"). For each row, the "ประเภท" column picks one of the eight ListViews, "num"
' picks the item, and the row's "สีชมพู" value is subtracted from that item's second column.
Imports System.Data.OleDb
Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The lists must already be filled, because the subtraction starts from their current text.
    ''' Calling this twice subtracts the same amounts again.
    ''' </summary>
    Public Sub LoadKEEP_BEFORE()
        Dim ds_limit As DataSet = connect("สีชมพู")
        Dim irow As Integer
        For irow = 0 To ds_limit.Tables(0).Rows.Count - 1
            ' A row whose "ประเภท" matches none of these cases is skipped and changes nothing.
            Select Case ds_limit.Tables(0).Rows(irow).Item("ประเภท")
                Case "2ตัวบน"
                    ' "num" is used as a position in Items, so that position must exist or an
                    ' exception ends the loop. For example, with "500" in the subitem and 120 in
                    ' "สีชมพู", the text becomes "380".
                    L2up.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text = Decimal.Subtract(L2up.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text, ds_limit.Tables(0).Rows(irow).Item("สีชมพู"))
                Case "3ตัวบน"
                    L3up.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text = Decimal.Subtract(L3up.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text, ds_limit.Tables(0).Rows(irow).Item("สีชมพู"))
                Case "2ตัวล่าง"
                    L2down.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text = Decimal.Subtract(L2down.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text, ds_limit.Tables(0).Rows(irow).Item("สีชมพู"))
                Case "3ตัวล่าง"
                    L3down.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text = Decimal.Subtract(L3down.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text, ds_limit.Tables(0).Rows(irow).Item("สีชมพู"))
                Case "2ตัวโต๊ด"
                    L2tod.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text = Decimal.Subtract(L2tod.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text, ds_limit.Tables(0).Rows(irow).Item("สีชมพู"))
                Case "3ตัวโต๊ด"
                    L3tod.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text = Decimal.Subtract(L3tod.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text, ds_limit.Tables(0).Rows(irow).Item("สีชมพู"))

                ' The two run lists follow the same rule as the cases above.
                Case "วิ่งบน"
                    LrunUp.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text = Decimal.Subtract(LrunUp.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text, ds_limit.Tables(0).Rows(irow).Item("สีชมพู"))
                Case "วิ่งล่าง"
                    LrunDown.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text = Decimal.Subtract(LrunDown.Items(CInt(ds_limit.Tables(0).Rows(irow).Item("num"))).SubItems.Item(1).Text, ds_limit.Tables(0).Rows(irow).Item("สีชมพู"))

            End Select

        Next
    End Sub

End Class
