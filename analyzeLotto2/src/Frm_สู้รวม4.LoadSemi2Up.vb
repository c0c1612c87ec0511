' Adds the amounts from the combined-tally rules for two-digit top numbers onto the running totals
' shown in the L2up list view, then passes that list to Sort. LOAD_SEMI_2UP walks every row of the
' rule table in data_local. It keeps only rows whose setting is exactly two characters long and
' whose condition is "บน", and turns each rule into one or more item indexes in L2up. Each hit
' reads the item's second column as a decimal, adds the rule's amount and writes the sum back as
' text. The totals therefore build up across rows and across repeated calls, and Sort(L2up) runs
' once, after every row has been applied.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The table of combined-tally rules and its condition column, which LOAD_SEMI_2UP reads.
    Private Const tab_haft_pay As String = "tab_haft_pay"
    Private Const Lotto_Condition As String = "Lotto_Condition"

    ''' <summary>
    ''' L2up items are found by the number's value: a two-character string such as "05" goes through
    ''' CInt to index 5, so each item must sit at the position equal to its number. The second
    ''' column of every item touched here must already hold text that CDec can parse.
    ''' </summary>
    Sub LOAD_SEMI_2UP()
        PanelEx1.Text = "2 ตัวบน"

        With data_local
            For i As Integer = 0 To .Tables(tab_haft_pay).Rows.Count - 1
                ' The raw setting drives both lookups: the forward item or pattern comes from it,
                ' and so does the reversed pair built into ind_go.
                Dim ind As String = CStr(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก"))
                Dim ind_go As String = ""
                Dim yeod As Decimal = 0
                Dim yeod_back As Decimal = 0

                ' A blank amount cell leaves the amount at 0. The reverse amount only reaches the
                ' list when its own cell is non-empty, because the ind_go test below checks that
                ' same cell.
                If .Tables(tab_haft_pay).Rows(i)("สู้").ToString <> "" Then yeod = .Tables(tab_haft_pay).Rows(i)("สู้")
                If .Tables(tab_haft_pay).Rows(i)("สู้ส่วนกลับ").ToString <> "" Then yeod_back = .Tables(tab_haft_pay).Rows(i)("สู้ส่วนกลับ")

                ' Rows whose setting is not exactly two characters fall into the empty branch and
                ' are ignored. Every branch below relies on Chars(0) and Chars(1) existing.
                If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Length <> 2 Then
                Else
                    ' Only rules for the top position are applied to this list; rows with any
                    ' other condition are skipped.
                    If .Tables(tab_haft_pay).Rows(i)(Lotto_Condition).ToString <> "บน" Then Continue For
                    ' The "ตรง" style adds the amount to the exact number only. It never touches
                    ' the reversed number, even when a reverse amount is filled in.
                    If .Tables(tab_haft_pay).Rows(i)("รูปแบบ").ToString = "ตรง" Then
                        ' IsNumeric guards the CInt index: a setting such as "ห5" under this style
                        ' adds nothing instead of throwing.
                        If IsNumeric(ind) = True Then
                            ' The Decimal sum is written back to Text through the implicit
                            ' conversion to string. For example, an item showing "100" with สู้ of
                            ' 50 becomes "150".
                            CType(L2up, Windows.Forms.ListView).Items(CInt(ind)).SubItems(1).Text = CDec(CType(L2up, Windows.Forms.ListView).Items(CInt(ind)).SubItems(1).Text) + yeod
                        End If
                    Else
                        ' A reverse target is built only for a plain digit pair, since settings
                        ' containing ห or ต are patterns, not numbers. For example, "12" with a
                        ' reverse amount sets ind_go to "21". The And here is not
                        ' short-circuiting, so all three tests always run.
                        If .Tables(tab_haft_pay).Rows(i).Item("สู้ส่วนกลับ").ToString <> "" And Not .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.IndexOf("ห") <> -1 And Not .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.IndexOf("ต") <> -1 Then
                            ind_go = .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1) & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0)
                        End If
                        If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString = "รูดหน้า" Then
                            Dim loop2up As New ArrayList
                            loop2up.Add("รูดหน้า0n")
                            loop2up.Add("รูดหน้า1n")
                            loop2up.Add("รูดหน้า2n")
                            loop2up.Add("รูดหน้า3n")
                            loop2up.Add("รูดหน้า4n")
                            loop2up.Add("รูดหน้า5n")
                            loop2up.Add("รูดหน้า6n")
                            loop2up.Add("รูดหน้า7n")
                            loop2up.Add("รูดหน้า8n")
                            loop2up.Add("รูดหน้า9n")

                            For ii As Integer = 0 To loop2up.Count - 1
                                CType(L2up, Windows.Forms.ListView).Items(CInt(loop2up(ii))).SubItems(1).Text = CDec(CType(L2up, Windows.Forms.ListView).Items(CInt(loop2up(ii))).SubItems(1).Text) + yeod
                            Next
                        ' With ห in the first position, the second digit is fixed and the first
                        ' runs from 0 to 9. For example, "ห5" gives "05", "15" … "95", which CInt
                        ' turns into item indexes 5, 15 … 95.
                        ElseIf .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.IndexOf("ห") = 0 Then
                            Dim loop2up As New ArrayList
                            loop2up.Add("0" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("1" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("2" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("3" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("4" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("5" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("6" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("7" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("8" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            loop2up.Add("9" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(1))
                            For ii As Integer = 0 To loop2up.Count - 1
                                CType(L2up, Windows.Forms.ListView).Items(CInt(loop2up(ii))).SubItems(1).Text = CDec(CType(L2up, Windows.Forms.ListView).Items(CInt(loop2up(ii))).SubItems(1).Text) + yeod
                            Next ii
                        ' With ห in the second position, the first digit is fixed and the second
                        ' runs from 0 to 9. For example, "3ห" touches items 30 through 39.
                        ElseIf .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.IndexOf("ห") = 1 Then
                            Dim loop2up As New ArrayList
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "0")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "1")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "2")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "3")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "4")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "5")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "6")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "7")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "8")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "9")
                            For ii As Integer = 0 To loop2up.Count - 1
                                CType(L2up, Windows.Forms.ListView).Items(CInt(loop2up(ii))).SubItems(1).Text = CDec(CType(L2up, Windows.Forms.ListView).Items(CInt(loop2up(ii))).SubItems(1).Text) + yeod
                            Next ii

                        ' A ต setting covers every number that contains the first character as a
                        ' digit. The first ten entries fix it as the leading digit; for example,
                        ' "7ต" gives 70 through 79.
                        ElseIf .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.IndexOf("ต") <> -1 Then
                            Dim loop2up As New ArrayList
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "0")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "1")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "2")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "3")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "4")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "5")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "6")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "7")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "8")
                            loop2up.Add(.Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) & "9")

                            ' The second group puts the digit in the second place and skips the
                            ' case where both digits match, because that number is already in the
                            ' first ten. As a result, "7ต" touches 19 items and item 77 receives
                            ' the amount only once.
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "0" Then
                                loop2up.Add("0" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "1" Then
                                loop2up.Add("1" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "2" Then
                                loop2up.Add("2" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "3" Then
                                loop2up.Add("3" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "4" Then
                                loop2up.Add("4" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "5" Then
                                loop2up.Add("5" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "6" Then
                                loop2up.Add("6" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "7" Then
                                loop2up.Add("7" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "8" Then
                                loop2up.Add("8" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If
                            If .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0) <> "9" Then
                                loop2up.Add("9" & .Tables(tab_haft_pay).Rows(i).Item("การตั้งหัก").ToString.Chars(0))
                            End If

                            For ii As Integer = 0 To loop2up.Count - 1
                                CType(L2up, Windows.Forms.ListView).Items(CInt(loop2up(ii))).SubItems(1).Text = CDec(CType(L2up, Windows.Forms.ListView).Items(CInt(loop2up(ii))).SubItems(1).Text) + yeod
                            Next ii
                        Else
                            ' Any other pair, such as "12", adds the amount to that one item.
                            ' Non-numeric settings that match none of the patterns add nothing.
                            If IsNumeric(ind) = True Then
                                CType(L2up, Windows.Forms.ListView).Items(CInt(ind)).SubItems(1).Text = CDec(CType(L2up, Windows.Forms.ListView).Items(CInt(ind)).SubItems(1).Text) + yeod
                            End If
                        End If
                        ' The reverse amount is applied after the forward one. For "12", item 12
                        ' gains สู้ and item 21 gains สู้ส่วนกลับ. For a doubled pair such as
                        ' "33", the reversed string is the same number, so item 33 receives both
                        ' amounts.
                        If ind_go <> "" Then
                            If IsNumeric(ind_go) = True Then
                                CType(L2up, Windows.Forms.ListView).Items(CInt(ind_go)).SubItems(1).Text = CDec(CType(L2up, Windows.Forms.ListView).Items(CInt(ind_go)).SubItems(1).Text) + yeod_back
                            End If
                        End If
                    End If

                End If

            Next
        End With
        ' Sort is called once, after every rule row has been added to the list.
        Sort(L2up)
    End Sub


End Class
