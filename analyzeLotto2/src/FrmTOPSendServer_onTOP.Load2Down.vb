' Adds each row's amounts from the local data set into running totals in the L2down list, whose
' items are indexed by a two-digit number. Load2Down walks the rows of table
' MySQLClass.Data_local. It keeps only two-character numbers that are on the down side, or upper
' rows of type 3_โต๊ด. The TOP amount goes to the number itself, or to the ten or more indexes its
' pattern expands to. The รูด amount goes to the number with its two characters swapped. Totals
' add onto the text already in the list, so every item must hold numeric text before the call.
Imports System.Math
Imports MySql.Data.MySqlClient
Imports adodb
Imports System.Threading.Thread
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads rows from LottoModule.data_local and adds to column 1 of the L2down items, advancing
    ''' ProgressBarX1 once per row. Nothing is reset here, so calling it twice without clearing the
    ''' list doubles every total.
    ''' </summary>
    Sub Load2Down()
        PanelEx1.Text = MySQLClass.txt_1220
        Dim St1 As DataSet = LottoModule.data_local
        ProgressBarX1.Value = 0
        ' The bar counts every row, skipped ones included, because the increment comes before any
        ' Continue For, so it always ends at Maximum.
        ProgressBarX1.Maximum = St1.Tables(MySQLClass.Data_local).Rows.Count
        For i = 0 To St1.Tables(MySQLClass.Data_local).Rows.Count - 1
            ProgressBarX1.Value += 1
            Dim TXTNumber As String = St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number")
            Dim TXTDrang = ""
            ' Both amounts stay 0 when their cell is blank or DBNull, because DBNull.ToString
            ' gives an empty string and fails the checks below.
            Dim TTop As Decimal = 0
            Dim Ttod As Decimal = 0
            If St1.Tables(MySQLClass.Data_local).Rows(i)("TOP").ToString <> "" Then
                TTop = St1.Tables(MySQLClass.Data_local).Rows(i)("TOP")
            End If
            If St1.Tables(MySQLClass.Data_local).Rows(i)("รูด").ToString <> "" Then
                Ttod = St1.Tables(MySQLClass.Data_local).Rows(i)("รูด")
            End If
            ' Any row whose ct_number is not exactly two characters long adds nothing to any
            ' total.
            If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString.Length <> 2 Then
            Else
                ' A row whose ct_upDown matches neither txt_down nor txt_upper is dropped.
                If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_upDown").ToString <> MySQLClass.txt_down And St1.Tables(MySQLClass.Data_local).Rows(i)("ct_upDown").ToString <> MySQLClass.txt_upper Then
                    Continue For
                ElseIf St1.Tables(MySQLClass.Data_local).Rows(i)("ct_upDown").ToString = MySQLClass.txt_upper And St1.Tables(MySQLClass.Data_local).Rows(i)("ct_type").ToString <> "3_โต๊ด" Then
                    Continue For
                ElseIf St1.Tables(MySQLClass.Data_local).Rows(i)("ct_upDown").ToString = MySQLClass.txt_upper And St1.Tables(MySQLClass.Data_local).Rows(i)("ct_type").ToString = "3_โต๊ด" Then
                    ' For an upper 3_โต๊ด row, the รูด amount is credited to the number itself and
                    ' the swapped number gets nothing. For example, รูด 5 on "12" adds 5 to item
                    ' 12 and 0 to item 21.
                    TTop = Ttod
                    Ttod = 0
                End If
                ' The swapped key is built only when the รูด cell is filled and the number does
                ' not contain txt_d22. For example, "12" becomes "21".
                If St1.Tables(MySQLClass.Data_local).Rows(i)("รูด").ToString <> "" And St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString.IndexOf(MySQLClass.txt_d22) = -1 And St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString.IndexOf(MySQLClass.txt_d22) = -1 Then
                    TXTDrang = St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1) & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0)
                End If
                ' An exact match with txt_d23 credits TTop to each of the ten fixed indexes listed
                ' below. The number itself is not credited separately.
                If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString = MySQLClass.txt_d23 Then
                    Dim MyList As New ArrayList
                    MyList.Add(MySQLClass.txt_d220)
                    MyList.Add(MySQLClass.txt_b40)
                    MyList.Add(MySQLClass.txt_b50)
                    MyList.Add(MySQLClass.txt_b60)
                    MyList.Add(MySQLClass.txt_b70)
                    MyList.Add(MySQLClass.txt_b80)
                    MyList.Add(MySQLClass.txt_b90)
                    MyList.Add(MySQLClass.txt_b91)
                    MyList.Add(MySQLClass.txt_b92)
                    MyList.Add(MySQLClass.txt_b30)
                    For z = 0 To MyList.Count - 1
                        ' Each key goes through CInt to become the item index. The item's current
                        ' text must convert with CDec, and the new sum is written back as text.
                        L2down.Items(CInt(MyList.Item(z))).SubItems(1).Text = CDec(L2down.Items(CInt(MyList.Item(z))).SubItems(1).Text) + CDec(TTop)
                    Next


                ElseIf St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString.IndexOf(MySQLClass.txt_d22) = 0 Then
                    Dim MyList2 As New ArrayList
                    ' Each key is a string concatenation, so the constant and the character
                    ' together must form numeric text that is a valid item index.
                    MyList2.Add(MySQLClass.txt_d271 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_dpan & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_num1 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_num2 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_num5 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_num9 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_num10 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_num11 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_num1514 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    MyList2.Add(MySQLClass.txt_num16 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(1))
                    For z = 0 To MyList2.Count - 1
                        L2down.Items(CInt(MyList2.Item(z))).SubItems(1).Text = CDec(L2down.Items(CInt(MyList2.Item(z))).SubItems(1).Text) + CDec(TTop)
                    Next
                ElseIf St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString.IndexOf(MySQLClass.txt_d22) = 1 Then
                    Dim MyList3 As New ArrayList
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_d271)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_dpan)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num1)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num2)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num5)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num9)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num10)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num11)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num1514)
                    MyList3.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num16)
                    For z = 0 To MyList3.Count - 1
                        L2down.Items(CInt(MyList3.Item(z))).SubItems(1).Text = CDec(L2down.Items(CInt(MyList3.Item(z))).SubItems(1).Text) + CDec(TTop)
                    Next
                ElseIf St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString.IndexOf(MySQLClass.txt_d22) <> -1 Then
                    ' This list holds both the first-character-prefixed keys and, below, the keys
                    ' with the first character as a suffix.
                    Dim MyList4 As New ArrayList
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_d271)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_dpan)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num1)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num2)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num5)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num9)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num10)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num11)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num1514)
                    MyList4.Add(St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) & MySQLClass.txt_num16)

                    ' A reversed key is skipped when the first character equals the constant. In
                    ' that case both orders give the same string, so one index is not credited
                    ' twice for one row.
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_d271 Then MyList4.Add(MySQLClass.txt_d271 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_dpan Then MyList4.Add(MySQLClass.txt_dpan & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_num1 Then MyList4.Add(MySQLClass.txt_num1 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_num2 Then MyList4.Add(MySQLClass.txt_num2 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_num5 Then MyList4.Add(MySQLClass.txt_num5 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_num9 Then MyList4.Add(MySQLClass.txt_num9 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_num10 Then MyList4.Add(MySQLClass.txt_num10 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_num11 Then MyList4.Add(MySQLClass.txt_num11 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_num1514 Then MyList4.Add(MySQLClass.txt_num1514 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))
                    If St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0) <> MySQLClass.txt_num16 Then MyList4.Add(MySQLClass.txt_num16 & St1.Tables(MySQLClass.Data_local).Rows(i)("ct_number").ToString(0))

                    ' Every collected key receives the same TTop amount. For example, ten keys
                    ' with TOP 10 add 10 to each of ten items.
                    For z = 0 To MyList4.Count - 1
                        L2down.Items(CInt(MyList4.Item(z))).SubItems(1).Text = CDec(L2down.Items(CInt(MyList4.Item(z))).SubItems(1).Text) + CDec(TTop)
                    Next
                Else
                    ' A plain number is credited directly. For example, "07" converts to index 7.
                    ' Non-numeric text is passed over without error.
                    If IsNumeric(TXTNumber) Then
                        L2down.Items(CInt(TXTNumber)).SubItems(1).Text = CDec(L2down.Items(CInt(TXTNumber)).SubItems(1).Text) + TTop
                    Else

                    End If

                End If
                ' The swapped key gets the รูด amount, not TOP. For "12" with TOP 10 and รูด 5,
                ' item 12 gains 10 and item 21 gains 5. For a doubled number like "11", the swap
                ' is the same string, so item 11 gains both amounts.
                If TXTDrang <> "" Then
                    ' IsNumeric guards the CInt below, so a swapped key that is not a number is
                    ' ignored.
                    If IsNumeric(TXTDrang) Then
                        L2down.Items(CInt(TXTDrang)).SubItems(1).Text = CDec(L2down.Items(CInt(TXTDrang)).SubItems(1).Text) + Ttod
                    Else

                    End If
                End If
            End If


        Next

    End Sub
End Class
