' Totals amounts from the rows of one table in data_local into the second column of several list
' views, with one method per list: L3down for three-character keys, and L2tod, L3tod, L4tod and
' L5tod for keys of two to five characters. Each method sets PanelEx1's text and walks every row,
' keeping rows whose key length and POSID or PLAYID values match. For each kept row it turns the
' key into an integer item index and adds the row's amount to that item's SubItems(1) text. The
' list items must already exist with numeric text, because the code indexes and parses them
' without checks. Each method ends by passing its list to sort.
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills L3down: the amount in column Progress("1193_19") goes to the key's own item, and the
    ''' amount in column Progress("1193_47") goes either to the key's own item or to the key's other
    ''' digit orders, depending on PLAYID.
    ''' </summary>
    Public Sub Load3Down()
        PanelEx1.Text = Progress("1209_19")
        Dim ds As DataSet = data_local
        For index As Integer = 0 To ds.Tables(Progress("1205_34")).Rows.Count() - 1
            Dim key As String = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11"))
            Dim index24 As String = ""
            Dim dbl2Top As Decimal = 0
            Dim dbl3Tod As Decimal = 0

            ' An empty cell, including DBNull whose ToString is empty, leaves the amount at 0. Any
            ' other value is converted implicitly to Decimal, so a non-numeric cell throws.
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19")).ToString() <> "" Then dbl2Top = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19"))
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47")).ToString() <> "" Then dbl3Tod = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47"))

            ' Only keys of exactly three characters are handled; any other length falls into the
            ' empty branch and adds nothing.
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11")).ToString().Length <> 3 Then

            Else
                ' A row goes on if either its POSID equals Progress("1209_20") or its PLAYID
                ' equals Progress("1209_22"); only rows failing both tests are skipped.
                If ds.Tables(Progress("1205_34")).Rows(index)("POSID").ToString() <> Progress("1209_20") AndAlso ds.Tables(Progress("1205_34")).Rows(index)("PLAYID").ToString() <> Progress("1209_22") Then Continue For

                ' PLAYID Progress("1209_22") rows are kept out here, so their first amount is
                ' never added. For example, key "045" maps to item 45, and an item text of "12.5"
                ' plus a dbl2Top of 10 becomes "22.5".
                If IsNumeric(ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11"))) And ds.Tables(Progress("1205_34")).Rows(index)("PLAYID").ToString() <> Progress("1209_22") Then
                    L3down.Items(CType(key, Integer)).SubItems(1).Text = CDec(L3down.Items(CType(key, Integer)).SubItems(1).Text) + dbl2Top

                End If

                ' For PLAYID Progress("1209_23"), a nonzero second amount is spread over the other
                ' orderings of the key's digits, never the key itself.
                If IsNumeric(key) And ds.Tables(Progress("1205_34")).Rows(index)("PLAYID").ToString() = Progress("1209_23") And dbl3Tod <> 0 Then

                    Dim pv5 As Decimal = 0

                    Dim checkcorrect As Boolean = False

                    Dim firstDigit As String = key(0)
                    Dim secondDigit As String = key(1)
                    Dim thirdDigit As String = key(2)
                    ' A repeated digit allows at most three distinct orderings, so that case
                    ' builds a shorter list.
                    If firstDigit = secondDigit Or firstDigit = thirdDigit Or secondDigit = thirdDigit Then checkcorrect = True

                    Dim array As New ArrayList()


                    If checkcorrect = True Then
                        Dim newstring As String = ""
                        ' newstring puts the odd digit first and the pair after it: "112" and
                        ' "121" both give "211", "122" gives "122", and "111" gives "111".
                        If (firstDigit = secondDigit) Then
                            newstring = thirdDigit + firstDigit + firstDigit
                        ElseIf (firstDigit = thirdDigit) Then
                            newstring = secondDigit + firstDigit + firstDigit
                        ElseIf (secondDigit = thirdDigit) Then
                            newstring = firstDigit + secondDigit + secondDigit
                        End If

                        ' The three swaps place the odd digit in each position, so "211" yields
                        ' "211", "121" and "112". For "111" every entry equals the key, so nothing
                        ' is added.
                        array.Add(newstring(0) + newstring(1) + newstring(2))
                        array.Add(newstring(1) + newstring(0) + newstring(2))
                        array.Add(newstring(2) + newstring(1) + newstring(0))
                    Else
                        ' With three distinct digits all six orderings are listed; "123" gives
                        ' 123, 132, 213, 231, 312 and 321.
                        array.Add(firstDigit + secondDigit + thirdDigit)
                        array.Add(firstDigit + thirdDigit + secondDigit)
                        array.Add(secondDigit + firstDigit + thirdDigit)
                        array.Add(secondDigit + thirdDigit + firstDigit)
                        array.Add(thirdDigit + firstDigit + secondDigit)
                        array.Add(thirdDigit + secondDigit + firstDigit)

                    End If


                    For i As Integer = 0 To array.Count - 1
                        ' Skipping the key's own ordering means "123" credits only the five
                        ' others, and "112" credits only "211" and "121".
                        If array(i) = key Then Continue For
                        ' CType parses the ordering as a number, so "012" lands on item 12.
                        L3down.Items(CType(array(i), Integer)).SubItems(1).Text = CDec(L3down.Items(CType(array(i), Integer)).SubItems(1).Text) + dbl3Tod
                    Next

                End If
                ' PLAYID Progress("1209_22") rows, which passed the filter whatever their POSID,
                ' add the second amount to the key's own item instead.
                If IsNumeric(key) And ds.Tables(Progress("1205_34")).Rows(index)("PLAYID").ToString() = Progress("1209_22") And dbl3Tod <> 0 Then
                    L3down.Items(CType(key, Integer)).SubItems(1).Text = CDec(L3down.Items(CType(key, Integer)).SubItems(1).Text) + dbl3Tod

                End If

            End If


        Next
        ' sort runs once, after every row's amount is in place.
        sort(L3down)
    End Sub
    ''' <summary>
    ''' Adds the first amount of two-character keys whose POSID equals Progress("1209_25") to L2tod.
    ''' The index comes from SortString's result rather than the raw key, so keys that SortString
    ''' maps to the same string share one item.
    ''' </summary>
    Public Sub Load2Tod()
        PanelEx1.Text = Progress("1209_24")
        Dim ds As DataSet = data_local
        For index As Integer = 0 To ds.Tables(Progress("1205_34")).Rows.Count() - 1
            Dim key As String = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11"))
            Dim index24 As String = ""
            Dim dbl2Top As Decimal = 0
            Dim dbl3Tod As Decimal = 0
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19")).ToString() <> "" Then dbl2Top = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19"))
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47")).ToString() <> "" Then dbl3Tod = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47"))
            ' Keys that are not exactly two characters are ignored.
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11")).ToString().Length <> 2 Then
            Else
                If ds.Tables(Progress("1205_34")).Rows(index)("POSID").ToString() <> Progress("1209_25") Then Continue For
                If IsNumeric(key) Then
                    key = SortString(key)
                    L2tod.Items(CType(key, Integer)).SubItems(1).Text = CDec(L2tod.Items(CType(key, Integer)).SubItems(1).Text) + dbl2Top
                End If
            End If
        Next
        sort(L2tod)
    End Sub
    ''' <summary>
    ''' Fills L3tod from three-character keys. POSID Progress("1209_23") with PLAYID
    ''' Progress("1209_26") adds the second amount, POSID Progress("1209_25") adds the first amount,
    ''' and POSID Progress("1209_23") with any other PLAYID adds nothing.
    ''' </summary>
    Public Sub Load3Tod()
        PanelEx1.Text = Progress("1209_24")
        Dim ds As DataSet = data_local
        For index As Integer = 0 To ds.Tables(Progress("1205_34")).Rows.Count() - 1
            Dim key As String = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11"))
            Dim index24 As String = ""
            Dim dbl2Top As Decimal = 0
            Dim dbl3Tod As Decimal = 0

            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19")).ToString() <> "" Then dbl2Top = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19"))
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47")).ToString() <> "" Then dbl3Tod = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47"))

            ' Keys longer than three characters get past this test, but only keys of exactly three
            ' characters are acted on below.
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11")).ToString().Length < 3 Then
            Else
                ' Both tests are "not equal" joined by And, so a row is skipped only when its
                ' POSID matches neither value.
                If ds.Tables(Progress("1205_34")).Rows(index)("POSID").ToString() <> Progress("1209_25") And ds.Tables(Progress("1205_34")).Rows(index)("POSID").ToString() <> Progress("1209_23") Then Continue For
                If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11")).ToString().Length = 3 Then
                    If ds.Tables(Progress("1205_34")).Rows(index)("POSID").ToString() = Progress("1209_23") And ds.Tables(Progress("1205_34")).Rows(index)("PLAYID").ToString() = Progress("1209_26") Then
                        If IsNumeric(key) Then
                            key = SortString(key)
                            L3tod.Items(CType(key, Integer)).SubItems(1).Text = CDec(L3tod.Items(CType(key, Integer)).SubItems(1).Text) + dbl3Tod
                        End If
                    Else
                        If ds.Tables(Progress("1205_34")).Rows(index)("POSID").ToString() = Progress("1209_25") Then
                            If IsNumeric(key) Then
                                key = SortString(key)
                                L3tod.Items(CType(key, Integer)).SubItems(1).Text = CDec(L3tod.Items(CType(key, Integer)).SubItems(1).Text) + dbl2Top
                            End If
                        End If
                    End If
                End If
            End If
        Next
        sort(L3tod)
    End Sub
    ''' <summary>
    ''' Follows the same pattern as Load2Tod for four-character keys into L4tod, adding only the
    ''' first amount.
    ''' </summary>
    Public Sub Load4Tod()
        PanelEx1.Text = Progress("1209_27")
        Dim ds As DataSet = data_local
        For index As Integer = 0 To ds.Tables(Progress("1205_34")).Rows.Count() - 1
            Dim key As String = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11"))
            Dim index24 As String = ""
            Dim dbl2Top As Decimal = 0
            Dim dbl3Tod As Decimal = 0
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19")).ToString() <> "" Then dbl2Top = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19"))
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47")).ToString() <> "" Then dbl3Tod = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47"))
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11")).ToString().Length <> 4 Then
            Else
                If ds.Tables(Progress("1205_34")).Rows(index)("POSID").ToString() <> Progress("1209_25") Then Continue For
                If IsNumeric(key) Then
                    key = SortString(key)
                    ' L4tod needs an item at every index that SortString can produce from a
                    ' four-digit key, or the lookup fails.
                    L4tod.Items(CType(key, Integer)).SubItems(1).Text = CDec(L4tod.Items(CType(key, Integer)).SubItems(1).Text) + dbl2Top
                End If

            End If
        Next
        sort(L4tod)
    End Sub
    ''' <summary>
    ''' Follows the same pattern for five-character keys into L5tod, again adding only the first
    ''' amount at SortString's index.
    ''' </summary>
    Public Sub Load5Tod()
        PanelEx1.Text = Progress("1209_28")
        Dim ds As DataSet = data_local
        For index As Integer = 0 To ds.Tables(Progress("1205_34")).Rows.Count() - 1
            Dim key As String = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11"))
            Dim index24 As String = ""
            Dim dbl2Top As Decimal = 0
            Dim dbl3Tod As Decimal = 0
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19")).ToString() <> "" Then dbl2Top = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_19"))
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47")).ToString() <> "" Then dbl3Tod = ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_47"))
            If ds.Tables(Progress("1205_34")).Rows(index)(Progress("1193_11")).ToString().Length <> 5 Then
            Else
                If ds.Tables(Progress("1205_34")).Rows(index)("POSID").ToString() <> Progress("1209_25") Then Continue For
                If IsNumeric(key) Then
                    key = SortString(key)
                    ' CDec throws if the item's current text is not numeric, so every L5tod item
                    ' must start with a number such as "0".
                    L5tod.Items(CType(key, Integer)).SubItems(1).Text = CDec(L5tod.Items(CType(key, Integer)).SubItems(1).Text) + dbl2Top
                End If

            End If
        Next
        sort(L5tod)
    End Sub
End Class
