' Adds up amounts from the rows of the tbl_tmp table in data_local into the L3up list, where the
' item at position N holds, in its second column, the running total for the three-digit number N.
' Each row gives a number or digit pattern in column 0, a row kind in column 1 and up to two
' amounts in columns 3 and 4, and column 6 switches on an extra spread of the second amount.
' Single rows credit one exact number and, optionally, its other digit orderings. Double rows
' expand a pattern of one or more digits into a set of three-digit numbers and credit each of
' them. Amounts are added to the text already in L3up, so that list must already hold a numeric
' entry at every position that gets credited.
Imports DevComponents.DotNetBar.Controls
Imports System.Collections
Imports Microsoft.Office.Interop
Imports System.Net.Mail
Imports System.Net.Sockets
Imports devcomponents.EditorEnums
Imports System.Drawing.Design
Imports C1.Win.C1Ribbon
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports Microsoft.Win32
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf makes each field hold its own name, so column 1 is compared case-sensitively with the
    ''' literal texts Chr_TOP_Double and Chr_TOP_Single.
    ''' </summary>
    Private ReadOnly Chr_TOP_Double As String = NameOf(Chr_TOP_Double)
    Private ReadOnly Chr_TOP_Single As String = NameOf(Chr_TOP_Single)

    ''' <summary>
    ''' Runs over every row of tbl_tmp once and never clears L3up, so calling it twice adds every
    ''' amount twice.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = "3 บน"

        With data_local

            For i = 0 To .Tables("tbl_tmp").Rows.Count - 1
                ' index goes through CInt to pick the L3up position, so it must convert to an
                ' integer inside the list's range whenever a credit is made for it.
                Dim index As String = .Tables("tbl_tmp").Rows(i).Item(0)
                Dim number As String = ""
                Dim RedNumber1 As Decimal = 0, RedNumber2 As Decimal = 0
                ' A blank amount stays 0 and adds nothing; a non-blank value must convert to
                ' Decimal or the assignment throws.
                If .Tables("tbl_tmp").Rows(i).Item(3).ToString <> "" Then RedNumber1 = .Tables("tbl_tmp").Rows(i).Item(3)
                If .Tables("tbl_tmp").Rows(i).Item(4).ToString <> "" Then RedNumber2 = .Tables("tbl_tmp").Rows(i).Item(4)

                ' Rows whose kind matches neither field fall into this empty branch and change
                ' nothing.
                If .Tables("tbl_tmp").Rows(i).Item(1).ToString <> Chr_TOP_Single And .Tables("tbl_tmp").Rows(i).Item(1).ToString <> Chr_TOP_Double Then
                ' Single rows need exactly three characters in column 0; any other length skips
                ' the row, which also keeps Chars(0) to Chars(2) below in range.
                ElseIf .Tables("tbl_tmp").Rows(i).Item(1).ToString = Chr_TOP_Single Then
                    'ยิงเดี่ยวเลขหน้าอีกด้วย
                    If .Tables("tbl_tmp").Rows(i).Item(0).ToString.Length <> 3 Then Continue For
                    If IsNumeric(.Tables("tbl_tmp").Rows(i).Item(0)) Then
                        ' The exact number gets the first amount at position CInt(index); for
                        ' example, index "042" updates item 42.
                        L3up.Items.Item(CInt(index)).SubItems.Item(1).Text = CStr(CDec(L3up.Items.Item(CInt(index)).SubItems.Item(1).Text) + RedNumber1)
                    End If
                    ' The spread runs only when column 6 reads exactly "true" in lower case and
                    ' the second amount is nonzero.
                    If .Tables("tbl_tmp").Rows(i).Item(6).ToString = "true" And RedNumber2 <> 0 Then

                        Dim Xnumber As Decimal = 0
                        Dim alreadyto9 As Boolean = False

                        Dim numpos1 As String = CStr(index.Chars(0))
                        Dim numpos2 As String = CStr(index.Chars(1))
                        Dim numpos3 As String = CStr(index.Chars(2))

                        ' alreadyto9 marks that at least two digits repeat, which leaves three
                        ' distinct orderings instead of six.
                        If numpos1 = numpos2 Or numpos1 = numpos3 Or numpos2 = numpos3 Then
                            alreadyto9 = True
                        End If

                        Dim addnumber As New ArrayList

                        If alreadyto9 = True Then
                            Dim newnumber As String = ""

                            ' newnumber puts the lone digit first and the repeated digit twice
                            ' after it. Both "112" and "121" give "211", and the three entries
                            ' below are then "211", "121" and "112"; for "111" all three entries
                            ' are "111".
                            If numpos1 = numpos2 Then
                                newnumber = numpos3 & numpos1 & numpos1
                            ElseIf numpos1 = numpos3 Then
                                newnumber = numpos2 & numpos1 & numpos1
                            ElseIf numpos2 = numpos3 Then
                                newnumber = numpos1 & numpos2 & numpos2
                            End If
                            addnumber.Add(newnumber.Chars(0) & newnumber.Chars(1) & newnumber.Chars(2))
                            addnumber.Add(newnumber.Chars(1) & newnumber.Chars(0) & newnumber.Chars(2))
                            addnumber.Add(newnumber.Chars(2) & newnumber.Chars(1) & newnumber.Chars(0))

                        Else

                            ' With three distinct digits all six orderings are listed; "123" gives
                            ' 123, 132, 213, 231, 312 and 321.
                            addnumber.Add(numpos1 & numpos2 & numpos3)
                            addnumber.Add(numpos1 & numpos3 & numpos2)
                            addnumber.Add(numpos2 & numpos1 & numpos3)
                            addnumber.Add(numpos2 & numpos3 & numpos1)
                            addnumber.Add(numpos3 & numpos1 & numpos2)
                            addnumber.Add(numpos3 & numpos2 & numpos1)

                        End If

                        ' The original ordering is skipped because it already received the first
                        ' amount, and every other ordering gets the second amount; for "111" every
                        ' entry equals index, so nothing is added.
                        For index_addnumber = 0 To addnumber.Count - 1

                            If addnumber(index_addnumber) = index Then
                            Else
                                L3up.Items.Item(CInt(addnumber(index_addnumber))).SubItems.Item(1).Text = CStr(CDec(L3up.Items.Item(CInt(addnumber(index_addnumber))).SubItems.Item(1).Text) + RedNumber2)
                            End If

                        Next

                    End If


                ' Double rows build numset, a list of distinct three-digit strings derived from
                ' column 0, and then add the first amount to each one; the second amount plays no
                ' part on this path.
                ElseIf .Tables("tbl_tmp").Rows(i).Item(1).ToString = Chr_TOP_Double Then

                    'เลข 2 ตัว
                    Dim numset As New ArrayList
                    Dim numlen As Integer = 0
                    ' If column 0 is Nothing, ToString throws and numlen stays 0; a length of 0
                    ' matches no branch below, so numset stays empty and the row adds nothing.
                    Try
                        numlen = .Tables("tbl_tmp").Rows(i).Item(0).ToString.Length
                    Catch ex As Exception

                    End Try
                    If numlen = 1 Then
                        Dim numSingle As String = .Tables("tbl_tmp").Rows(i).Item(0)
                        ' A single digit selects every number from 000 to 999 whose zero-padded
                        ' form contains it; for "5" that is 1000 minus the 729 numbers with no 5,
                        ' which is 271 numbers.
                        For FirstLoop = 0 To 999
                            If Format(FirstLoop, "000").ToString.IndexOf(numSingle) <> -1 Then
                                'กระบวนการหาก่อนยังไม่พบ
                                Dim found1 As Boolean = False
                                For insertarr = 0 To numset.Count - 1
                                    If numset.Item(insertarr) = Format(FirstLoop, "000").ToString Then
                                        found1 = True
                                        Exit For
                                    End If
                                Next
                                If found1 = False Then numset.Add(Format(FirstLoop, "000").ToString)
                            End If
                        Next

                    ElseIf numlen = 2 Then
                        Dim numSingle As String = .Tables("tbl_tmp").Rows(i).Item(0)

                        ' A doubled digit is placed in front of, around and behind a free digit,
                        ' and each candidate is added only if numset does not hold it yet. For
                        ' "33" the front pass adds 033 to 933 (10), the middle pass adds 303 to
                        ' 393 without 333 (9), and the back pass adds 330 to 339 without 333 (9),
                        ' 28 in all.
                        If numSingle(0) = numSingle(1) Then
                            For NumberLoop1 = 0 To 9
                                numset.Add(NumberLoop1 & numSingle)
                            Next

                            For NumberLoop2 = 0 To 9
                                Dim found As Boolean = False
                                For insertarr = 0 To numset.Count - 1
                                    If numset.Item(insertarr) = (numSingle(0) & NumberLoop2 & numSingle(1)) Then
                                        found = True
                                    End If
                                Next
                                If found = False Then numset.Add(numSingle(0) & NumberLoop2 & numSingle(1))
                            Next

                            For NumberLoop3 = 0 To 9
                                Dim found As Boolean = False
                                For insertarr = 0 To numset.Count - 1
                                    If numset.Item(insertarr) = (numSingle & NumberLoop3) Then
                                        found = True
                                    End If
                                Next
                                If found = False Then numset.Add(numSingle & NumberLoop3)
                            Next

                        Else
                            ' Different digits run the same three passes for the pair as written
                            ' and again for the pair reversed. For "12" this covers 012, 102 and
                            ' 120 and then 021, 201 and 210, and results shared by two passes,
                            ' such as 112 or 122, are stored once.
                            For NumberLoop1 = 0 To 9
                                numset.Add(NumberLoop1 & numSingle)
                            Next

                            For NumberLoop2 = 0 To 9
                                Dim found As Boolean = False
                                For insertarr = 0 To numset.Count - 1
                                    If numset.Item(insertarr) = (numSingle(0) & NumberLoop2 & numSingle(1)) Then
                                        found = True
                                    End If
                                Next
                                If found = False Then numset.Add(numSingle(0) & NumberLoop2 & numSingle(1))
                            Next

                            For NumberLoop3 = 0 To 9
                                Dim found As Boolean = False
                                For insertarr = 0 To numset.Count - 1
                                    If numset.Item(insertarr) = (numSingle & NumberLoop3) Then
                                        found = True
                                    End If
                                Next
                                If found = False Then numset.Add(numSingle & NumberLoop3)
                            Next

                            ' Swaps the two digits so that the next three passes use the reversed
                            ' pair.
                            numSingle = numSingle(1) & numSingle(0)

                            For NumberLoop1 = 0 To 9
                                Dim found1 As Boolean = False
                                For insertarr = 0 To numset.Count - 1
                                    If numset.Item(insertarr) = (NumberLoop1 & numSingle) Then
                                        found1 = True
                                    End If
                                Next
                                If found1 = False Then numset.Add(NumberLoop1 & numSingle)
                            Next

                            For NumberLoop2 = 0 To 9
                                Dim found As Boolean = False
                                For insertarr = 0 To numset.Count - 1
                                    If numset.Item(insertarr) = (numSingle(0) & NumberLoop2 & numSingle(1)) Then
                                        found = True
                                    End If
                                Next
                                If found = False Then numset.Add(numSingle(0) & NumberLoop2 & numSingle(1))
                            Next

                            For NumberLoop3 = 0 To 9
                                Dim found As Boolean = False
                                For insertarr = 0 To numset.Count - 1
                                    If numset.Item(insertarr) = (numSingle & NumberLoop3) Then
                                        found = True
                                    End If
                                Next
                                If found = False Then numset.Add(numSingle & NumberLoop3)
                            Next

                        End If

                    ElseIf numlen = 3 Then
                        Dim numSingle As String = .Tables("tbl_tmp").Rows(i).Item(0)

                        ' Three characters expand to their six orderings in the same order as the
                        ' single-row spread; the duplicate check keeps "112" to three entries and
                        ' "111" to one.
                        For CountMatch = 1 To 6
                            Dim numMatch As String = ""

                            If CountMatch = 1 Then
                                numMatch = numSingle
                            ElseIf CountMatch = 2 Then
                                numMatch = numSingle(0) & numSingle(2) & numSingle(1)
                            ElseIf CountMatch = 3 Then
                                numMatch = numSingle(1) & numSingle(0) & numSingle(2)
                            ElseIf CountMatch = 4 Then
                                numMatch = numSingle(1) & numSingle(2) & numSingle(0)
                            ElseIf CountMatch = 5 Then
                                numMatch = numSingle(2) & numSingle(0) & numSingle(1)
                            ElseIf CountMatch = 6 Then
                                numMatch = numSingle(2) & numSingle(1) & numSingle(0)
                            End If

                            Dim found As Boolean = False
                            For insertarr = 0 To numset.Count - 1
                                If numset.Item(insertarr) = (numMatch) Then
                                    found = True
                                End If
                            Next
                            If found = False Then numset.Add(numMatch)

                        Next

                    ElseIf numlen >= 4 Then

                        Dim numSingle As String = .Tables("tbl_tmp").Rows(i).Item(0)


                        ' With four or more characters, num1, num2 and num3 walk the positions of
                        ' numSingle. The character checks on numMatch reject a num2 equal to num1
                        ' and a num3 equal to either, so for inputs of up to ten characters each
                        ' ordered triple of distinct positions is used once.
                        For num1 = 0 To numSingle.Length - 1

                            Dim numMatch As String = ""

                            For num2 = 0 To numSingle.Length - 1

                                numMatch = CStr(num1)

                                Dim found0 As Boolean = False
                                For insertCount = 0 To numMatch.Length - 1
                                    If CStr(numMatch(insertCount)) = num2.ToString Then
                                        found0 = True
                                    End If
                                Next

                                If found0 = True Then
                                Else

                                    For num3 = 0 To numSingle.Length - 1

                                        numMatch = CStr(num1) & CStr(num2)
                                        Dim found As Boolean = False
                                        For insertarr = 0 To numMatch.Length - 1
                                            If CStr(numMatch(insertarr)) = num3.ToString Then
                                                found = True
                                            End If
                                        Next

                                        If found = True Then
                                        Else

                                            numMatch &= CStr(num3)

                                            ' The three chosen positions are turned into the
                                            ' characters at those positions; "1234" with positions
                                            ' 3, 0 and 2 gives "413", and the 24 position triples
                                            ' of "1234" give 24 distinct numbers.
                                            numMatch = numSingle(CInt(numMatch(0).ToString)) & numSingle(CInt(numMatch(1).ToString)) & numSingle(CInt(numMatch(2).ToString))

                                            Dim found_num3 As Boolean = False
                                            For n1 = 0 To numset.Count - 1
                                                If numset.Item(n1) = numMatch Then
                                                    found_num3 = True
                                                End If
                                            Next
                                            ' Repeated digits in the input give equal strings from
                                            ' different positions, and this check keeps one copy
                                            ' of each.
                                            If found_num3 = False Then numset.Add(numMatch)

                                        End If

                                    Next

                                End If
                            Next

                        Next


                    End If


                    ' Each collected number goes through CInt to its list position and gets the
                    ' first amount added to its second column, whose text must parse as Decimal.
                    For showNumlist = 0 To numset.Count - 1
                        L3up.Items.Item(CInt(numset.Item(showNumlist))).SubItems.Item(1).Text = CStr(CDec(L3up.Items.Item(CInt(numset.Item(showNumlist))).SubItems.Item(1).Text) + RedNumber1)
                    Next

                End If
            Next

        End With

    End Sub

End Class
