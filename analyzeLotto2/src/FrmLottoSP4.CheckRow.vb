' Checks and saves one edited row of the grid DG after a cell edit. CHKROW first cleans the row,
' blanking it or just its columns 4 and 5 when the entry does not fit. Then, depending on the
' edited column and keychange, it inserts the row into the MySQL table lotto_buy and the local
' cache data_local.DataInDB under a new time-based id in column 6, or updates both under the row's
' existing id. A row whose number is emptied is deleted from table and cache by that id. Last,
' rules chosen by MODE trim the row again, and SqlLiteralText escapes values placed inside quoted
' SQL text.
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Security.Cryptography
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Works only on the first row (r1) and first column (c1) of the edited range. Column 1 is
    ''' stored as number, 3 as price1, 4 as price2, 5 as price3 and 6 as row_id; 7 to 9 are flags. A
    ''' row whose column 1 holds one of the markers UP, DOWN, TOD or GROUP is left untouched.
    ''' </summary>
    Sub CHKROW(ByVal CCC As C1.Win.C1FlexGrid.CellRange)
        Dim row As Integer
        If DG.Item(CCC.r1, 1) <> UP AndAlso DG.Item(CCC.r1, 1) <> DOWN AndAlso DG.Item(CCC.r1, 1) <> TOD AndAlso DG.Item(CCC.r1, 1) <> GROUP Then
            ' LAST_NUMBER is taken before any clearing below, so it keeps the number as typed even
            ' when the row is then blanked.
            LAST_NUMBER = DG.Item(CCC.r1, 1)

            ' A number without anything in column 2 is not kept: all nine columns, id included,
            ' are blanked, and the row then takes the empty-number branch below. Example: "12"
            ' with column 2 empty ends fully blank.
            If DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 2) = "" Then
                DG.Item(CCC.r1, 1) = ""
                DG.Item(CCC.r1, 2) = ""
                DG.Item(CCC.r1, 3) = ""
                DG.Item(CCC.r1, 4) = ""
                DG.Item(CCC.r1, 5) = ""
                DG.Item(CCC.r1, 6) = ""
                DG.Item(CCC.r1, 7) = ""
                DG.Item(CCC.r1, 8) = ""
                DG.Item(CCC.r1, 9) = ""

            End If
            ' The text "0" in either stake column is replaced by the integer 0 before COL5_CHK
            ' sees the row.
            If DG.Item(CCC.r1, 3) = "0" Then DG.Item(CCC.r1, 3) = 0
            If DG.Item(CCC.r1, 5) = "0" Then DG.Item(CCC.r1, 5) = 0
            COL5_CHK(CCC.r1, CCC.c1)

            ' An empty number means the row is being removed.
            If DG.Item(CCC.r1, 1) = "" Then
                If CStr(DG.Item(CCC.r1, 6)) <> "" Then

                    ' Removes only this user's rows from the last 90 days by row id.
                    connect("delete from lotto_buy where date(time)>=subdate(curdate(),INTERVAL 90 DAY) and row_id='" & SqlLiteralText(DG.Item(CCC.r1, 6)) & "' and user='" & SqlLiteralText(com_use.Text) & "'")

                    ' The cache keeps the id in C_time. Quotes are doubled because
                    ' DataTable.Select takes a filter expression, not SQL. Every match is marked
                    ' deleted, then AcceptChanges drops them from the table together; this cache
                    ' step has no date or user condition.
                    Dim sdr() As DataRow = data_local.DataInDB.Select("C_time='" & Convert.ToString(DG.Item(CCC.r1, 6)).Replace("'", "''") & "'")
                    If sdr IsNot Nothing AndAlso sdr.Length > 0 Then
                        For row = 0 To sdr.Length - 1
                            sdr(row).Delete()
                        Next
                        data_local.DataInDB.AcceptChanges()
                    End If

                End If
                ' Column 1 is already empty, so clearing 2 to 9 leaves a fully blank row.
                DG.Item(CCC.r1, 2) = ""
                DG.Item(CCC.r1, 3) = ""
                DG.Item(CCC.r1, 4) = ""
                DG.Item(CCC.r1, 5) = ""
                DG.Item(CCC.r1, 6) = ""
                DG.Item(CCC.r1, 7) = ""
                DG.Item(CCC.r1, 8) = ""
                DG.Item(CCC.r1, 9) = ""

                ' The blank row is removed only when the row below holds a number. When r1 is the
                ' last row, reading r1+1 throws and the catch swallows it, so the blank row stays;
                ' it also stays when the row below is blank.
                Try
                    If DG.Item(CCC.r1 + 1, 1) <> "" Then
                        DG.RemoveItem(CCC.r1)
                    End If
                Catch ex As Exception

                End Try
            Else
                ' This and the next four rules drop the mode and second stake (columns 4 and 5)
                ' when the entry cannot carry them: number equal to "บน", a "*" at position 0 or
                ' 1, any "-", or no second stake.
                If DG.Item(CCC.r1, 1) = "บน" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

                ' IndexOf is zero-based: "*12" matches here, "1*2" matches the next test, and
                ' "12*" matches neither.
                If DG.Item(CCC.r1, 1).ToString.IndexOf("*") = 0 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                If DG.Item(CCC.r1, 1).ToString.IndexOf("*") = 1 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

                If DG.Item(CCC.r1, 1).ToString.IndexOf("-") <> -1 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

                ' With no second stake, a mode left alone in column 4 is dropped as well.
                If DG.Item(CCC.r1, 5).ToString = "" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If



                ' Mode "o" (lower case only in this test) is kept only with a three-character
                ' number: "123" keeps it, "12" loses columns 4 and 5.
                If CStr(DG.Item(CCC.r1, 4)) = "o" Then
                    If CStr(DG.Item(CCC.r1, 1)).Length <> 3 Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""

                    End If
                End If
                ' A lone "*" is not an entry, so the whole row is blanked; the "*" rule above has
                ' already cleared 4 and 5 for it.
                If DG.Item(CCC.r1, 1) = "*" Then
                    DG.Item(CCC.r1, 1) = ""
                    DG.Item(CCC.r1, 2) = ""
                    DG.Item(CCC.r1, 3) = ""
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                    DG.Item(CCC.r1, 6) = ""
                    DG.Item(CCC.r1, 7) = ""
                    DG.Item(CCC.r1, 8) = ""
                    DG.Item(CCC.r1, 9) = ""

                End If

            End If
            ' First save of a row: the edited column is 3 and no stake was typed, so "*" is
            ' written as the stake. The old id is kept in XNUM before a fresh one is written,
            ' because the choice between insert and update depends on it.
            If DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) = "" And CCC.c1 = 3 Then
                Dim XNUM As String = DG.Item(CCC.r1, 6)
                DG.Item(CCC.r1, 3) = "*"
                ' New id: the current time as 12-hour hh:mm:ss, with RANDOM_ALL appended to the
                ' format pattern itself, so Format reads RANDOM_ALL as pattern text too. This id
                ' links the grid row, lotto_buy.row_id and the cache C_time.
                DG.Item(CCC.r1, 6) = Format(Date.Now, "hh:mm:ss" & RANDOM_ALL)
                ' Flags 7 to 9 start at "N"; column 9 becomes "Y" only on the update path.
                DG.Item(CCC.r1, 7) = "N"
                DG.Item(CCC.r1, 8) = "N"
                DG.Item(CCC.r1, 9) = "N"
                Dim row_mode As String = ""
                ' row_mode follows Label1.Text, not the MODE field used by the trimming at the
                ' end; a label matching none of the four markers saves an empty row_mode.
                If Label1.Text = UP Then
                    row_mode = "บน"
                ElseIf Label1.Text = DOWN Then
                    row_mode = "ล่าง"
                ElseIf Label1.Text = TOD Then
                    row_mode = "เต็ง"
                ElseIf Label1.Text = GROUP Then
                    row_mode = "กลุ่ม"
                End If
                ตรวจสอบเลขปิด(CCC.r1)
                ' An empty XNUM means the row was never stored, so it is inserted; otherwise the
                ' stored row is updated under its old id.
                If XNUM = "" Then

                    ' op is always "N". Every other value passes through SqlLiteralText because it
                    ' lands between quotes in this text.
                    Dim insert_phase1 As String = "insert into lotto_buy(number,price1,price2,price3,row_mode,user,pers_id,buy_phase,row_id,op) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}')"
                    Dim sqlins = String.Format(insert_phase1, SqlLiteralText(DG.Item(CCC.r1, 1)), SqlLiteralText(DG.Item(CCC.r1, 3)), SqlLiteralText(DG.Item(CCC.r1, 4)), SqlLiteralText(DG.Item(CCC.r1, 5)), SqlLiteralText(row_mode), SqlLiteralText(com_use.Text), SqlLiteralText(รหัสบุคคล), SqlLiteralText(แผ่นที่), SqlLiteralText(DG.Item(CCC.r1, 6)), "N")
                    connect(sqlins)
                    ' The same values go into the local cache, where the update paths later find
                    ' the row by C_time.
                    data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), row_mode, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "N", "N")
                    ' n is set to the .wav name just before StartThreadSound, which takes no
                    ' argument; every insert and update is followed by this pair.
                    n = "01.wav"
                    StartThreadSound()
                Else
                    ' The saved row takes the edited number, stakes and mode under its id, which the
                    ' grid and the cache keep.
                    Dim update_row As String = "update lotto_buy set number=@p0,price1=@p1,price2=@p2,price3=@p3,row_mode=@p4,pers_id=@p5,buy_phase=@p6 where row_id=@p7 and user=@p8"
                    ' The nine values follow the order @p0 to @p8, the last two being the old id
                    ' and the user for the WHERE, so only this user's row with that id changes.
                    connect(update_row, Convert.ToString(DG.Item(CCC.r1, 1)), Convert.ToString(DG.Item(CCC.r1, 3)), Convert.ToString(DG.Item(CCC.r1, 4)), Convert.ToString(DG.Item(CCC.r1, 5)), row_mode, รหัสบุคคล, แผ่นที่, XNUM, com_use.Text)
                    ' Undoes the fresh id written above: an updated row keeps its original id, so
                    ' grid, table and cache still agree.
                    DG.Item(CCC.r1, 6) = XNUM
                    DG.Item(CCC.r1, 9) = "Y"
                    n = "01.wav"
                    StartThreadSound()
                    ' Linear scan of the cache for the first row whose C_time equals the old id;
                    ' only that row changes. C_time ends as it started, since column 6 was just
                    ' set back to XNUM.
                    For row = 0 To data_local.DataInDB.Rows.Count - 1
                        If data_local.DataInDB.Rows(row).Item("C_time") = XNUM Then
                            data_local.DataInDB.Rows(row).Item("N1") = DG.Item(CCC.r1, 1)
                            data_local.DataInDB.Rows(row).Item("Price1") = DG.Item(CCC.r1, 3)
                            data_local.DataInDB.Rows(row).Item("Mode") = DG.Item(CCC.r1, 4)
                            data_local.DataInDB.Rows(row).Item("Price2") = DG.Item(CCC.r1, 5)
                            data_local.DataInDB.Rows(row).Item("Chanel") = row_mode
                            data_local.DataInDB.Rows(row).Item("C_Com") = com_use.Text
                            data_local.DataInDB.Rows(row).Item("C_Cust") = รหัสบุคคล
                            data_local.DataInDB.Rows(row).Item("C_Page") = แผ่นที่
                            data_local.DataInDB.Rows(row).Item("C_time") = DG.Item(CCC.r1, 6)
                            Exit For
                        End If
                    Next
                End If
                ' The row that the block above has just filled with "*" and saved is not saved a
                ' second time by the passes below.
            ElseIf CCC.c1 = 3 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                ' Re-save after an edit of column 3 on a row that already has a stake; nothing is
                ' written unless keychange is True. The steps match the first-save block, except
                ' that the stake is left as typed.
                If keychange = True Then
                    Dim xnum As String = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "hh:mm:ss" & RANDOM_ALL)
                    DG.Item(CCC.r1, 7) = "N"
                    DG.Item(CCC.r1, 8) = "N"
                    DG.Item(CCC.r1, 9) = "N"
                    Dim row_mode As String = ""
                    If Label1.Text = UP Then
                        row_mode = "บน"
                    ElseIf Label1.Text = DOWN Then
                        row_mode = "ล่าง"
                    ElseIf Label1.Text = TOD Then
                        row_mode = "เต็ง"
                    ElseIf Label1.Text = GROUP Then
                        row_mode = "กลุ่ม"
                    End If
                    ตรวจสอบเลขปิด(CCC.r1)
                    ' With no old id the row is inserted, as on a first save.
                    If xnum = "" Then
                        Dim insert_phase1 As String = "insert into lotto_buy(number,price1,price2,price3,row_mode,user,pers_id,buy_phase,row_id,op) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}')"
                        Dim sqlins = String.Format(insert_phase1, SqlLiteralText(DG.Item(CCC.r1, 1)), SqlLiteralText(DG.Item(CCC.r1, 3)), SqlLiteralText(DG.Item(CCC.r1, 4)), SqlLiteralText(DG.Item(CCC.r1, 5)), SqlLiteralText(row_mode), SqlLiteralText(com_use.Text), SqlLiteralText(รหัสบุคคล), SqlLiteralText(แผ่นที่), SqlLiteralText(DG.Item(CCC.r1, 6)), "N")

                        connect(sqlins)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), row_mode, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "N", "N")
                        n = "01.wav"
                        StartThreadSound()

                    Else
                        ' Updates by the old id, then puts that id back in column 6 and the cache
                        ' as in the first-save block.
                        Dim update_row As String = "update lotto_buy set number=@p0,price1=@p1,price2=@p2,price3=@p3,row_mode=@p4,pers_id=@p5,buy_phase=@p6 where row_id=@p7 and user=@p8"
                        connect(update_row, Convert.ToString(DG.Item(CCC.r1, 1)), Convert.ToString(DG.Item(CCC.r1, 3)), Convert.ToString(DG.Item(CCC.r1, 4)), Convert.ToString(DG.Item(CCC.r1, 5)), row_mode, รหัสบุคคล, แผ่นที่, xnum, com_use.Text)
                        n = "01.wav"
                        StartThreadSound()
                        DG.Item(CCC.r1, 6) = xnum
                        DG.Item(CCC.r1, 9) = "Y"

                        For row = 0 To data_local.DataInDB.Rows.Count - 1
                            If data_local.DataInDB.Rows(row).Item("C_time") = xnum Then
                                data_local.DataInDB.Rows(row).Item("N1") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB.Rows(row).Item("Price1") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB.Rows(row).Item("Mode") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB.Rows(row).Item("Price2") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB.Rows(row).Item("Chanel") = row_mode
                                data_local.DataInDB.Rows(row).Item("C_Com") = com_use.Text
                                data_local.DataInDB.Rows(row).Item("C_Cust") = รหัสบุคคล
                                data_local.DataInDB.Rows(row).Item("C_Page") = แผ่นที่
                                data_local.DataInDB.Rows(row).Item("C_time") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If

            ElseIf CCC.c1 = 5 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                If keychange = True Then
                    Dim xnum As String = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "hh:mm:ss" & RANDOM_ALL)
                    DG.Item(CCC.r1, 7) = "N"
                    DG.Item(CCC.r1, 8) = "N"
                    DG.Item(CCC.r1, 9) = "N"
                    Dim row_mode As String = ""
                    If Label1.Text = UP Then
                        row_mode = "บน"
                    ElseIf Label1.Text = DOWN Then
                        row_mode = "ล่าง"
                    ElseIf Label1.Text = TOD Then
                        row_mode = "เต็ง"
                    ElseIf Label1.Text = GROUP Then
                        row_mode = "กลุ่ม"
                    End If
                    ตรวจสอบเลขปิด(CCC.r1)
                    If xnum = "" Then
                        Dim insert_phase1 As String = "insert into lotto_buy(number,price1,price2,price3,row_mode,user,pers_id,buy_phase,row_id,op) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}')"
                        Dim sqlins = String.Format(insert_phase1, SqlLiteralText(DG.Item(CCC.r1, 1)), SqlLiteralText(DG.Item(CCC.r1, 3)), SqlLiteralText(DG.Item(CCC.r1, 4)), SqlLiteralText(DG.Item(CCC.r1, 5)), SqlLiteralText(row_mode), SqlLiteralText(com_use.Text), SqlLiteralText(รหัสบุคคล), SqlLiteralText(แผ่นที่), SqlLiteralText(DG.Item(CCC.r1, 6)), "N")

                        connect(sqlins)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), row_mode, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "N", "N")
                        n = "01.wav"
                        StartThreadSound()
                    Else
                        Dim update_row As String = "update lotto_buy set number=@p0,price1=@p1,price2=@p2,price3=@p3,row_mode=@p4,pers_id=@p5,buy_phase=@p6 where row_id=@p7 and user=@p8"
                        connect(update_row, Convert.ToString(DG.Item(CCC.r1, 1)), Convert.ToString(DG.Item(CCC.r1, 3)), Convert.ToString(DG.Item(CCC.r1, 4)), Convert.ToString(DG.Item(CCC.r1, 5)), row_mode, รหัสบุคคล, แผ่นที่, xnum, com_use.Text)
                        DG.Item(CCC.r1, 6) = xnum
                        DG.Item(CCC.r1, 9) = "Y"
                        n = "01.wav"
                        StartThreadSound()
                        For row = 0 To data_local.DataInDB.Rows.Count - 1
                            If data_local.DataInDB.Rows(row).Item("C_time") = xnum Then
                                data_local.DataInDB.Rows(row).Item("N1") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB.Rows(row).Item("Price1") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB.Rows(row).Item("Mode") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB.Rows(row).Item("Price2") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB.Rows(row).Item("Chanel") = row_mode
                                data_local.DataInDB.Rows(row).Item("C_Com") = com_use.Text
                                data_local.DataInDB.Rows(row).Item("C_Cust") = รหัสบุคคล
                                data_local.DataInDB.Rows(row).Item("C_Page") = แผ่นที่
                                data_local.DataInDB.Rows(row).Item("C_time") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If

            ElseIf CCC.c1 = 1 And DG.Item(CCC.r1, 6) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                If keychange = True Then
                    Dim xnum As String = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "hh:mm:ss" & RANDOM_ALL)
                    DG.Item(CCC.r1, 7) = "N"
                    DG.Item(CCC.r1, 8) = "N"
                    DG.Item(CCC.r1, 9) = "N"
                    Dim row_mode As String = ""
                    If Label1.Text = UP Then
                        row_mode = "บน"
                    ElseIf Label1.Text = DOWN Then
                        row_mode = "ล่าง"
                    ElseIf Label1.Text = TOD Then
                        row_mode = "เต็ง"
                    ElseIf Label1.Text = GROUP Then
                        row_mode = "กลุ่ม"
                    End If
                    ตรวจสอบเลขปิด(CCC.r1)

                    If xnum = "" Then
                        Dim insert_phase1 As String = "insert into lotto_buy(number,price1,price2,price3,row_mode,user,pers_id,buy_phase,row_id,op) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}')"
                        Dim sqlins = String.Format(insert_phase1, SqlLiteralText(DG.Item(CCC.r1, 1)), SqlLiteralText(DG.Item(CCC.r1, 3)), SqlLiteralText(DG.Item(CCC.r1, 4)), SqlLiteralText(DG.Item(CCC.r1, 5)), SqlLiteralText(row_mode), SqlLiteralText(com_use.Text), SqlLiteralText(รหัสบุคคล), SqlLiteralText(แผ่นที่), SqlLiteralText(DG.Item(CCC.r1, 6)), "N")

                        connect(sqlins)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), row_mode, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "N", "N")
                        n = "01.wav"
                        StartThreadSound()
                    Else
                        Dim update_row As String = "update lotto_buy set number=@p0,price1=@p1,price2=@p2,price3=@p3,row_mode=@p4,pers_id=@p5,buy_phase=@p6 where row_id=@p7 and user=@p8"
                        connect(update_row, Convert.ToString(DG.Item(CCC.r1, 1)), Convert.ToString(DG.Item(CCC.r1, 3)), Convert.ToString(DG.Item(CCC.r1, 4)), Convert.ToString(DG.Item(CCC.r1, 5)), row_mode, รหัสบุคคล, แผ่นที่, xnum, com_use.Text)
                        DG.Item(CCC.r1, 6) = xnum
                        DG.Item(CCC.r1, 9) = "Y"
                        n = "01.wav"
                        StartThreadSound()
                        For row = 0 To data_local.DataInDB.Rows.Count - 1
                            If data_local.DataInDB.Rows(row).Item("C_time") = xnum Then
                                data_local.DataInDB.Rows(row).Item("N1") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB.Rows(row).Item("Price1") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB.Rows(row).Item("Mode") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB.Rows(row).Item("Price2") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB.Rows(row).Item("Chanel") = row_mode
                                data_local.DataInDB.Rows(row).Item("C_Com") = com_use.Text
                                data_local.DataInDB.Rows(row).Item("C_Cust") = รหัสบุคคล
                                data_local.DataInDB.Rows(row).Item("C_Page") = แผ่นที่
                                data_local.DataInDB.Rows(row).Item("C_time") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

            ' Trimming by MODE runs after the saves above, so a value cleared here changes the
            ' grid only; lotto_buy and the cache keep it until the row is saved again. In UP, a
            ' one-character number loses its mode and second stake.
            If MODE = UP Then
                Try
                    If DG.Item(CCC.r1, 1).ToString.Length = 1 Then
                        If DG.Item(CCC.r1, 4) <> "" Then
                            DG.Item(CCC.r1, 4) = ""
                            DG.Item(CCC.r1, 5) = ""

                        End If
                    End If

                Catch ex As Exception

                End Try

            End If
            ' In DOWN, columns 4 and 5 go for a one-character number. They also go for a two- or
            ' three-character number whose mode is "o" in either case: "123" with "O" loses both,
            ' "123" with "x" keeps them.
            If MODE = DOWN Then
                Try
                    If DG.Item(CCC.r1, 1).ToString.Length = 1 Then
                        If DG.Item(CCC.r1, 4) <> "" Then
                            DG.Item(CCC.r1, 4) = ""
                            DG.Item(CCC.r1, 5) = ""
                        End If


                    End If
                Catch ex As Exception

                End Try

                ' Each Try here catches the exception ToString raises when a cell holds Nothing,
                ' so such a row simply skips that rule.
                Try
                    If DG.Item(CCC.r1, 1).ToString.Length = 3 And DG.Item(CCC.r1, 4).ToString.ToLower = "o" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try

                Try
                    If DG.Item(CCC.r1, 1).ToString.Length = 2 And DG.Item(CCC.r1, 4).ToString.ToLower = "o" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try


            End If

            If MODE = TOD Then
                ' The id of a row saved above, so that it leaves lotto_buy and the cache if it is
                ' blanked below.
                Dim tod_id As String = Convert.ToString(DG.Item(CCC.r1, 6))
                ' In TOD, a one-character number blanks the whole row, id included.
                Try
                    If DG.Item(CCC.r1, 1).ToString.Length = 1 Then
                        DG.Item(CCC.r1, 1) = ""
                        DG.Item(CCC.r1, 2) = ""
                        DG.Item(CCC.r1, 3) = ""
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                        DG.Item(CCC.r1, 6) = ""
                        DG.Item(CCC.r1, 7) = ""
                        DG.Item(CCC.r1, 8) = ""
                        DG.Item(CCC.r1, 9) = ""
                    End If
                Catch ex As Exception

                End Try

                ' Mode and second stake are always dropped in TOD.
                Try
                    If DG.Item(CCC.r1, 4).ToString <> "" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try
                Try
                    ' A number longer than five characters also blanks the row: "123456" does,
                    ' "12345" does not.
                    If DG.Item(CCC.r1, 1).ToString.Length > 5 Then
                        DG.Item(CCC.r1, 1) = ""
                        DG.Item(CCC.r1, 2) = ""
                        DG.Item(CCC.r1, 3) = ""
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                        DG.Item(CCC.r1, 6) = ""
                        DG.Item(CCC.r1, 7) = ""
                        DG.Item(CCC.r1, 8) = ""
                        DG.Item(CCC.r1, 9) = ""
                    End If
                Catch ex As Exception

                End Try
                ' A stored row blanked by the rules above is deleted from lotto_buy by id and
                ' user, without the 90-day window of the empty-number path, and from the cache by
                ' C_time.
                If tod_id <> "" And CStr(DG.Item(CCC.r1, 6)) = "" Then
                    connect("delete from lotto_buy where row_id=@p0 and user=@p1", tod_id, com_use.Text)
                    For Each sdr As DataRow In data_local.DataInDB.Select("C_time='" & tod_id.Replace("'", "''") & "'")
                        sdr.Delete()
                    Next
                    data_local.DataInDB.AcceptChanges()
                End If

            End If

            ' In GROUP, the mode and second stake are always dropped.
            If MODE = GROUP Then
                Try
                    If DG.Item(CCC.r1, 4).ToString <> "" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escapes a value for use between single quotes in SQL text. Convert.ToString turns Nothing
    ''' into an empty string, so an empty cell is stored as ''.
    ''' </summary>
    Private Function SqlLiteralText(ByVal value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function
End Class
