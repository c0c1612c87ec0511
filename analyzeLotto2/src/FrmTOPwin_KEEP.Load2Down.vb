' Adds up the stakes on two-digit numbers from the rows of data_local's table into the L2down
' list, then passes that list to Sort once every row is done. Each row's number field picks which
' list items get its stake: the number itself and its reversal, a run of ten for the sweep
' keyword, or every number sharing a digit for entries marked X or x. The row's Supaka field
' decides whether the row counts, and which of the two price columns feeds the number and which
' feeds its reversal. Totals are kept as text in each item's second column, and this method adds
' to them without clearing them first.
Imports analyze_Lotto2.DbConnectionModule
Imports DevComponents.DotNetBar
Imports System.Net.Sockets
Imports expand_folder.ExtendedShellFolders
Imports C1.Win.C1FlexGrid

Imports analyze_Lotto2.LottoModule
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf gives the identifier's own text, so the column names and table name looked up below
    ''' are the literal strings "ColName", "E1ColName", "SupakaColName" and "tb_name".
    ''' </summary>
    Private ReadOnly ColName As String = NameOf(ColName)
    Private ReadOnly E1ColName As String = NameOf(E1ColName)
    Private ReadOnly SupakaColName As String = NameOf(SupakaColName)
    Private ReadOnly tb_name As String = NameOf(tb_name)

    ''' <summary>
    ''' Walks the table row by row and sends any row that fails a filter to NextRow. Every stake is
    ''' added with Decimal.Add onto the text already in SubItems(1) of the chosen item, so that text
    ''' must already convert to a number.
    ''' </summary>
    Sub Load2Down()

        ' The panel caption is set before the loop, so it changes even when the table has no rows.
        PanelEx1.Text = "แหล่งที่มา แม่เฒ่าอดิเรก"

        With data_local

            ' Rows are read by index from 0, and an empty table goes straight to the Sort call.
            For I = 0 To .Tables(tb_name).Rows.Count - 1

                ' ID1 is read before any filter and is used only by the plain-number branch.
                Dim ID1 As String = .Tables(tb_name).Rows(I).Item(ColName)

                ' Supaka2up is the stake on the number itself and Supaka2down the stake on its
                ' reversal, and each stays 0 when its price cell is empty. EnterUp stays empty
                ' unless a reversal is set.
                Dim EnterUp As String = ""
                Dim Supaka2up As Decimal = 0
                Dim Supaka2down As Decimal = 0


                ' The empty check keeps an empty cell at 0 instead of letting the Decimal
                ' conversion fail.
                If .Tables(tb_name).Rows(I).Item(PayColName.CanDown_Price2).ToString <> "" Then
                    Supaka2up = .Tables(tb_name).Rows(I).Item(PayColName.CanDown_Price2)

                End If

                If .Tables(tb_name).Rows(I).Item(PayColName.CanDown_Price3).ToString <> "" Then
                    Supaka2down = .Tables(tb_name).Rows(I).Item(PayColName.CanDown_Price3)

                End If

                ' Only two-character entries and the sweep keyword are counted; anything else is
                ' skipped before a total changes.
                If .Tables(tb_name).Rows(I).Item(ColName).ToString.Length <> 2 And .Tables(tb_name).Rows(I).Item(ColName).ToString <> "รูด" Then
                    GoTo NextRow
                End If

                ' Only the ลอยหน้า and ลอยV kinds are counted, and any other Supaka value skips
                ' the row.
                If .Tables(tb_name).Rows(I).Item(SupakaColName).ToString <> STR_Supaka.ลอยหน้า And .Tables(tb_name).Rows(I).Item(SupakaColName).ToString <> STR_Supaka.ลอยV Then
                    GoTo NextRow
                End If

                ' A ลอยV row counts only while its E1 cell is empty.
                If .Tables(tb_name).Rows(I).Item(SupakaColName).ToString = STR_Supaka.ลอยV And .Tables(tb_name).Rows(I).Item(E1ColName).ToString <> "" Then
                    GoTo NextRow
                End If

                ' For a counted ลอยV row the CanDown_Price3 amount moves to the main stake and the
                ' reversal gets 0. With "37" and 50 in that column, item 37 gains 50 and item 73
                ' gains 0.
                If .Tables(tb_name).Rows(I).Item(SupakaColName).ToString = STR_Supaka.ลอยV And .Tables(tb_name).Rows(I).Item(E1ColName).ToString = "" Then
                    Supaka2up = Supaka2down
                    Supaka2down = 0
                End If

                ' The reversed number gets the CanDown_Price3 stake, so "37" gives EnterUp "73".
                ' Entries with an X or an x never set a reversal.
                If .Tables(tb_name).Rows(I).Item(PayColName.CanDown_Price3).ToString <> "" And .Tables(tb_name).Rows(I).Item(ColName).ToString.IndexOf("X") = -1 And .Tables(tb_name).Rows(I).Item(ColName).ToString.IndexOf("x") = -1 Then
                    ' For the sweep keyword the swapped characters are not digits, so the
                    ' IsNumeric check further down drops them.
                    EnterUp = .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1) & .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1)


                End If

                ' The sweep keyword adds the main stake to each of items 10 through 19.
                If .Tables(tb_name).Rows(I).Item(ColName).ToString = "รูด" Then

                    Dim sup_item As New ArrayList
                    sup_item.Add("10")
                    sup_item.Add("11")
                    sup_item.Add("12")
                    sup_item.Add("13")
                    sup_item.Add("14")
                    sup_item.Add("15")
                    sup_item.Add("16")
                    sup_item.Add("17")
                    sup_item.Add("18")
                    sup_item.Add("19")

                    For d = 0 To sup_item.Count - 1
                        L2down.Items(CInt(sup_item(d))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(sup_item(d))).SubItems(1).Text, Supaka2up)
                    Next

                ' An X in front, such as "X7", covers the ten numbers ending in that digit: 17, 27
                ' and so on up to 97, then 07.
                ElseIf .Tables(tb_name).Rows(I).Item(ColName).ToString.IndexOf("X") = 0 Then
                    Dim sup_item As New ArrayList
                    sup_item.Add("1" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("2" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("3" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("4" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("5" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("6" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("7" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("8" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("9" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))
                    sup_item.Add("0" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(1, 1))

                    For d = 0 To sup_item.Count - 1
                        L2down.Items(CInt(sup_item(d))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(sup_item(d))).SubItems(1).Text, Supaka2up)
                    Next

                ' An X in second place, such as "7X", covers the ten numbers starting with that
                ' digit, 71 to 79 and then 70.
                ElseIf .Tables(tb_name).Rows(I).Item(ColName).ToString.IndexOf("X") = 1 Then
                    Dim sup_item As New ArrayList
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "1")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "2")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "3")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "4")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "5")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "6")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "7")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "8")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "9")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "0")

                    For d = 0 To sup_item.Count - 1
                        L2down.Items(CInt(sup_item(d))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(sup_item(d))).SubItems(1).Text, Supaka2up)
                    Next

                ' An x after a digit, such as "5x", spreads over the 19 numbers holding it.
                ElseIf .Tables(tb_name).Rows(I).Item(ColName).ToString.IndexOf("x") <> -1 Then
                    Dim sup_item As New ArrayList

                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "1")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "2")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "3")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "4")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "5")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "6")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "7")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "8")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "9")
                    sup_item.Add(.Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) + "0")

                    ' Each check leaves out the doubled number, which the first ten already hold.
                    ' For "5x" the list is 51 to 59 and 50, then 15, 25, 35, 45, 65, 75, 85, 95
                    ' and 05, with no second 55.
                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "1" Then
                        sup_item.Add("1" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "2" Then
                        sup_item.Add("2" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "3" Then
                        sup_item.Add("3" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "4" Then
                        sup_item.Add("4" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "5" Then
                        sup_item.Add("5" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "6" Then
                        sup_item.Add("6" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "7" Then
                        sup_item.Add("7" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "8" Then
                        sup_item.Add("8" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "9" Then
                        sup_item.Add("9" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If

                    If .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1) <> "0" Then
                        sup_item.Add("0" + .Tables(tb_name).Rows(I).Item(ColName).ToString.Substring(0, 1))
                    End If


                    ' Each of the collected numbers gets the same main stake, so "5x" with 10 adds
                    ' 10 to each of the 19 items.
                    For d = 0 To sup_item.Count - 1
                        L2down.Items(CInt(sup_item(d))).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(sup_item(d))).SubItems(1).Text, Supaka2up)
                    Next

                ElseIf IsNumeric(ID1) = True Then
                    ' A plain two-digit number puts the main stake on its own item, so "37" with
                    ' 100 in CanDown_Price2 adds 100 to item 37. CInt("05") is 5, so the item
                    ' index always equals the number's value.
                    L2down.Items(CInt(ID1)).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(ID1)).SubItems(1).Text, Supaka2up)
                End If

                ' X and x rows leave EnterUp empty, so only plain numbers and the sweep keyword
                ' reach this check.
                If EnterUp <> "" Then

                    ' The sweep keyword's swapped characters fail IsNumeric, so only a digit
                    ' reversal is added. For a ลอยหน้า row "37" with 50 in CanDown_Price3, item 73
                    ' gains 50.
                    If IsNumeric(EnterUp) Then
                        L2down.Items(CInt(EnterUp)).SubItems(1).Text = Decimal.Add(L2down.Items(CInt(EnterUp)).SubItems(1).Text, Supaka2down)
                    End If

                End If
' Every skipped row jumps here, past all the additions, so it changes no total.
NextRow:
            Next

            ' Sort gets L2down once, after every row's stakes are in place.
            Sort(L2down)


        End With
    End Sub

End Class
