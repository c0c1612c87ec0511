' Totals amounts per two-digit number into the child controls of Panel2, using each control's Name
' text as a running decimal sum. rundata2UP walks every row of the table named by the tb field in
' data_local. It keeps only two-character numbers of type "2ตัว" and adds the row's single_up to
' the control whose position in Panel2.Controls equals the number. For rows whose net_assign_set
' is not "2ตัวบน", it can also add single_down to the control at the reversed-digit position. tb
' must name an existing table, and every targeted control must already have a Name that CDec can
' parse, before the call.
Imports MySql.Data.MySqlClient
Imports analyze_Lotto2.LottoModule
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Name of the table inside data_local that rundata2UP reads; it must be set before rundata2UP
    ''' runs, or the Tables lookup has nothing to find.
    ''' </summary>
    Dim tb As String

    ''' <summary>
    ''' Accumulates rather than replaces: each call adds onto whatever numeric text the controls'
    ''' Names already hold, so running it twice without resetting those Names doubles the totals.
    ''' </summary>
    Sub rundata2UP()
        Dim data_show = data_local
        ' Rows are processed in table order, and each row's amounts are added independently, so
        ' duplicate numbers simply add up on the same control.
        For i As Integer = 0 To data_show.Tables(tb).Rows.Count - 1
            Dim number As String = data_show.Tables(tb).Rows(i).Item("number").ToString
            Dim indexnumber As String = ""
            ' Amounts default to zero, so a row with an empty or DBNull single_up or single_down
            ' contributes nothing on that side instead of failing the Decimal conversion.
            Dim single_up As Decimal = 0
            Dim single_down As Decimal = 0
            If data_show.Tables(tb).Rows(i).Item("single_up").ToString <> "" Then
                single_up = data_show.Tables(tb).Rows(i).Item("single_up")
            End If
            If data_show.Tables(tb).Rows(i).Item("single_down").ToString <> "" Then
                single_down = data_show.Tables(tb).Rows(i).Item("single_down")
            End If
            ' Only two-character numbers are considered at all; rows with any other length are
            ' skipped without touching Panel2.
            If data_show.Tables(tb).Rows(i).Item("number").ToString.Length = 2 Then
                ' Within the two-character rows, only type "2ตัว" continues; other types jump
                ' straight to the next row.
                If data_show.Tables(tb).Rows(i).Item("type").ToString <> "2ตัว" Then
                    Continue For
                End If
                ' The "2ตัวบน" set adds only single_up at the number's own position and never uses
                ' single_down or the reversed number.
                If data_show.Tables(tb).Rows(i).Item("net_assign_set").ToString = "2ตัวบน" Then
                    If IsNumeric(number) Then
                        ' Panel2.Controls is indexed by position, not by name: "07" passes
                        ' IsNumeric, CInt gives 7, and the eighth child control gets single_up
                        ' added to its Name. Panel2 therefore needs its controls ordered so that
                        ' position matches the number, up to index 99.
                        Panel2.Controls(CInt(number)).Name = CDec(Panel2.Controls(CInt(number)).Name) + single_up
                    End If
                Else
                    ' The reversed number is only prepared when single_down has a value and the
                    ' number contains no "x" or "*", so wildcard rows never add single_down.
                    If data_show.Tables(tb).Rows(i).Item("single_down").ToString <> "" And data_show.Tables(tb).Rows(i).Item("number").ToString.IndexOf("x") = -1 And data_show.Tables(tb).Rows(i).Item("number").ToString.IndexOf("*") = -1 Then
                        ' Swaps the two characters: "37" becomes "73", which is later used as the
                        ' control position for the single_down amount.
                        indexnumber = data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1) & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0)
                    End If

                    ' The branches below pick which controls receive single_up from the shape of
                    ' the number; each builds a list of keys and adds single_up once per key, so a
                    ' key listed twice gets the amount twice.
                    If data_show.Tables(tb).Rows(i).Item("number").ToString = "สามตัว" Then
                        Dim numberall As New ArrayList
                        numberall.Add("เปิดหน้าสาม")
                        numberall.Add("เปิดหน้า")
                        numberall.Add("345")
                        numberall.Add("678")
                        numberall.Add("910")
                        numberall.Add("345")
                        numberall.Add("678")
                        numberall.Add("910")
                        numberall.Add("345")
                        numberall.Add("678")
                        For j As Integer = 0 To numberall.Count - 1
                            Panel2.Controls(CInt(numberall(j))).Name = CDec(Panel2.Controls(CInt(numberall(j))).Name) + single_up
                        Next
                    ElseIf data_show.Tables(tb).Rows(i).Item("number").ToString.IndexOf("x") = 0 Then
                        Dim numberall As New ArrayList
                        numberall.Add("เต็ง" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("โต๊ด" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("ลอง" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("แม่" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("ปีก" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("นานต์" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("ตอง" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("โต๊ดเสียง" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("ท้าลอย" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        numberall.Add("เสี่ยว" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(1))
                        For j As Integer = 0 To numberall.Count - 1
                            Panel2.Controls(CInt(numberall(j))).Name = CDec(Panel2.Controls(CInt(numberall(j))).Name) + single_up
                        Next
                    ElseIf data_show.Tables(tb).Rows(i).Item("number").ToString.IndexOf("x") = 1 Then
                        Dim numberall As New ArrayList
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "เต็ง")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "โต๊ด")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "ลอง")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "แม่")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "ปีก")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "นานต์")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "ตอง")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "โต๊ดเสียง")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "ท้าลอย")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "เสี่ยว")
                        For j As Integer = 0 To numberall.Count - 1
                            Panel2.Controls(CInt(numberall(j))).Name = CDec(Panel2.Controls(CInt(numberall(j))).Name) + single_up
                        Next
                    ElseIf data_show.Tables(tb).Rows(i).Item("number").ToString.IndexOf("*") <> -1 Then
                        Dim numberall As New ArrayList
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "เต็ง")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "โต๊ด")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "ลอง")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "แม่")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "ปีก")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "นานต์")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "ตอง")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "โต๊ดเสียง")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "ท้าลอย")
                        numberall.Add(data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) & "เสี่ยว")
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "เต็ง" Then
                            numberall.Add("เต็ง" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "โต๊ด" Then
                            numberall.Add("โต๊ด" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "ลอง" Then
                            numberall.Add("ลอง" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "แม่" Then
                            numberall.Add("แม่" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "ปีก" Then
                            numberall.Add("ปีก" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "นานต์" Then
                            numberall.Add("นานต์" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "ตอง" Then
                            numberall.Add("ตอง" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "โต๊ดเสียง" Then
                            numberall.Add("โต๊ดเสียง" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "ท้าลอย" Then
                            numberall.Add("ท้าลอย" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        If data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0) <> "เสี่ยว" Then
                            numberall.Add("เสี่ยว" & data_show.Tables(tb).Rows(i).Item("number").ToString.Chars(0))
                        End If
                        For j As Integer = 0 To numberall.Count - 1
                            Panel2.Controls(CInt(numberall(j))).Name = CDec(Panel2.Controls(CInt(numberall(j))).Name) + single_up
                        Next
                    Else
                        ' A plain two-digit number in a set other than "2ตัวบน" is handled like
                        ' the upper case: single_up goes to its own position.
                        If IsNumeric(number) Then
                            Panel2.Controls(CInt(number)).Name = CDec(Panel2.Controls(CInt(number)).Name) + single_up
                        End If
                    End If

                    ' Runs after the single_up branch, so a row can update two controls. Example:
                    ' number "37", single_up 50, single_down 20, control 37 Name "100" and control
                    ' 73 Name "0" leave "150" and "20".
                    If indexnumber <> "" Then
                        If IsNumeric(indexnumber) Then
                            ' The Decimal sum is written back into Name through implicit
                            ' conversion to text, which the next CDec on that control reads again.
                            Panel2.Controls(CInt(indexnumber)).Name = CDec(Panel2.Controls(CInt(indexnumber)).Name) + single_down
                        End If
                    End If
                End If
            End If
        Next
    End Sub


End Class
