Imports System.Data
Imports System.Data.OleDb
Imports adolib.adoInsert
Imports DevComponents.DotNetBar
Imports System.Collections
Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds each saved top bet onto the running total shown in L2up. Item k must be the number k
    ''' (00 to 99), and SubItems(1) must already hold a decimal. The totals are added to, never
    ''' reset, so they must be cleared before a second call.
    ''' </summary>
    Public Sub LOAD2UP()
        ' The panel caption names the stage being tallied. It is set once and not changed inside
        ' the loop.
        PanelEx3.Text = "ตอง 2 ตัว"
        ' dt refers to the same data_local set the form keeps in memory, so the rows read here are
        ' that set's rows.
        Dim dt As DataSet = data_local
        ' Rcmd is fixed at 0, so every row of LottoData is read, starting from the first.
        Dim Rcmd As Integer = 0
        For i As Integer = Rcmd To dt.Tables("LottoData").Rows.Count - 1
            ' tempnumber keeps the raw number text. It is used as a list index only after
            ' IsNumeric passes.
            Dim tempnumber As String = dt.Tables("LottoData").Rows(i)("number")
            ' tempnumber2 stays empty unless a reversed number is built, and an empty value skips
            ' the วิ่ง step at the end.
            Dim tempnumber2 As String = ""
            ' tempprice holds ราคา for the number itself and tempprice2 holds วิ่ง for its
            ' reverse. Both start at 0, so a missing value adds nothing.
            Dim tempprice As Decimal = 0, tempprice2 As Decimal = 0
            ' An empty ราคา or วิ่ง counts as 0 rather than failing the conversion.
            If dt.Tables("LottoData").Rows(i)("ราคา").ToString <> "" Then
                ' The assignment converts the cell value to Decimal, so text that is not a number
                ' throws here.
                tempprice = dt.Tables("LottoData").Rows(i)("ราคา")
            End If
            If dt.Tables("LottoData").Rows(i)("วิ่ง").ToString <> "" Then
                ' วิ่ง is read the same way, but it is only used later if a reversed number is
                ' built.
                tempprice2 = dt.Tables("LottoData").Rows(i)("วิ่ง")
            End If
            ' Three-character numbers take the empty branch and add nothing. This list tallies
            ' only two-digit bets, the doubles label and the wildcard forms below.
            If dt.Tables("LottoData").Rows(i)("number").ToString.Length = 3 Then
            Else
                ' Only rows of type บน reach the tallies below.
                If dt.Tables("LottoData").Rows(i)("ประเภท").ToString <> "บน" Then Continue For
                ' A ยกชุด row adds its ราคา to its own number only. A non-numeric number adds
                ' nothing.
                If dt.Tables("LottoData").Rows(i)("ใบละ").ToString = "ยกชุด" Then
                    ' CDec throws if the cell text isn't a decimal. Every addition below relies on
                    ' the same rule.
                    If IsNumeric(tempnumber) Then L2up.Items(CInt(tempnumber)).SubItems(1).Text = CDec(L2up.Items(CInt(tempnumber)).SubItems(1).Text) + tempprice
                Else
                    ' The reversed number is built only for rows with a วิ่ง amount and no
                    ' wildcard. It swaps the first two characters, so "12" gives "21".
                    If dt.Tables("LottoData").Rows(i)("วิ่ง").ToString <> "" And dt.Tables("LottoData").Rows(i)("number").ToString.IndexOf("*") = -1 And dt.Tables("LottoData").Rows(i)("number").ToString.IndexOf("#") = -1 Then
                        ' For the label ตอง2ตัว with a วิ่ง amount, this swaps its first two
                        ' characters. The result isn't numeric, so the IsNumeric guard at the end
                        ' adds nothing for it.
                        tempnumber2 = dt.Tables("LottoData").Rows(i)("number").ToString(1) + dt.Tables("LottoData").Rows(i)("number").ToString(0)
                    End If
                    ' This label covers the ten doubles, 00 to 99, and each one gets the full
                    ' ราคา.
                    If dt.Tables("LottoData").Rows(i)("number").ToString = "ตอง2ตัว" Then
                        ' The ten doubles are listed as two-digit strings, and CInt turns "00"
                        ' into 0 and "99" into 99, which are their item positions in L2up.
                        Dim aList As New ArrayList()
                        aList.Add("00")
                        aList.Add("11")
                        aList.Add("22")
                        aList.Add("33")
                        aList.Add("44")
                        aList.Add("55")
                        aList.Add("66")
                        aList.Add("77")
                        aList.Add("88")
                        aList.Add("99")
                        ' Each double gets the whole amount rather than a share: a ราคา of 20
                        ' raises each of the ten totals by 20, 200 in all.
                        For j As Integer = 0 To aList.Count - 1
                            L2up.Items(CInt(aList(j))).SubItems(1).Text = CDec(L2up.Items(CInt(aList(j))).SubItems(1).Text) + tempprice
                        Next
                    ElseIf dt.Tables("LottoData").Rows(i)("number").ToString.IndexOf("*") = 0 Then
                        ' A leading star keeps the second character as the unit digit and runs the
                        ' tens digit from 0 to 9, so "*7" adds ราคา to 07, 17 and so on up to 97.
                        Dim aList As New ArrayList()
                        aList.Add("0" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("1" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("2" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("3" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("4" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("5" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("6" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("7" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("8" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        aList.Add("9" + dt.Tables("LottoData").Rows(i)("number").ToString(1))
                        For j As Integer = 0 To aList.Count - 1
                            L2up.Items(CInt(aList(j))).SubItems(1).Text = CDec(L2up.Items(CInt(aList(j))).SubItems(1).Text) + tempprice
                        Next
                    ElseIf dt.Tables("LottoData").Rows(i)("number").ToString.IndexOf("*") = 1 Then
                        ' A star in the second place keeps the first character as the tens digit
                        ' and runs the unit digit, so "3*" covers 30 to 39.
                        Dim aList As New ArrayList()
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "0")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "1")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "2")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "3")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "4")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "5")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "6")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "7")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "8")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "9")
                        For j As Integer = 0 To aList.Count - 1
                            L2up.Items(CInt(aList(j))).SubItems(1).Text = CDec(L2up.Items(CInt(aList(j))).SubItems(1).Text) + tempprice
                        Next
                    ElseIf dt.Tables("LottoData").Rows(i)("number").ToString.IndexOf("#") <> -1 Then
                        ' A hash covers every number that holds the first character in either
                        ' place: first the ten numbers starting with it, then those ending with
                        ' it.
                        Dim aList As New ArrayList()
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "0")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "1")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "2")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "3")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "4")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "5")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "6")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "7")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "8")
                        aList.Add(dt.Tables("LottoData").Rows(i)("number").ToString(0) + "9")
                        ' The double, such as "55", is already among the first ten, so it is
                        ' skipped here. "5#" therefore adds ราคา to 19 numbers, and to 55 only
                        ' once.
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "0" Then aList.Add("0" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "1" Then aList.Add("1" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "2" Then aList.Add("2" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "3" Then aList.Add("3" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "4" Then aList.Add("4" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "5" Then aList.Add("5" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "6" Then aList.Add("6" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "7" Then aList.Add("7" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "8" Then aList.Add("8" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        If dt.Tables("LottoData").Rows(i)("number").ToString(0) <> "9" Then aList.Add("9" + dt.Tables("LottoData").Rows(i)("number").ToString(0))
                        ' With "5#" and a ราคา of 10, each of the 19 totals rises by 10, adding
                        ' 190 overall.
                        For j As Integer = 0 To aList.Count - 1
                            L2up.Items(CInt(aList(j))).SubItems(1).Text = CDec(L2up.Items(CInt(aList(j))).SubItems(1).Text) + tempprice
                        Next
                    Else
                        ' A plain number adds ราคา to its own total. Non-numeric text is ignored.
                        If IsNumeric(tempnumber) Then L2up.Items(CInt(tempnumber)).SubItems(1).Text = CDec(L2up.Items(CInt(tempnumber)).SubItems(1).Text) + tempprice
                    End If
                    ' The reversed number gets the วิ่ง amount, not ราคา. A double like "11"
                    ' reverses to itself, so it gets both amounts.
                    If tempnumber2 <> "" Then
                        ' tempnumber2 is set only for rows with a วิ่ง amount and no star or hash,
                        ' so wildcard rows and ยกชุด rows never add a วิ่ง amount.
                        If IsNumeric(tempnumber2) Then L2up.Items(CInt(tempnumber2)).SubItems(1).Text = CDec(L2up.Items(CInt(tempnumber2)).SubItems(1).Text) + tempprice2
                    End If
                End If
            End If
        Next
    End Sub
End Class
