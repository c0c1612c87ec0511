' Totals the amounts in the rows of one table in data_local into the second column of the L2up
' list, using the integer value of each two-character number as the index of its list item.
' LOAD2UP reads the rows once. It keeps only rows whose number text is two characters long and
' whose type column equals demo_2undown_run_number. Each kept row becomes one or more numeric
' keys, and its amount is added to the decimal text already held in SubItems(1) of each key's
' item. The class-level string fields supply the table and column names and the marker and prefix
' texts used for matching and expansion, so they must be set before LOAD2UP runs.
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' tb_tmp names the table in data_local, and tb_tmp_rand, field_moneys, field_moneys2,
    ''' field_type_no and field_kind name its columns. The demo_, digit and type_ fields are texts
    ''' that the row's number is compared with, searched for, or joined to in order to build keys.
    ''' </summary>
    Dim demo_2double, demo_2undown_run_number, demo_2upDn, demo_2upDn_run_number, demo_5up_run_number, demo_dn2_run_number, demo_dn2_up_run_number, demo_up2_dn_run_number, demo_up2_run_number, demo_updn_run_number, demo_updn_sum_run_number, digit1_run_number, digit2_run_number, digit3_run_number, field_kind, field_moneys, field_moneys2, field_type_no, tb_tmp, tb_tmp_rand, type_2down, type_2upDn As String


    ''' <summary>
    ''' Running this more than once adds the same rows again, because it only adds to the existing
    ''' totals. Every key it builds must convert with CInt to an index inside L2up.Items, and
    ''' SubItems(1) must already hold text that CDec can read.
    ''' </summary>
    Public Sub LOAD2UP()
        PanelEx1.Text = "เลขเด่น 2 ตัวบน"
        ' L2upMoney is the row's main amount, R2up is the amount for the reversed number, and
        ' R2up2down holds that reversed number.
        Dim x As Integer, Z1 As String, L2upMoney As Decimal, R2up As Decimal, R2up2down As String, r1 As Integer
        Dim L2Items As ArrayList, S2Items As ArrayList, S12up As ArrayList, S22up As ArrayList

        For x = 0 To data_local.Tables(tb_tmp).Rows.Count - 1
            Z1 = data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand) 'ข้อมูล 2 บน
            ' These values are reset on every row because they are declared outside the loop.
            ' Without the reset, a row with no second amount would post the previous row's
            ' reversed number again.
            R2up2down = "" 'ข้อมูล 2 ล่าง
            L2upMoney = 0 'ยอดเงิน 2 บน
            R2up = 0 'ยอดเงิน 2 ล่าง
            ' An empty or DBNull cell gives an empty string from ToString, so a missing amount
            ' stays 0 and the row adds nothing instead of failing the conversion.
            If data_local.Tables(tb_tmp).Rows(x).Item(field_moneys).ToString <> "" Then L2upMoney = data_local.Tables(tb_tmp).Rows(x).Item(field_moneys)
            If data_local.Tables(tb_tmp).Rows(x).Item(field_moneys2).ToString <> "" Then R2up = data_local.Tables(tb_tmp).Rows(x).Item(field_moneys2)

            ' Rows whose number text is not exactly two characters are ignored. This is also why
            ' the Chars(0) and Chars(1) reads below are always in range.
            If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Length = 2 Then
                ' The GoTo jumps to the label just before Next, which skips the rest of the row.
                If data_local.Tables(tb_tmp).Rows(x).Item(field_type_no).ToString <> demo_2undown_run_number Then GoTo ENDTOPKEEP
                ' Rows of kind type_2down post only to their own number, with no reversal and no
                ' pattern expansion.
                If data_local.Tables(tb_tmp).Rows(x).Item(field_kind).ToString = type_2down Then
                    If IsNumeric(Z1) Then L2up.Items(CInt(Z1)).SubItems(1).Text = CDec(L2up.Items(CInt(Z1)).SubItems(1).Text) + L2upMoney
                Else
                    ' The reversed number is kept only when a second amount exists and the text
                    ' contains neither marker. For example, "47" with a filled second amount gives
                    ' "74", which receives R2up at the end of the row.
                    If data_local.Tables(tb_tmp).Rows(x).Item(field_moneys2).ToString <> "" And data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.IndexOf(demo_2upDn) = -1 And data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.IndexOf(demo_5up_run_number) = -1 Then R2up2down = data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1) & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0)
                    ' A row equal to demo_2double expands into ten keys. These are the
                    ' demo_2upDn_run_number prefix followed by itself, then the same prefix
                    ' followed by each digit 1 to 9.
                    If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString = demo_2double Then
                        L2Items = New ArrayList
                        L2Items.Add(demo_2upDn_run_number & demo_2upDn_run_number)
                        L2Items.Add(demo_2upDn_run_number & "1")
                        L2Items.Add(demo_2upDn_run_number & "2")
                        L2Items.Add(demo_2upDn_run_number & "3")
                        L2Items.Add(demo_2upDn_run_number & "4")
                        L2Items.Add(demo_2upDn_run_number & "5")
                        L2Items.Add(demo_2upDn_run_number & "6")
                        L2Items.Add(demo_2upDn_run_number & "7")
                        L2Items.Add(demo_2upDn_run_number & "8")
                        L2Items.Add(demo_2upDn_run_number & "9")
                        For r1 = 0 To L2Items.Count - 1
                            'ผลรวม 2 ตัว บนล่างต่อเลขแต่ละเลข
                            L2up.Items(CInt(L2Items(r1))).SubItems(1).Text = CDec(L2up.Items(CInt(L2Items(r1))).SubItems(1).Text) + L2upMoney
                        Next
                    ElseIf data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.IndexOf(demo_2upDn) = 0 Then
                        ' When demo_2upDn starts the text, the second character stays fixed. It is
                        ' joined after each of the ten prefix fields, giving ten keys that differ
                        ' in their first position.
                        S2Items = New ArrayList
                        S2Items.Add(demo_2upDn_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(demo_up2_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(demo_up2_dn_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(demo_dn2_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(demo_dn2_up_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(demo_updn_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(demo_updn_sum_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(digit1_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(digit2_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))
                        S2Items.Add(digit3_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(1))

                        For r1 = 0 To S2Items.Count - 1
                            'ผลรวม 2 ตัว บนล่างต่อเลขแต่ละเลข
                            L2up.Items(CInt(S2Items(r1))).SubItems(1).Text = CDec(L2up.Items(CInt(S2Items(r1))).SubItems(1).Text) + L2upMoney
                        Next
                    ElseIf data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.IndexOf(demo_2upDn) = 1 Then
                        ' When demo_2upDn is the second character, the first character stays
                        ' fixed. It is placed before each of the ten fields, giving ten keys that
                        ' differ in their last position.
                        S12up = New ArrayList
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_2upDn_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_up2_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_up2_dn_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_dn2_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_dn2_up_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_updn_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_updn_sum_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & digit1_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & digit2_run_number)
                        S12up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & digit3_run_number)
                        For r1 = 0 To S12up.Count - 1
                            'ผลรวม 2 ตัว บนล่างต่อเลขแต่ละเลข
                            L2up.Items(CInt(S12up(r1))).SubItems(1).Text = CDec(L2up.Items(CInt(S12up(r1))).SubItems(1).Text) + L2upMoney
                        Next
                    ElseIf data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.IndexOf(demo_5up_run_number) <> -1 Then
                        ' A row containing demo_5up_run_number posts to every key that holds its
                        ' first character in either position. First, ten keys are built with that
                        ' character in front.
                        S22up = New ArrayList
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_2upDn_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_up2_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_up2_dn_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_dn2_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_dn2_up_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_updn_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & demo_updn_sum_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & digit1_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & digit2_run_number)
                        S22up.Add(data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) & digit3_run_number)
                        ' Each reversed key is added only when the row's first character differs
                        ' from that field. When they are equal, both orders give the same key, so
                        ' skipping it stops that number from receiving the amount twice.
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> demo_2upDn_run_number Then
                            S22up.Add(demo_2upDn_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> demo_up2_run_number Then
                            S22up.Add(demo_up2_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> demo_up2_dn_run_number Then
                            S22up.Add(demo_up2_dn_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> demo_dn2_run_number Then
                            S22up.Add(demo_dn2_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> demo_dn2_up_run_number Then
                            S22up.Add(demo_dn2_up_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> demo_updn_run_number Then
                            S22up.Add(demo_updn_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> demo_updn_sum_run_number Then
                            S22up.Add(demo_updn_sum_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> digit1_run_number Then
                            S22up.Add(digit1_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> digit2_run_number Then
                            S22up.Add(digit2_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        If data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0) <> digit3_run_number Then
                            S22up.Add(digit3_run_number & data_local.Tables(tb_tmp).Rows(x).Item(tb_tmp_rand).ToString.Chars(0))
                        End If
                        ' The expanded list can hold up to twenty keys. Each key receives the full
                        ' L2upMoney, so the row's amount is not split between them.
                        For r1 = 0 To S22up.Count - 1
                            'ผลรวม 2 ตัว บนล่างต่อเลขแต่ละเลข
                            L2up.Items(CInt(S22up(r1))).SubItems(1).Text = CDec(L2up.Items(CInt(S22up(r1))).SubItems(1).Text) + L2upMoney
                        Next
                    Else
                        ' A plain number that matches no pattern posts only to its own index. Text
                        ' that is not numeric is skipped.
                        If IsNumeric(Z1) Then L2up.Items(CInt(Z1)).SubItems(1).Text = CDec(L2up.Items(CInt(Z1)).SubItems(1).Text) + L2upMoney
                    End If
                    ' The reverse amount is posted after the main amount. It goes to the swapped
                    ' index, so "47" adds R2up to item 74 while L2upMoney went to item 47.
                    If R2up2down <> "" Then
                        If IsNumeric(R2up2down) Then L2up.Items(CInt(R2up2down)).SubItems(1).Text = CDec(L2up.Items(CInt(R2up2down)).SubItems(1).Text) + R2up
                    End If
                End If
            End If
' This is the target of the type filter's GoTo. Sitting directly before Next, it lets a filtered
' row move on to the next one.
ENDTOPKEEP:
        Next

    End Sub


End Class
