' Adds up amounts from the rows of the "i_entitle" table in data_local into the second column of
' the L2down list view, then sorts that list. The list items are picked by index. Each row that
' passes the filters adds its r_price1 value either to the item named by its lname or to a set of
' items built from lname. A row can also add its r_price2 value to the item named by lname with
' its two characters swapped. The totals are stored as text in SubItems(1), so every cell reached
' must already hold text that converts to a number.
Imports analyze_Lotto2.LottoModule
Imports System.Data.SqlClient
Partial Public Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Sets the panel caption, then reads each row once. A row that fails a filter jumps to Next_i,
    ''' so it adds nothing.
    ''' </summary>
    Sub Load2Down()
        PanelEx1.Text = "ล่าง 2 ตัว"
        With data_local
            For i As Integer = 0 To .Tables("i_entitle").Rows.Count - 1
                ' num is used only in the last branch, where it serves directly as the list index.
                Dim num As String = .Tables("i_entitle").Rows(i)("lname")
                Dim numsub As String = ""
                ' Both prices start at 0 and are read only when the column text is not empty, so a
                ' blank price adds nothing instead of failing the conversion.
                Dim price1 As Decimal = 0
                Dim price2 As Decimal = 0
                If .Tables("i_entitle").Rows(i)("r_price1").ToString <> "" Then
                    price1 = .Tables("i_entitle").Rows(i)("r_price1")
                End If
                If .Tables("i_entitle").Rows(i)("r_price2").ToString <> "" Then
                    price2 = .Tables("i_entitle").Rows(i)("r_price2")
                End If
                ' Only a two-character lname goes on. The later branches read Chars(0) and
                ' Chars(1), which need both characters to exist.
                If .Tables("i_entitle").Rows(i)("lname").ToString.Length <> 2 Then
                    GoTo Next_i
                End If
                ' A row also goes on only when lname equals one of these two literal strings; any
                ' other row is skipped.
                If .Tables("i_entitle").Rows(i)("lname").ToString <> "ก" _
                    And .Tables("i_entitle").Rows(i)("lname").ToString <> "ข" _
                    Then
                    GoTo Next_i
                End If
                ' When lname is "ข", the row is kept only if its shortname is "ค".
                If .Tables("i_entitle").Rows(i)("lname").ToString = "ข" _
                    And .Tables("i_entitle").Rows(i)("shortname").ToString <> "ค" Then
                    GoTo Next_i
                End If
                ' For these kept rows, the second price moves into the first and the second is
                ' cleared. The amount is then added through the price1 branches below.
                If .Tables("i_entitle").Rows(i)("lname").ToString = "ข" And .Tables("i_entitle").Rows(i)("shortname").ToString = "ค" Then
                    price1 = price2
                    price2 = 0
                End If
                ' When a second price is present and lname contains neither marker, numsub becomes
                ' lname with its characters swapped. For example, "12" gives "21", and that item
                ' later receives price2.
                If .Tables("i_entitle").Rows(i)("r_price2").ToString <> "" _
                    And .Tables("i_entitle").Rows(i)("lname").ToString.IndexOf("ค") = -1 _
                    And .Tables("i_entitle").Rows(i)("lname").ToString.IndexOf("ลว") = -1 Then
                    numsub = .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1) & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0)
                End If
                ' This fixed lname adds price1 to ten fixed keys. CInt turns each key into an
                ' index, so "01" goes to item 1 and "10" to item 10.
                If .Tables("i_entitle").Rows(i)("lname").ToString = "คต" Then
                    Dim ar As New ArrayList
                    ar.Add("01") : ar.Add("10") : ar.Add("05") : ar.Add("50") : ar.Add("06") : ar.Add("60") : ar.Add("07")
                    ar.Add("70") : ar.Add("08") : ar.Add("80")
                    For j As Integer = 0 To ar.Count - 1
                        ' The cell text is converted to Decimal for the sum, and the result is
                        ' stored back as text.
                        L2down.Items(CInt(ar(j))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(ar(j))).SubItems(1).Text, price1)
                    Next
                ' When the marker comes first, each key keeps the second character of lname behind
                ' a literal prefix. Every key must be numeric text, or CInt throws.
                ElseIf .Tables("i_entitle").Rows(i)("lname").ToString.IndexOf("ค") = 0 Then
                    ' ar holds ten keys. A repeated key adds price1 to the same item once for each
                    ' copy.
                    Dim ar As New ArrayList
                    ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1)) : ar.Add("ว" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1))
                    ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1)) : ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1))
                    ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1)) : ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1))
                    ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1)) : ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1))
                    ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1)) : ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(1))
                    For j As Integer = 0 To ar.Count - 1
                        L2down.Items(CInt(ar(j))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(ar(j))).SubItems(1).Text, price1)
                    Next
                ' This branch mirrors the one above with the marker in second place, so it keeps
                ' the first character of lname instead.
                ElseIf .Tables("i_entitle").Rows(i)("lname").ToString.IndexOf("ค") = 1 Then
                    Dim ar As New ArrayList
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ว")
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค")
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค")
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค")
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค")
                    For j As Integer = 0 To ar.Count - 1
                        L2down.Items(CInt(ar(j))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(ar(j))).SubItems(1).Text, price1)
                    Next
                ' The first ten keys put the first character of lname in front. Up to ten more put
                ' it behind a prefix, and each of those is added only when the first character
                ' differs from that prefix.
                ElseIf .Tables("i_entitle").Rows(i)("lname").ToString.IndexOf("ลว") <> -1 Then
                    Dim ar As New ArrayList
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ว")
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค")
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค")
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค")
                    ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค") : ar.Add(.Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) & "ค")
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ว" Then ar.Add("ว" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    If .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0) <> "ค" Then ar.Add("ค" & .Tables("i_entitle").Rows(i)("lname").ToString.Chars(0))
                    ' Every entry in ar gets price1, repeated keys included.
                    For j As Integer = 0 To ar.Count - 1
                        L2down.Items(CInt(ar(j))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(ar(j))).SubItems(1).Text, price1)
                    Next
                Else
                    ' In all other cases lname itself is the index. A non-numeric name is ignored,
                    ' and a name such as "07" maps to item 7.
                    If IsNumeric(num) Then L2down.Items(CInt(num)).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(num)).SubItems(1).Text, price1)
                End If
                ' price2 is added only when a swapped key was built above; otherwise nothing is
                ' added for it.
                If numsub <> "" Then
                    If IsNumeric(numsub) Then L2down.Items(CInt(numsub)).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(numsub)).SubItems(1).Text, price2)
                End If
' Next_i is the jump target for skipped rows, so control goes straight to the next row.
Next_i:
            Next
            ' The sort runs once, after every row has been added, so it orders the final totals.
            Sort(L2down)
        End With
    End Sub
End Class
