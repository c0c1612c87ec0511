' Adds up two-digit bet amounts from the result_lotto table of data_local into the L2down list,
' where the item at position n holds a running total in its second column. Each accepted row adds
' its TH price to the number itself, or to a whole set of numbers when the entry uses "+" or "-".
' It also adds its TD price to the number with its two digits swapped. Once every row is totalled,
' the list is passed to Sort.
Partial Public Class Frm_สู้รวม4
   Inherits DevComponents.DotNetBar.Office2007Form

   ''' <summary>
   ''' Amounts are added to the text already in column 1, so the list must already have an item at
   ''' every index used, each holding numeric text there. Calling this again without resetting the
   ''' list adds the same amounts a second time.
   ''' </summary>
   Public Sub Load2Down()
      PanelEx1.Text = "ตอง"
      With data_local
         ' Rows are handled independently; the only state carried between them is the running
         ' totals in L2down.
         For i As Integer = 0 To .Tables("result_lotto").Rows.Count - 1


            ' no is kept for the plain-number case near the end, where it is both the value tested
            ' by IsNumeric and the item index.
            Dim no As String = .Tables("result_lotto").Rows(i).Item("lottonumber")
            Dim l2down_th As String = ""

            Dim dPriceTH As Decimal = 0
            Dim dPriceTD As Decimal = 0


            ' An empty or null cell (DBNull gives an empty string here) leaves the price at zero
            ' instead of failing the implicit Decimal conversion.
            If .Tables("result_lotto").Rows(i).Item("priceTH").ToString <> "" Then
               dPriceTH = .Tables("result_lotto").Rows(i).Item("priceTH")
            End If
            If .Tables("result_lotto").Rows(i).Item("priceTD").ToString <> "" Then
               dPriceTD = .Tables("result_lotto").Rows(i).Item("priceTD")
            End If

            '=============================
            '----- 2 ตัว --
            '=============================
            If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString.Length <> 2 Then

            ' A row gets past this chain only if its number is two characters long and its type is
            ' 2upy, or 2up with the display value tested next. Every other row lands in an empty
            ' branch and adds nothing.
            ElseIf .Tables("result_lotto").Rows(i).Item("lottotype").ToString <> "2upy" _
               And .Tables("result_lotto").Rows(i).Item("lottotype").ToString <> "2up" Then

            ElseIf .Tables("result_lotto").Rows(i).Item("lottotype").ToString = "2up" _
               And .Tables("result_lotto").Rows(i).Item("display").ToString <> "2บน" Then
               'atlot ตัวที่มาพ่วง
            Else

               ' For accepted 2up rows the TD amount goes to the number itself and the reverse
               ' gets zero. For example, priceTH 10 with priceTD 20 puts 20 on the number and 0 on
               ' its reverse.
               If .Tables("result_lotto").Rows(i).Item("lottotype").ToString = "2up" _
                  And .Tables("result_lotto").Rows(i).Item("display").ToString = "2บน" Then
                  dPriceTH = dPriceTD
                  dPriceTD = 0
               End If

               ' The test reads the raw priceTD cell, not dPriceTD. A 2up row therefore still
               ' builds a reversed number, but after the swap above it adds zero to it.
               If .Tables("result_lotto").Rows(i).Item("priceTD").ToString <> "" _
                  And .Tables("result_lotto").Rows(i).Item("lottonumber").ToString.IndexOf("+") = -1 _
                  And .Tables("result_lotto").Rows(i).Item("lottonumber").ToString.IndexOf("-") = -1 Then

                  ' Swaps the two characters, so "37" becomes "73".
                  l2down_th = .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1) _
                  & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0)
               End If

               '----- โต๊าด --
               If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString = "โต๊าด" Then
                  ' The TH amount is added once to the item at each fixed index in this list.
                  Dim arr As New ArrayList
                  arr.Add("12")
                  arr.Add("25")
                  arr.Add("111")
                  arr.Add("133")
                  arr.Add("155")
                  arr.Add("177")
                  arr.Add("199")
                  arr.Add("224")
                  arr.Add("446")
                  arr.Add("668")

                  For y As Integer = 0 To arr.Count - 1
                     L2down.Items(CInt(arr.Item(y))).SubItems.Item(1).Text = CDec(L2down.Items(CInt(arr.Item(y))).SubItems.Item(1).Text) + dPriceTH

                  Next

               Else
                  ' A "+" in first place stands for any tens digit. For "+5" the list holds "+5",
                  ' 15 through 65, 85, 95 and 05. The digit 7 is left out, so item 75 gets nothing
                  ' from this row.
                  If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString.IndexOf("+") = 0 Then
                     Dim arr As New ArrayList
                     '-- 2 ตัว  หลัก หลัง -- ข + ค
                     arr.Add("+" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))
                     arr.Add("1" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))
                     arr.Add("2" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))
                     arr.Add("3" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))
                     arr.Add("4" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))
                     arr.Add("5" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))
                     arr.Add("6" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))

                     arr.Add("8" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))
                     arr.Add("9" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))
                     arr.Add("0" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(1))

                     ' CInt turns each string into a position in L2down, so "05" lands on item 5.
                     For y As Integer = 0 To arr.Count - 1
                        L2down.Items(CInt(arr.Item(y))).SubItems.Item(1).Text = CDec(L2down.Items(CInt(arr.Item(y))).SubItems.Item(1).Text) + dPriceTH
                     Next

                  ' Mirror of the case above with "+" in second place: for "3+" the list is "3+"
                  ' followed by 31 to 36, 38, 39 and 30.
                  ElseIf .Tables("result_lotto").Rows(i).Item("lottonumber").ToString.IndexOf("+") = 1 Then
                     Dim arr As New ArrayList
                     '-- 2 ตัว  หลัก หลัง -- ค + ข
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "+")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "1")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "2")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "3")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "4")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "5")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "6")

                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "8")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "9")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "0")

                     For y As Integer = 0 To arr.Count - 1
                        L2down.Items(CInt(arr.Item(y))).SubItems.Item(1).Text = CDec(L2down.Items(CInt(arr.Item(y))).SubItems.Item(1).Text) + dPriceTH
                     Next

                  ' A "-" after a digit covers that digit in either place. For "4-" the first
                  ' block adds 4+, 41 to 46, 48, 49 and 40. The guarded block below then adds +4,
                  ' 14, 24, 34, 54, 64, 84, 94 and 04.
                  ElseIf .Tables("result_lotto").Rows(i).Item("lottonumber").ToString.IndexOf("-") <> -1 Then
                     Dim arr As New ArrayList
                     '--- 2 - 
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "+")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "1")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "2")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "3")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "4")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "5")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "6")

                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "8")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "9")
                     arr.Add(.Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) & "0")

                     ' Each guard skips the digit equal to the first character, so the doubled
                     ' number (44 in the example above) is counted once rather than twice.
                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "+" Then
                        arr.Add("+" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "1" Then
                        arr.Add("1" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "2" Then
                        arr.Add("2" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "3" Then
                        arr.Add("3" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "4" Then
                        arr.Add("4" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "5" Then
                        arr.Add("5" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "6" Then
                        arr.Add("6" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "8" Then
                        arr.Add("8" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "9" Then
                        arr.Add("9" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     If .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0) <> "0" Then
                        arr.Add("0" & .Tables("result_lotto").Rows(i).Item("lottonumber").ToString(0))
                     End If

                     ' Here arr holds up to twenty strings, and every one is converted to an index
                     ' and given the TH amount.
                     For y As Integer = 0 To arr.Count - 1
                        L2down.Items(CInt(arr.Item(y))).SubItems.Item(1).Text = CDec(L2down.Items(CInt(arr.Item(y))).SubItems.Item(1).Text) + dPriceTH

                     Next

                  Else
                     ' A plain number gets the TH amount at its own position; text that is not
                     ' numeric is skipped rather than converted.
                     If IsNumeric(no) Then
                        L2down.Items(CInt(no)).SubItems.Item(1).Text = CDec(L2down.Items(CInt(no)).SubItems.Item(1).Text) + dPriceTH
                     End If

                  End If
               End If

               ' This runs for every accepted row after the TH step and adds the TD amount at the
               ' swapped position. For example, "37" of type 2upy with TH 10 and TD 5 puts 10 on
               ' item 37 and 5 on item 73, while "33" gets both amounts on item 33.
               If l2down_th <> "" Then
                  If IsNumeric(l2down_th) Then
                     L2down.Items(CInt(l2down_th)).SubItems.Item(1).Text = CDec(L2down.Items(CInt(l2down_th)).SubItems.Item(1).Text) + dPriceTD
                  End If
               End If

            End If
         Next
      End With

      ' Sort runs once, after every row is totalled, so all the index lookups above use the list
      ' order the method started with.
      Me.Sort(L2down)
   End Sub
End Class
