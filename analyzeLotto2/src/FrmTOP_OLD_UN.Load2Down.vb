' Sets the panel caption, then walks every row of the first table in data_local and adds amounts
' into column 1 of the L2down items chosen by the row's column 4 value. Rows are filtered on
' columns 8 and 10. Each kept number is expanded into one or more item indices, which receive the
' column 5 amount, and its digit-reversed form receives the column 7 amount. Amounts are added to
' the existing sub-item text rather than replacing it, so L2down must already hold numeric text at
' every index used. Sort runs once after all rows are summed.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.Editors
Imports System.Net.Sockets
Imports System.Net.Mail

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form
    Sub Load2Down()
        PanelEx1.Text = "ล่าง 2 ตัว"
        ' Each row is read on its own; nothing carries over between iterations except the running
        ' totals in L2down.
        For j = 0 To data_local.Tables(0).Rows.Count - 1
            ' Column 4 holds the number pattern, for example "37", "19", ".5", "5." or "5-". Only
            ' two-character patterns are processed further.
            Dim id As String = data_local.Tables(0).Rows(j).Item(4)
            Dim id2 As String = ""
            Dim combo1 As Decimal = 0
            Dim combo2 As Decimal = 0
            ' Comparing ToString with "" covers DBNull, whose string form is empty, so a missing
            ' amount stays 0 instead of failing the Decimal conversion.
            If data_local.Tables(0).Rows(j).Item(5).ToString <> "" Then
                combo1 = data_local.Tables(0).Rows(j).Item(5)
            End If
            If data_local.Tables(0).Rows(j).Item(7).ToString <> "" Then
                combo2 = data_local.Tables(0).Rows(j).Item(7)
            End If
            ' Rows whose pattern is not exactly two characters fall through with id2 still empty,
            ' so they add nothing.
            If data_local.Tables(0).Rows(j).Item(4).ToString.Length <> 2 Then

            Else
                ' Only rows whose column 8 equals one of these two literal values are counted; all
                ' others are skipped.
                If data_local.Tables(0).Rows(j).Item(8).ToString <> "เข้าโต๊ด" And data_local.Tables(0).Rows(j).Item(8).ToString <> "เข้าเต็ง" Then Continue For
                ' A row with the second column 8 value counts only when column 10 also matches;
                ' otherwise it is skipped.
                If data_local.Tables(0).Rows(j).Item(8).ToString = "เข้าเต็ง" And data_local.Tables(0).Rows(j).Item(10).ToString <> "คูณ" Then Continue For
                ' For such rows the column 7 amount becomes the main amount and the reversed
                ' amount is cleared. The reversed entry below therefore adds 0 for these rows.
                If data_local.Tables(0).Rows(j).Item(8).ToString = "เข้าเต็ง" And data_local.Tables(0).Rows(j).Item(10).ToString = "คูณ" Then
                    combo1 = combo2
                    combo2 = 0
                End If
                ' The reversal is built only for plain two-digit patterns that have a column 7
                ' value. For example, "37" gives id2 = "73". For "33" id2 equals id, so the same
                ' item receives both amounts.
                If data_local.Tables(0).Rows(j).Item(7).ToString <> "" And data_local.Tables(0).Rows(j).Item(4).ToString.IndexOf(".") = -1 And data_local.Tables(0).Rows(j).Item(4).ToString.IndexOf("-") = -1 Then id2 = data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1) & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0)
                ' The pattern "19" is handled as a fixed group of ten indices, 1, 11, 21 up to 91,
                ' each receiving combo1. Because "19" is plain digits, id2 = "91" can also receive
                ' combo2 afterwards.
                If data_local.Tables(0).Rows(j).Item(4).ToString = "19" Then
                    Dim itemNUms As New ArrayList
                    itemNUms.Add("1")
                    itemNUms.Add("11")
                    itemNUms.Add("21")
                    itemNUms.Add("31")
                    itemNUms.Add("41")
                    itemNUms.Add("51")
                    itemNUms.Add("61")
                    itemNUms.Add("71")
                    itemNUms.Add("81")
                    itemNUms.Add("91")
                    For c As Integer = 0 To itemNUms.Count - 1
                        L2down.Items(CInt(itemNUms(c))).SubItems(1).Text = CDec(L2down.Items(CInt(itemNUms(c))).SubItems(1).Text) + combo1
                    Next
                ElseIf data_local.Tables(0).Rows(j).Item(4).ToString.IndexOf(".") = 0 Then
                    Dim itemNUms As New ArrayList
                    itemNUms.Add(".1" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".2" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".3" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".4" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".5" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".6" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".7" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".8" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".9" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    itemNUms.Add(".0" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(1))
                    For c As Integer = 0 To itemNUms.Count - 1
                        L2down.Items(CInt(itemNUms(c))).SubItems(1).Text = CDec(L2down.Items(CInt(itemNUms(c))).SubItems(1).Text) + combo1
                    Next
                ElseIf data_local.Tables(0).Rows(j).Item(4).ToString.IndexOf(".") = 1 Then
                    Dim itemNUms As New ArrayList
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".1")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".2")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".3")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".4")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".5")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".6")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".7")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".8")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".9")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".0")
                    For c As Integer = 0 To itemNUms.Count - 1
                        L2down.Items(CInt(itemNUms(c))).SubItems(1).Text = CDec(L2down.Items(CInt(itemNUms(c))).SubItems(1).Text) + combo1
                    Next
                ElseIf data_local.Tables(0).Rows(j).Item(4).ToString.IndexOf("-") <> -1 Then
                    Dim itemNUms As New ArrayList
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".1")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".2")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".3")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".4")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".5")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".6")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".7")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".8")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".9")
                    itemNUms.Add(data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0) & ".0")
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "1" Then itemNUms.Add(".1" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "2" Then itemNUms.Add(".2" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "3" Then itemNUms.Add(".3" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "4" Then itemNUms.Add(".4" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "5" Then itemNUms.Add(".5" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "6" Then itemNUms.Add(".6" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "7" Then itemNUms.Add(".7" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "8" Then itemNUms.Add(".8" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "9" Then itemNUms.Add(".9" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    If data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString <> "0" Then itemNUms.Add(".0" & data_local.Tables(0).Rows(j).Item(4).ToString.Chars(0).ToString)
                    For c As Integer = 0 To itemNUms.Count - 1
                        L2down.Items(CInt(itemNUms(c))).SubItems(1).Text = CDec(L2down.Items(CInt(itemNUms(c))).SubItems(1).Text) + combo1
                    Next
                Else
                    ' IsNumeric keeps a non-numeric two-character pattern from reaching CInt, so
                    ' such a row adds nothing here.
                    If IsNumeric(id) = True Then
                        ' CInt(id) is used directly as the item index, so "07" and "7" address the
                        ' same item.
                        L2down.Items(CInt(id)).SubItems(1).Text = CDec(L2down.Items(CInt(id)).SubItems(1).Text) + combo1
                    End If
                End If
            End If
            ' This runs after the main update, so a plain pattern adds combo1 to its own item and
            ' combo2 to its reversed item. When both digits are equal, both amounts land on one
            ' item.
            If id2 <> "" Then
                If IsNumeric(id2) = True Then
                    L2down.Items(CInt(id2)).SubItems(1).Text = CDec(L2down.Items(CInt(id2)).SubItems(1).Text) + combo2
                End If
            End If
        Next
        ' Sorting is deferred until every row has been summed so that the order reflects the final
        ' totals.
        Sort(L2down)
    End Sub
End Class
