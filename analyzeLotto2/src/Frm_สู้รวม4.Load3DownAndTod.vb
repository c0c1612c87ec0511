' Tallies stake totals from the "lotto" table of data_local into three list views, where item n's
' second column holds the running total for number n. Each Load method walks every row, filters it
' by digit length, the canc column and the 3down1 column, turns the number into an item index and
' adds the row's amount or under value to that cell, then calls Sort on the list. Load3Down
' spreads under over reordered digits. Load2Tod and Load3Tod pass numbers through SortString
' before indexing, and Load3Tod splits longer numbers into three-digit combinations. Each cell is
' parsed with CDec and written back, so every cell must already hold a number.
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The canc values of the agent's and the special-price rows that the tod tallies count.
    Private Const price_agent As String = "price_agent"
    Private Const price_special As String = "price_special"

    ''' <summary>
    ''' Adds each qualifying three-digit row into L3down. A row is used when canc is "0" or when
    ''' 3down1 is "3".
    ''' </summary>
    Sub Load3Down()
        Me.PanelEx1.Text = "3 ตัวล่าง"
        Dim data As DataSet = data_local
        Dim i As Integer
        For i = 0 To data.Tables("lotto").Rows.Count - 1
            Dim strA As String = data.Tables("lotto").Rows(i)("number")
            Dim tmp As String = ""
            ' Both values stay 0 when their column is empty, so a row with no under value skips
            ' the two under branches below.
            Dim num3tod1 As Decimal = Nothing, num3tod2 As Decimal = Nothing 'ชุด ชุดกลับ
            If data.Tables("lotto").Rows(i)("amount").ToString() <> "" Then
                num3tod1 = data.Tables("lotto").Rows(i)("amount")
            End If
            If data.Tables("lotto").Rows(i)("under").ToString() <> "" Then
                num3tod2 = data.Tables("lotto").Rows(i)("under")
            End If
            ' The empty branches act as filters. Rows whose number is not exactly three characters
            ' add nothing, and neither do rows with a non-zero canc unless 3down1 is "3".
            If data.Tables("lotto").Rows(i)("number").ToString.Length <> 3 Then

            ElseIf data.Tables("lotto").Rows(i)("canc").ToString <> "0" AndAlso data.Tables("lotto").Rows(i)("3down1").ToString <> "3" Then

            Else
                Dim s1, s2, s3 As String

                ' When 3down1 is "3", amount goes straight to the number's own item. CInt drops
                ' leading zeros, so "012" lands on item 12.
                If IsNumeric(data.Tables("lotto").Rows(i)("number")) And data.Tables("lotto").Rows(i)("3down1").ToString = "3" Then
                    L3down.Items(CInt(strA.ToString)).SubItems(1).Text = CDec(L3down.Items(CInt(strA.ToString)).SubItems(1).Text) + num3tod1
                End If

                ' This branch only runs for canc "0" rows, because the filter above drops every
                ' other row whose 3down1 is not "3".
                If IsNumeric(data.Tables("lotto").Rows(i)("number")) And data.Tables("lotto").Rows(i)("3down1").ToString = "2" And num3tod2 <> 0 Then
                    Dim is_found_set As Decimal = 0
                    Dim isSet As Boolean = False
                    s1 = strA(0)
                    s2 = strA(1)
                    s3 = strA(2)
                    ' With a repeated digit there are only three distinct orderings. They are
                    ' built by putting the odd digit first in tmp1 and then swapping positions, so
                    ' "112" gives tmp1 "211" and the list 211, 121, 112.
                    If s1 = s2 Or s1 = s3 Or s2 = s3 Then
                        isSet = True
                    End If
                    Dim value As New ArrayList
                    If isSet = True Then
                        Dim tmp1 As String = ""
                        If s1 = s2 Then
                            tmp1 = s3 + s1 + s1
                        ElseIf s1 = s3 Then
                            tmp1 = s2 + s1 + s1
                        ElseIf s2 = s3 Then
                            tmp1 = s1 + s2 + s2
                        End If
                        value.Add(tmp1(0) + tmp1(1) + tmp1(2))
                        value.Add(tmp1(1) + tmp1(0) + tmp1(2))
                        value.Add(tmp1(2) + tmp1(1) + tmp1(0))

                    Else
                        ' All three digits differ, so all six orderings are listed.
                        value.Add(s1 + s2 + s3)
                        value.Add(s1 + s3 + s2)
                        value.Add(s2 + s1 + s3)
                        value.Add(s2 + s3 + s1)
                        value.Add(s3 + s1 + s2)
                        value.Add(s3 + s2 + s1)
                    End If

                    For k = 0 To value.Count - 1
                        ' The number itself is skipped, so under goes only to its other orderings.
                        ' "123" with under 10 adds 10 each to 132, 213, 231, 312 and 321. "111"
                        ' adds nothing, because all three entries equal itself.
                        If value(k) = strA Then
                        Else
                            L3down.Items(CInt(value(k))).SubItems(1).Text = CDec(L3down.Items(CInt(value(k))).SubItems(1).Text) + num3tod2

                        End If
                    Next


                End If
                ' When 3down1 is "3", under is added to the number itself on top of amount.
                If IsNumeric(data.Tables("lotto").Rows(i)("number")) And data.Tables("lotto").Rows(i)("3down1").ToString = "3" And num3tod2 <> 0 Then
                    L3down.Items(CInt(strA.ToString)).SubItems(1).Text = CDec(L3down.Items(CInt(strA.ToString)).SubItems(1).Text) + num3tod2
                End If

            End If
        Next
        Me.Sort(L3down)
    End Sub
    ''' <summary>
    ''' Counts only rows whose canc equals price_agent and whose number is not two characters long.
    ''' Each such row adds amount to the L2tod item indexed by the SortString form of its number.
    ''' </summary>
    Sub Load2Tod()
        Me.PanelEx1.Text = "2 ตัวบน"
        Dim data As DataSet = data_local
        Dim i As Integer
        For i = 0 To data.Tables("lotto").Rows.Count - 1
            Dim strA As String = CStr(data.Tables("lotto").Rows(i)("number"))
            Dim tmp As String = ""
            Dim amount As Decimal = Nothing, under As Decimal = Nothing
            If data.Tables("lotto").Rows(i)("amount").ToString <> "" Then
                amount = data.Tables("lotto").Rows(i)("amount")
            End If
            If data.Tables("lotto").Rows(i)("under").ToString <> "" Then
                under = data.Tables("lotto").Rows(i)("under")
            End If
            If data.Tables("lotto").Rows(i)("number").ToString.Length = 2 Then

            ElseIf data.Tables("lotto").Rows(i)("canc").ToString <> price_agent Then

            Else
                If IsNumeric(strA) = True Then
                    strA = SortString(strA)
                    Me.L2tod.Items(CInt(strA)).SubItems(1).Text = CDec(Me.L2tod.Items(CInt(strA)).SubItems(1).Text) + amount
                End If


            End If
        Next
        Me.Sort(L2tod)
    End Sub
    ''' <summary>
    ''' For three-character numbers, price_special rows with 3down1 "3" add under and price_agent
    ''' rows add amount, both at the SortString index in L3tod. Longer numbers split amount across
    ''' their distinct three-digit combinations.
    ''' </summary>
    Sub Load3Tod()
        Me.PanelEx1.Text = "2 ตัวบน"
        Dim data As DataSet = data_local
        Dim i As Integer
        For i = 0 To data.Tables("lotto").Rows.Count - 1
            Dim strA As String = data.Tables("lotto").Rows(i)("number")
            Dim tmp As String = ""
            Dim amount As Decimal = Nothing, under As Decimal = Nothing 'ชุด ชุดกลับ
            If data.Tables("lotto").Rows(i)("amount").ToString <> "" Then
                amount = data.Tables("lotto").Rows(i)("amount")
            End If
            If data.Tables("lotto").Rows(i)("under").ToString <> "" Then
                under = data.Tables("lotto").Rows(i)("under")
            End If
            If data.Tables("lotto").Rows(i)("number").ToString.Length < 3 Then

            ElseIf data.Tables("lotto").Rows(i)("canc").ToString <> price_agent And data.Tables("lotto").Rows(i)("canc").ToString <> price_special Then

            ElseIf data.Tables("lotto").Rows(i)("number").ToString.Length = 3 Then
                If data.Tables("lotto").Rows(i)("canc").ToString = price_special And data.Tables("lotto").Rows(i)("3down1").ToString = "3" Then
                    If IsNumeric(strA) = True Then
                        strA = SortString(strA)
                        Me.L3tod.Items(CInt(strA)).SubItems(1).Text = CDec(Me.L3tod.Items(CInt(strA)).SubItems(1).Text) + under

                    End If
                ElseIf data.Tables("lotto").Rows(i)("canc").ToString = price_agent Then
                    If IsNumeric(strA) = True Then
                        strA = SortString(strA)
                        Me.L3tod.Items(CInt(strA)).SubItems(1).Text = CDec(Me.L3tod.Items(CInt(strA)).SubItems(1).Text) + amount
                    End If
                End If
            Else
                ' For numbers longer than three characters, j, k and l run over positions. The
                ' checks on aString skip any position already chosen, so every triple of distinct
                ' positions is visited.
                If IsNumeric(strA) = True Then
                    Dim listStr As New ArrayList
                    Dim tmwp As String = strA
                    For j = 0 To tmwp.Length - 1
                        Dim aString As String = ""
                        For k = 0 To tmwp.Length - 1
                            aString = CStr(j)
                            Dim isSet As Boolean = False
                            For o = 0 To aString.Length - 1
                                If aString.Chars(o) = k.ToString Then
                                    isSet = True
                                End If
                            Next
                            If isSet = True Then
                            Else
                                For l = 0 To tmwp.Length - 1
                                    aString = CStr(j) + CStr(k)
                                    Dim isSet1 As Boolean = False
                                    For o = 0 To aString.Length - 1
                                        If aString.Chars(o) = l.ToString Then
                                            isSet1 = True
                                        End If
                                    Next
                                    If isSet1 = True Then
                                    Else
                                        aString = aString & CStr(l)
                                        ' The position digits held in aString are read back as
                                        ' indexes into the number to pick out its three digits.
                                        Dim m1 As String = CStr(tmwp.Chars(aString(0).ToString))
                                        Dim m2 As String = CStr(tmwp.Chars(aString(1).ToString))
                                        Dim m3 As String = CStr(tmwp.Chars(aString(2).ToString))
                                        aString = m1 & m2 & m3
                                        Dim wtfArray(2) As String
                                        wtfArray(0) = aString(0)
                                        wtfArray(1) = aString(1)
                                        wtfArray(2) = aString(2)
                                        ' Sorting the three digits ascending turns every ordering
                                        ' of the same digits into one key, and the loop below
                                        ' keeps each key once. For example, "1123" yields 112, 113
                                        ' and 123.
                                        Array.Sort(wtfArray)
                                        aString = ""
                                        For Each wtf As String In wtfArray
                                            aString = aString & wtf
                                        Next
                                        Dim b As Boolean = False
                                        For num As Integer = 0 To listStr.Count - 1 'ถ้ามีตัวที่ซ้ำ
                                            If listStr.Item(num) = aString Then
                                                b = True
                                            End If
                                        Next
                                        If b = False Then
                                            listStr.Add(aString)
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    Next
                    For o = 0 To listStr.Count - 1

                        ' The string key converts to its numeric value for use as the item index,
                        ' so "012" becomes item 12.
                        Dim index2 As Integer = CStr(listStr.Item(o))
                        ' Each combination gets amount divided by the number of combinations,
                        ' rounded by Convert.ToInt32 to the nearest integer with ties going to
                        ' even. "1234" with amount 100 gives 25 each to 123, 124, 134 and 234,
                        ' while "1123" gives 33 each.
                        Me.L3tod.Items(index2).SubItems(1).Text = CDec(Me.L3tod.Items(index2).SubItems(1).Text) + Convert.ToInt32(amount / listStr.Count)

                    Next
                End If
            End If
        Next
        Me.Sort(L3tod)
    End Sub
End Class
