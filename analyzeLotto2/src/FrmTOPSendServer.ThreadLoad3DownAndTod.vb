' Totals amounts per number from the rows of the tb_keep table in data_local into three shared
' arrays, arr3down, arr2tod and arr3tod, with one routine for each array. Each routine makes one
' pass over the rows and picks rows by the length of the fld_no3 text and by the rule columns. It
' adds row amounts into the array slot indexed by the number and sets its own ok flag once the
' pass ends. When CUT_MODE equals the text cut_arr2tod, the two tod routines take ready pairs from
' arr2TODkeep or arr3TODkeep instead of scanning rows. The arrays are only ever added to, so
' running a routine twice without clearing its array counts every amount twice.
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each NameOf field holds its own name as text, so cutRule_22 is the string "cutRule_22".
    ''' These texts are used as the table name, the column names and the rule values that row data
    ''' is matched against.
    ''' </summary>
    Private ReadOnly cut_arr2tod As String = NameOf(cut_arr2tod)
    Private ReadOnly cutRule_22 As String = NameOf(cutRule_22)
    Private ReadOnly cutRule_33 As String = NameOf(cutRule_33)
    Private ReadOnly cutRule_3down As String = NameOf(cutRule_3down)
    ''' <summary>
    ''' A Boolean cell's ToString gives this text or "True", which is how the rule3 checks below
    ''' match such cells.
    ''' </summary>
    Private ReadOnly false_Renamed As String = "False"
    Private ReadOnly fld_g7down As String = NameOf(fld_g7down)
    Private ReadOnly fld_g7up As String = NameOf(fld_g7up)
    Private ReadOnly fld_no3 As String = NameOf(fld_no3)
    Private ReadOnly fld_rule As String = NameOf(fld_rule)
    Private ReadOnly fld_rule3 As String = NameOf(fld_rule3)
    Private ReadOnly rule3_two_side As String = NameOf(rule3_two_side)
    Private ReadOnly tb_keep As String = NameOf(tb_keep)
    Private ReadOnly true_Renamed As String = "True"

    ''' <summary>
    ''' Adds three-character rows into arr3down. The fld_g7up amount goes to the number itself
    ''' unless rule3 is True. The fld_g7down amount goes to the number's other digit orders when
    ''' rule3 is False, or to the number itself when rule3 is True.
    ''' </summary>
    Sub thLoad3Down()
        Dim tmpdata As DataSet = data_local
        Dim ti As Integer
        For ti = 0 To tmpdata.Tables(tb_keep).Rows.Count - 1
            Dim tmpNO3 As String = tmpdata.Tables(tb_keep).Rows(ti)(fld_no3)
            Dim tmpNO2 As String = ""
            ' tmpg6up receives fld_g7up and tmpg7up receives fld_g7down; an empty cell leaves the
            ' value at zero.
            Dim tmpg6up As Decimal = 0
            Dim tmpg7up As Decimal = 0
            If tmpdata.Tables(tb_keep).Rows(ti)(fld_g7up).ToString <> "" Then
                tmpg6up = tmpdata.Tables(tb_keep).Rows(ti)(fld_g7up)
            End If
            If tmpdata.Tables(tb_keep).Rows(ti)(fld_g7down).ToString <> "" Then
                tmpg7up = tmpdata.Tables(tb_keep).Rows(ti)(fld_g7down)
            End If

            ' Only numbers of exactly three characters are used; any other length falls through
            ' the empty Then branch.
            If tmpdata.Tables(tb_keep).Rows(ti)(fld_no3).ToString.Length <> 3 Then 'ไม่0
            Else
                ' A row goes on if its rule is cutRule_3down or its rule3 is True; every other row
                ' skips to the next one.
                If tmpdata.Tables(tb_keep).Rows(ti)(fld_rule).ToString <> cutRule_3down Then
                    If tmpdata.Tables(tb_keep).Rows(ti)(fld_rule3).ToString <> true_Renamed Then Continue For
                End If
                ' Rows with rule3 True get nothing here; their fld_g7down amount is added to the
                ' number itself further down.
                If IsNumeric(tmpdata.Tables(tb_keep).Rows(ti)(fld_no3)) And tmpdata.Tables(tb_keep).Rows(ti)(fld_rule3).ToString <> true_Renamed Then
                    'ได้สองส่วน
                    arr3down(CInt(tmpNO3)) = CDec(arr3down(CInt(tmpNO3))) + tmpg6up
                End If
                If tmpdata.Tables(tb_keep).Rows(ti)(fld_rule3).ToString = false_Renamed And tmpg7up <> 0 Then
                    'กรณี กลับเบิ้ล
                    Dim chkg7up As Decimal = 0
                    Dim isdb As Boolean = False
                    Dim no01 As String = tmpNO3.Chars(0)
                    Dim no02 As String = tmpNO3.Chars(1)
                    Dim no03 As String = tmpNO3.Chars(2)

                    ' A repeated digit leaves only three distinct orders, so n3 puts the single
                    ' digit first and the pair after it. Example: 121 gives n3 = 211 and the list
                    ' 211, 121, 112.
                    If no01 = no02 Or no01 = no03 Or no02 = no03 Then isdb = True
                    Dim AL_kp As New ArrayList
                    If isdb = True Then
                        Dim n3 As String = ""
                        If no01 = no02 Then
                            n3 = no03 & no01 & no01
                        ElseIf no01 = no03 Then
                            n3 = no02 & no01 & no01
                        ElseIf no02 = no03 Then
                            n3 = no01 & no02 & no02
                        End If
                        AL_kp.Add(n3(0) & n3(1) & n3(2))
                        AL_kp.Add(n3(1) & n3(0) & n3(2))
                        AL_kp.Add(n3(2) & n3(1) & n3(0))
                    Else
                        ' Three different digits give all six orders, e.g. 123, 132, 213, 231,
                        ' 312, 321.
                        AL_kp.Add(no01 & no02 & no03)
                        AL_kp.Add(no01 & no03 & no02)
                        AL_kp.Add(no02 & no01 & no03)
                        AL_kp.Add(no02 & no03 & no01)
                        AL_kp.Add(no03 & no01 & no02)
                        AL_kp.Add(no03 & no02 & no01)
                    End If

                    Dim ta2 As Integer
                    For ta2 = 0 To AL_kp.Count - 1
                        ' The row's own number is skipped, so 121 adds to 211 and 112 only. For
                        ' 111 all three entries equal the number, so nothing is added.
                        If AL_kp(ta2) = tmpNO3 Then
                            'คนซ้ำกัน
                        Else
                            arr3down(CInt(AL_kp(ta2))) = CDec(arr3down(CInt(AL_kp(ta2)))) + tmpg7up
                        End If
                    Next
                End If
                ' With rule3 True, the fld_g7down amount lands on the number itself rather than on
                ' its other orders.
                If tmpdata.Tables(tb_keep).Rows(ti)(fld_rule3).ToString = true_Renamed And tmpg7up <> 0 Then
                    arr3down(CInt(tmpNO3)) = CDec(arr3down(CInt(tmpNO3))) + tmpg7up
                End If
            End If
        Next
        ok3down = True
    End Sub

    ''' <summary>
    ''' Fills arr2tod either from the ready pairs in arr2TODkeep or from two-character rows of
    ''' tb_keep whose rule is cutRule_22.
    ''' </summary>
    Sub thLoad2Tod()
        Dim tmpdata As DataSet = data_local
        If CUT_MODE = cut_arr2tod Then 'ใช้วิธีเฉพาะ
            ' Each entry holds the number at index 0 and the amount text at index 1; the value
            ' Cdec2 returns for the amount is added to that slot, and the row scan is skipped.
            For t5 = 0 To arr2TODkeep.Count - 1
                Dim tmp00 As String = arr2TODkeep(t5)(0)
                Dim tmp01 As String = arr2TODkeep(t5)(1)
                arr2tod(CInt(tmp00)) = CDec(arr2tod(CInt(tmp00))) + Cdec2(tmp01, False)
            Next
            ok2tod = True
            Exit Sub
        End If
        Dim tmpcount As Integer = tmpdata.Tables(tb_keep).Rows.Count - 1
        For ti = 0 To tmpcount
            Dim tmpno2 As String = tmpdata.Tables(tb_keep).Rows(ti)(fld_no3)
            Dim exp_no2_sort As String = ""
            Dim tmpg7up As Decimal = 0
            Dim tmpg7down As Decimal = 0


            If tmpdata.Tables(tb_keep).Rows(ti)(fld_g7up).ToString <> "" Then
                tmpg7up = tmpdata.Tables(tb_keep).Rows(ti)(fld_g7up)
            End If
            If tmpdata.Tables(tb_keep).Rows(ti)(fld_g7down).ToString <> "" Then
                tmpg7down = tmpdata.Tables(tb_keep).Rows(ti)(fld_g7down)
            End If


            ' Only two-character numbers count here, and only when their rule is cutRule_22.
            If tmpdata.Tables(tb_keep).Rows(ti)(fld_no3).ToString.Length <> 2 Then 'โต๊ดสองเลข
            Else
                If tmpdata.Tables(tb_keep).Rows(ti)(fld_rule).ToString <> cutRule_22 Then Continue For
                If IsNumeric(tmpno2) Then
                    ' The slot index is whatever SortString returns for the number, and only the
                    ' fld_g7up amount is added.
                    tmpno2 = SortString(tmpno2)
                    arr2tod(CInt(tmpno2)) = CDec(arr2tod(CInt(tmpno2))) + tmpg7up
                End If
            End If
        Next
        ok2tod = True
    End Sub

    ''' <summary>
    ''' Fills arr3tod from arr3TODkeep the same way thLoad2Tod uses arr2TODkeep, or else from rows
    ''' of three or more characters whose rule is cutRule_22 or cutRule_33.
    ''' </summary>
    Sub thLoad3Tod()
        Dim tmpdata As DataSet = data_local
        If CUT_MODE = cut_arr2tod Then 'ใช้วิธีเฉพาะ
            For t5 = 0 To arr3TODkeep.Count - 1
                Dim tmp00 As String = arr3TODkeep(t5)(0)
                Dim tmp01 As String = arr3TODkeep(t5)(1)
                arr3tod(CInt(tmp00)) = CDec(arr3tod(CInt(tmp00))) + Cdec2(tmp01, False)
            Next
            ok3tod = True
            Exit Sub
        End If
        Dim tmpcount As Integer = tmpdata.Tables(tb_keep).Rows.Count - 1
        For ti = 0 To tmpcount
            Dim tmpno3 As String = tmpdata.Tables(tb_keep).Rows(ti)(fld_no3)
            Dim tmptod As String = ""
            Dim exp_3sort As String
            Dim tmpg7up As Decimal = 0
            Dim tmpg7down As Decimal = 0
            If tmpdata.Tables(tb_keep).Rows(ti)(fld_g7up).ToString <> "" Then
                tmpg7up = tmpdata.Tables(tb_keep).Rows(ti)(fld_g7up)
            End If
            If tmpdata.Tables(tb_keep).Rows(ti)(fld_g7down).ToString <> "" Then
                tmpg7down = tmpdata.Tables(tb_keep).Rows(ti)(fld_g7down)
            End If
            If tmpdata.Tables(tb_keep).Rows(ti)(fld_no3).ToString.Length < 3 Then 'โต๊ดสองเลข
            Else
                If tmpdata.Tables(tb_keep).Rows(ti)(fld_rule).ToString <> cutRule_22 And tmpdata.Tables(tb_keep).Rows(ti)(fld_rule).ToString <> cutRule_33 Then Continue For
                If tmpdata.Tables(tb_keep).Rows(ti)(fld_no3).ToString.Length = 3 Then
                    ' Under cutRule_33, a three-character row adds its fld_g7down amount only when
                    ' rule3 is rule3_two_side. Under cutRule_22 it adds fld_g7up. Any other
                    ' cutRule_33 row adds nothing.
                    If tmpdata.Tables(tb_keep).Rows(ti)(fld_rule).ToString = cutRule_33 And tmpdata.Tables(tb_keep).Rows(ti)(fld_rule3).ToString = rule3_two_side Then
                        'ได้สองส่วน
                        If IsNumeric(tmpno3) Then
                            tmpno3 = SortString(tmpno3)
                            arr3tod(CInt(tmpno3)) = CDec(arr3tod(CInt(tmpno3))) + tmpg7down
                        End If 'อ.ตัดตัวตรง ประตุเดียว
                    ElseIf tmpdata.Tables(tb_keep).Rows(ti)(fld_rule).ToString = cutRule_22 Then
                        If IsNumeric(tmpno3) Then
                            tmpno3 = SortString(tmpno3)
                            arr3tod(CInt(tmpno3)) = CDec(arr3tod(CInt(tmpno3))) + tmpg7up
                        End If
                    Else
                        'ตัดเฉพาะ
                    End If

                Else
                    ' A longer number is split into every distinct set of three digits taken from
                    ' three different positions, with each set written in sorted order.
                    If IsNumeric(tmpno3) Then
                        Dim ALs As New ArrayList
                        For t7 = 0 To tmpno3.Length - 1
                            Dim tmps As String = ""
                            For t8 = 0 To tmpno3.Length - 1
                                tmps = t7
                                Dim isadd As Boolean = False
                                For t9 = 0 To tmps.Length - 1
                                    ' Comparing position digits as text rejects a t8 equal to t7;
                                    ' the t10 check below likewise rejects a repeat of t7 or t8.
                                    If tmps.Chars(t9) = t8.ToString Then
                                        isadd = True
                                    End If
                                Next
                                If isadd = False Then
                                    For t10 = 0 To tmpno3.Length - 1
                                        tmps = t7 & t8
                                        Dim isadd2 As Boolean = False
                                        For t11 = 0 To tmps.Length - 1
                                            If tmps.Chars(t11) = t10.ToString Then
                                                isadd2 = True
                                            End If
                                        Next
                                        If isadd2 = False Then
                                            tmps &= t10
                                            ' tmps first holds three positions such as "021" and
                                            ' is then replaced by the digits found at those
                                            ' positions.
                                            tmps = tmpno3(CInt(tmps.Chars(0).ToString)) & tmpno3(CInt(tmps.Chars(1).ToString)) & tmpno3(CInt(tmps.Chars(2).ToString))
                                            Dim arr_dat() As String = New String() {tmps(0), tmps(1), tmps(2)}
                                            System.Array.Sort(arr_dat)
                                            tmps = ""
                                            For Each s As String In arr_dat
                                                tmps &= s
                                            Next
                                            ' Duplicate sets are dropped, so 1123 yields only 112,
                                            ' 113 and 123, and 1234 yields 123, 124, 134 and 234.
                                            Dim isaled As Boolean = False
                                            For t06 = 0 To ALs.Count - 1
                                                If ALs(t06) = tmps Then
                                                    isaled = True
                                                End If
                                            Next
                                            If isaled = False Then ALs.Add(tmps)
                                        End If
                                    Next
                                End If
                            Next
                        Next
                        For t06 = 0 To ALs.Count - 1
                            exp_3sort = ALs(t06)
                            ' The fld_g7up amount is split evenly across the sets, and
                            ' Convert.ToInt32 rounds each share to a whole number with halves
                            ' going to even. So 100 over 4 sets gives 25 each, 10 over 4 gives 2,
                            ' and 100 over 3 gives 33.
                            arr3tod(CInt(exp_3sort)) = CDec(arr3tod(CInt(exp_3sort))) + Convert.ToInt32(tmpg7up / ALs.Count)
                        Next
                    End If
                End If

            End If
        Next
        ' As with ok3down and ok2tod, this flag is set only after the whole pass has been added.
        ok3tod = True
    End Sub

End Class
