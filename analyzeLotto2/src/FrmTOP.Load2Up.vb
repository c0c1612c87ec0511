' Builds a running total per two-digit number in the L2up list from the rows of the "number" table
' in data_local. LOAD2UP walks every row and keeps only rows whose tb2 text is exactly two
' characters and whose side column matches one value. It turns each kept row into one or more
' two-digit numbers: a plain number and its reversal, a dash pattern that fixes one digit, a star
' pattern covering every number that contains a digit, or a fixed list of ten numbers. The rang3
' amount is added to each chosen number's total in the second column, the rang2 amount goes to the
' reversal, and Sort is called on L2up once all rows are done.
Imports System.Windows.Forms
Imports PrintableListView
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' The two-digit value itself is used as the item index, so "07" updates Items(7), and L2up
    ''' must already hold an item at every index the rows can produce, with a numeric second column.
    ''' Totals are added onto the existing text, so calling this again without resetting that column
    ''' counts every row twice.
    ''' </summary>
    Sub LOAD2UP()
        PanelEx1.Text = "คู่บนต่ำบน: "

        With data_local
            Dim B As String
            Dim C As String
            Dim num_c As Decimal
            Dim num_d As Decimal


            ' Each row adds to the list independently, so row order does not change the final
            ' totals.
            For i As Integer = 0 To .Tables("number").Rows.Count - 1
                B = CStr(.Tables("number").Rows(i).Item("tb2"))
                ' Reset for every row so a reversed number or amount from the previous row is
                ' never reused.
                C = ""
                num_c = 0
                num_d = 0

                ' A blank rang3 or rang2 leaves its amount at 0. A non-blank value is converted
                ' implicitly to Decimal, so text that is not a number throws here.
                If (Not .Tables("number").Rows(i).Item("rang3").ToString = "") Then
                    num_c = .Tables("number").Rows(i).Item("rang3")
                End If
                If (Not .Tables("number").Rows(i).Item("rang2").ToString = "") Then
                    num_d = .Tables("number").Rows(i).Item("rang2")
                End If

                ' The empty branch means a row whose tb2 text is not exactly two characters
                ' contributes nothing.
                If Not .Tables("number").Rows(i).Item("tb2").ToString.Length = 2 Then


                Else

                    ' Rows whose side column differs from this value are skipped before any total
                    ' changes.
                    If Not .Tables("number").Rows(i).Item("side").ToString = "บน" Then Continue For

                    ' For this category only the plain number in B gets the rang3 amount: there is
                    ' no reversal or pattern expansion, and rang2 is ignored.
                    If .Tables("number").Rows(i).Item("catg").ToString = "ต่ำล่าง" Then

                        If IsNumeric(B) Then L2up.Items(CInt(B)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(B)).SubItems(1).Text) + num_c)

                    Else

                        ' C gets the reversal only when rang2 is filled and tb2 is a plain pair,
                        ' so "12" gives "21". For "11", C is also "11", so item 11 receives both
                        ' amounts.
                        If Not .Tables("number").Rows(i).Item("rang2").ToString = "" And .Tables("number").Rows(i).Item("tb2").ToString.IndexOf("-") = -1 And .Tables("number").Rows(i).Item("tb2").ToString.IndexOf("*") = -1 Then C = .Tables("number").Rows(i).Item("tb2").ToString.Chars(1) & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0)

                        If .Tables("number").Rows(i).Item("tb2").ToString = "คู่ล่าง" Then


                            ' Each of these ten fixed numbers gets the rang3 amount.
                            Dim ta As New ArrayList

                            ta.Add("00")
                            ta.Add("05")
                            ta.Add("11")
                            ta.Add("16")
                            ta.Add("22")
                            ta.Add("27")
                            ta.Add("33")
                            ta.Add("38")
                            ta.Add("44")
                            ta.Add("49")


                            For stTA As Integer = 0 To ta.Count - 1

                                L2up.Items(CInt(ta(stTA))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(ta(stTA))).SubItems(1).Text) + num_c)

                            Next

                        ' A leading dash fixes the units digit: "-3" yields 03, 53, 13, 63 and so
                        ' on, which covers every tens digit once. The listing order does not
                        ' affect the totals.
                        ElseIf .Tables("number").Rows(i).Item("tb2").ToString.IndexOf("-") = 0 Then
                            Dim ta As New ArrayList
                            ' -1.gif'

                            ta.Add("0" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("5" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("1" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("6" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("2" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("7" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("3" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("8" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("4" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))
                            ta.Add("9" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(1))

                            For stTA As Integer = 0 To ta.Count - 1

                                L2up.Items(CInt(ta(stTA))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(ta(stTA))).SubItems(1).Text) + num_c)

                            Next


                        ' A trailing dash fixes the tens digit: "3-" credits 30 through 39.
                        ElseIf .Tables("number").Rows(i).Item("tb2").ToString.IndexOf("-") = 1 Then
                            Dim ta As New ArrayList

                            ' 1-.gif'

                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "0")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "5")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "1")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "6")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "2")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "7")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "3")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "8")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "4")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "9")

                            For stTA As Integer = 0 To ta.Count - 1

                                L2up.Items(CInt(ta(stTA))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(ta(stTA))).SubItems(1).Text) + num_c)

                            Next


                        ElseIf Not .Tables("number").Rows(i).Item("tb2").ToString.IndexOf("*") = -1 Then

                            ' The digit is read from the first character. "3*" first adds 30 to 39
                            ' (ten numbers), then each X3 where X is not 3 (nine more). That makes
                            ' 19 numbers, so every number containing a 3 is credited exactly once.
                            Dim ta As New ArrayList

                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "0")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "5")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "1")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "6")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "2")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "7")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "3")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "8")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "4")
                            ta.Add(.Tables("number").Rows(i).Item("tb2").ToString.Chars(0) & "9")
                            ' Skipping the case where X equals the digit keeps the doubled number,
                            ' such as 33, from being added a second time.
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "0" Then ta.Add("0" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "5" Then ta.Add("5" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "1" Then ta.Add("1" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "6" Then ta.Add("6" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "2" Then ta.Add("2" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "7" Then ta.Add("7" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "3" Then ta.Add("3" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "8" Then ta.Add("8" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "4" Then ta.Add("4" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))
                            If Not .Tables("number").Rows(i).Item("tb2").ToString.Chars(0) = "9" Then ta.Add("9" & .Tables("number").Rows(i).Item("tb2").ToString.Chars(0))


                            For stTA As Integer = 0 To ta.Count - 1

                                L2up.Items(CInt(ta(stTA))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(ta(stTA))).SubItems(1).Text) + num_c)

                            Next

                        Else

                            ' A plain pair adds rang3 to its own number. The IsNumeric guard
                            ' silently skips any two-character code that is not a number.
                            If IsNumeric(B) Then L2up.Items(CInt(B)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(B)).SubItems(1).Text) + num_c)

                        End If

                        ' C is non-empty only when it was set from a plain pair with rang2 filled,
                        ' so pattern rows never add a rang2 amount.
                        If Not C = "" Then


                            If IsNumeric(C) Then L2up.Items(CInt(C)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(C)).SubItems(1).Text) + num_d)

                        End If
                    End If
                End If


            Next


            ' Called once after the loop so it sees the final totals. It runs after all rows
            ' because every update above addresses items by their numeric index.
            Call Sort(L2up)
        End With
    End Sub
End Class
