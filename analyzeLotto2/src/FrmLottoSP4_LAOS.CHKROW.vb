' Checks and saves one edited row of the DG bet grid. CHKROW runs after a cell edit. It skips
' section marker rows, then normalises price cells and clears rows whose number is missing or not
' four characters long. Each record is written twice, to the LOTTO_NUMBER_TEMP table through
' connect and to the in-memory data_local.DataInDB table. Both copies are keyed by the time stamp
' in column 6 together with the user in com_use. Last, it blanks cells that the current MODE does
' not allow. SqlText escapes the values that are pasted into quoted SQL literals.
Imports analyze_Lotto2.LottoModule
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports C1.Win.C1FlexGrid
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The kind each saved row takes, from the section Label1 shows.
    Private Const TYPE_3_TOP As String = "ตรง"
    Private Const TYPE_3_BOT As String = "โต"
    Private Const TYPE_3_TOD As String = "โต๊ด"
    Private Const TYPE_3_GROUP As String = "กลุ่ม"
    ' The time stamp at the head of a row key.
    Private Const DATE_FORMAT_SAVE As String = "yyyy-MM-dd HH:mm:ss"

    ''' <summary>
    ''' Only CCC.r1 (the row) and CCC.c1 (the edited column) are used. Column 1 holds the number,
    ''' columns 3, 4 and 5 map to Price1, Mode and Price2, column 6 is the record key, and columns 7
    ''' to 9 are status cells. The steps run in this order: marker check, cell normalising, delete
    ''' or reject, save, then the MODE cleanup. A row cleared early still passes through the later
    ''' steps as an empty row.
    ''' </summary>
    Sub CHKROW(ByVal CCC As C1.Win.C1FlexGrid.CellRange)

        ' A row whose column 1 equals UP, DOWN, TOD or GROUP is a marker row. Nothing happens for
        ' it, and LAST_NUMBER is not updated.
        If DG.Item(CCC.r1, 1) = UP Or DG.Item(CCC.r1, 1) = DOWN Or DG.Item(CCC.r1, 1) = TOD Or DG.Item(CCC.r1, 1) = GROUP Then Exit Sub

        ' LAST_NUMBER takes the number before any clearing below, so it holds even a value that is
        ' about to be wiped.
        LAST_NUMBER = DG.Item(CCC.r1, 1)

        ' A number with an empty column 2 wipes the row. Column 6 is wiped too, so the
        ' empty-number branch below finds no key and sends no delete for this row.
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

        ' The exact text "99244" in either price column becomes 0. This happens before COL5_CHK
        ' runs and before anything is saved.
        If DG.Item(CCC.r1, 3) = "99244" Then
            DG.Item(CCC.r1, 3) = 0
        End If
        If DG.Item(CCC.r1, 5) = "99244" Then
            DG.Item(CCC.r1, 5) = 0
        End If
        ' COL5_CHK gets the row and the edited column after the price cells are normalised and
        ' before the number is checked.
        COL5_CHK(CCC.r1, CCC.c1)
        If DG.Item(CCC.r1, 1) = "" Then

            If CStr(DG.Item(CCC.r1, 6)) <> "" Then
                ' The key plus the current user identify the stored record. Both values are
                ' escaped by SqlText and wrapped in quotes.
                connect("delete from LOTTO_NUMBER_TEMP where NUM_TIME='" & SqlText(CStr(DG.Item(CCC.r1, 6))) & "' and USER_C='" & SqlText(com_use.Text) & "'")

                ' DataTable.Select takes a filter expression, so single quotes in the key are
                ' doubled to keep the literal intact.
                Dim sdtx() As Data.DataRow = data_local.DataInDB.Select("C_time='" & CStr(DG.Item(CCC.r1, 6)).Replace("'", "''") & "'")
                If Not sdtx Is Nothing Then
                    If sdtx.Length > 0 Then
                        For i As Integer = 0 To sdtx.Length - 1
                            sdtx(i).Delete()
                        Next
                        ' AcceptChanges turns the rows marked Deleted into real removals, so later
                        ' scans of DataInDB.Rows no longer see them.
                        data_local.DataInDB.AcceptChanges()
                    End If
                End If
            End If
            ' Column 1 is already empty here. The rest of the row is cleared so that no stale key
            ' or price is left behind.
            DG.Item(CCC.r1, 2) = ""
            DG.Item(CCC.r1, 3) = ""
            DG.Item(CCC.r1, 4) = ""
            DG.Item(CCC.r1, 5) = ""
            DG.Item(CCC.r1, 6) = ""
            DG.Item(CCC.r1, 7) = ""
            DG.Item(CCC.r1, 8) = ""
            DG.Item(CCC.r1, 9) = ""

            Try
                ' The row is removed only when the next row holds a number. An empty row with
                ' nothing after it stays as the place for new entry. If reading the next row
                ' throws, the error is swallowed and the row stays.
                If DG.Item(CCC.r1 + 1, 1) <> "" Then
                    DG.RemoveItem(CCC.r1)
                End If
            Catch ex As Exception

            End Try
        Else
            ' Bet numbers must be exactly four characters; any other length wipes the whole row,
            ' and deletes its saved bet as clearing the number does.
            If CStr(DG.Item(CCC.r1, 1)).Length <> 4 Then
                If CStr(DG.Item(CCC.r1, 6)) <> "" Then
                    ' The same delete as above, but the key and the user are passed as @p0 and @p1
                    ' instead of being pasted in.
                    connect("delete from LOTTO_NUMBER_TEMP where NUM_TIME=@p0 and USER_C=@p1", CStr(DG.Item(CCC.r1, 6)), com_use.Text)
                    Dim sdtx() As Data.DataRow = data_local.DataInDB.Select("C_time='" & CStr(DG.Item(CCC.r1, 6)).Replace("'", "''") & "'")
                    For i As Integer = 0 To sdtx.Length - 1
                        sdtx(i).Delete()
                    Next
                    ' AcceptChanges is called only when at least one local row was marked for
                    ' deletion.
                    If sdtx.Length > 0 Then data_local.DataInDB.AcceptChanges()
                End If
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


        '-------------------------------------------------------------------------------------------------M_TYPEBT110---------
        If DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) = "" And CCC.c1 = 3 Then
            ' The old key is kept before column 6 is overwritten. An empty value means the row was
            ' never saved and decides between INSERT and UPDATE.
            Dim GETNUMBERTIME As String = DG.Item(CCC.r1, 6)
            ' When column 3 is left empty after editing it, the literal "M_TYPEBT110" is stored as
            ' the price text and then saved like any other value.
            DG.Item(CCC.r1, 3) = "M_TYPEBT110"
            ' The new key is the current time, formatted by DATE_FORMAT_SAVE with RANDOM_ALL's
            ' result appended to the pattern.
            DG.Item(CCC.r1, 6) = Format(Date.Now, DATE_FORMAT_SAVE & RANDOM_ALL())
            DG.Item(CCC.r1, 7) = "0000-00-00 00:00:00"
            DG.Item(CCC.r1, 8) = "0"
            DG.Item(CCC.r1, 9) = "1"

            ' Smode follows the section shown in Label1. If Label1 matches none of the four, an
            ' empty string is saved as Chanel.
            Dim Smode As String = ""
            If Label1.Text = UP Then
                Smode = TYPE_3_TOP
            ElseIf Label1.Text = DOWN Then
                Smode = TYPE_3_BOT
            ElseIf Label1.Text = TOD Then
                Smode = TYPE_3_TOD
            ElseIf Label1.Text = GROUP Then
                Smode = TYPE_3_GROUP
            End If
            If GETNUMBERTIME = "" Then
                ' VALUES is positional, so the table's column order must match this order: number,
                ' Price1, Mode, Price2, Smode, user, key, รหัสบุคคล, แผ่นที่, then the three
                ' status values.
                Dim sqlstr As String = String.Format("INSERT INTO LOTTO_NUMBER_TEMP VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','0000-00-00 00:00:00','0','1')", SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(Smode), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                connect(sqlstr)
                ' The local row mirrors the INSERT so that DataInDB can later be found by C_time
                ' without a database query.
                data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), Smode, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "0")
                ' n is set to "text" just before StartThreadSound, and every insert and update
                ' here does the same.
                n = "text"
                StartThreadSound()
            Else
                ' server_time is not a parameter. The SQL text returned by get_sql_servertime is
                ' spliced into the statement inside brackets.
                Dim strSql As String = "UPDATE LOTTO_NUMBER_TEMP SET N1=@p0,Price1=@p1,Mode=@p2,Price2=@p3,Chanel=@p4,C_Cust=@p5,server_time=(" & get_sql_servertime() & ") WHERE NUM_TIME=@p6 and USER_C=@p7"

                connect(strSql, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), Smode, รหัสบุคคล, GETNUMBERTIME, com_use.Text)
                ' For a row that is already saved, the key made above is dropped and the old key
                ' is restored. Column 9 goes to "0", where a fresh insert leaves "1".
                DG.Item(CCC.r1, 6) = GETNUMBERTIME
                DG.Item(CCC.r1, 9) = "0"
                n = "text"
                StartThreadSound()
                For CountN As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                    ' Only the first row with a matching key is updated. C_time is rewritten
                    ' from column 6, which now holds the old key again, so the key does not
                    ' change.
                    If data_local.DataInDB.Rows(CountN).Item("C_time") = GETNUMBERTIME Then
                        data_local.DataInDB.Rows(CountN).Item("N1") = DG.Item(CCC.r1, 1)
                        data_local.DataInDB.Rows(CountN).Item("Price1") = DG.Item(CCC.r1, 3)
                        data_local.DataInDB.Rows(CountN).Item("Mode") = DG.Item(CCC.r1, 4)
                        data_local.DataInDB.Rows(CountN).Item("Price2") = DG.Item(CCC.r1, 5)
                        data_local.DataInDB.Rows(CountN).Item("Chanel") = Smode
                        data_local.DataInDB.Rows(CountN).Item("C_Com") = com_use.Text
                        data_local.DataInDB.Rows(CountN).Item("C_Cust") = รหัสบุคคล
                        data_local.DataInDB.Rows(CountN).Item("C_Page") = แผ่นที่
                        data_local.DataInDB.Rows(CountN).Item("C_time") = DG.Item(CCC.r1, 6)
                        Exit For
                    End If

                Next
            End If
        End If

        ' When the block above has just run, this condition also holds. With keychange True, the
        ' row is then written a second time, now through UPDATE, because column 6 already carries
        ' a key.
        If CCC.c1 = 3 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
            If keychange = True Then
                Dim GETNUMBERTIME As String = DG.Item(CCC.r1, 6)

                ' As in the block above, this key is kept only if the row turns out to be unsaved.
                ' Otherwise column 6 is set back to GETNUMBERTIME below.
                DG.Item(CCC.r1, 6) = Format(Date.Now, DATE_FORMAT_SAVE & RANDOM_ALL())
                DG.Item(CCC.r1, 7) = "0000-00-00 00:00:00"
                DG.Item(CCC.r1, 8) = "0"
                DG.Item(CCC.r1, 9) = "1"

                Dim Smode As String = ""
                If Label1.Text = UP Then
                    Smode = TYPE_3_TOP
                ElseIf Label1.Text = DOWN Then
                    Smode = TYPE_3_BOT
                ElseIf Label1.Text = TOD Then
                    Smode = TYPE_3_TOD
                ElseIf Label1.Text = GROUP Then
                    Smode = TYPE_3_GROUP
                End If

                If GETNUMBERTIME = "" Then
                    Dim sqlstr As String = String.Format("INSERT INTO LOTTO_NUMBER_TEMP VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','0000-00-00 00:00:00','0','1')", SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(Smode), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                    connect(sqlstr)

                    data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), Smode, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "0")
                    n = "text"
                    StartThreadSound()

                Else
                    Dim strSql As String = "UPDATE LOTTO_NUMBER_TEMP SET N1=@p0,Price1=@p1,Mode=@p2,Price2=@p3,Chanel=@p4,C_Cust=@p5,server_time=(" & get_sql_servertime() & ") WHERE NUM_TIME=@p6 and USER_C=@p7"

                    connect(strSql, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), Smode, รหัสบุคคล, GETNUMBERTIME, com_use.Text)
                    n = "text"
                    StartThreadSound()
                    DG.Item(CCC.r1, 6) = GETNUMBERTIME
                    DG.Item(CCC.r1, 9) = "0"
                    For CountN As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                        If data_local.DataInDB.Rows(CountN).Item("C_time") = GETNUMBERTIME Then
                            data_local.DataInDB.Rows(CountN).Item("N1") = DG.Item(CCC.r1, 1)
                            data_local.DataInDB.Rows(CountN).Item("Price1") = DG.Item(CCC.r1, 3)
                            data_local.DataInDB.Rows(CountN).Item("Mode") = DG.Item(CCC.r1, 4)
                            data_local.DataInDB.Rows(CountN).Item("Price2") = DG.Item(CCC.r1, 5)
                            data_local.DataInDB.Rows(CountN).Item("Chanel") = Smode
                            data_local.DataInDB.Rows(CountN).Item("C_Com") = com_use.Text
                            data_local.DataInDB.Rows(CountN).Item("C_Cust") = รหัสบุคคล
                            data_local.DataInDB.Rows(CountN).Item("C_Page") = แผ่นที่
                            data_local.DataInDB.Rows(CountN).Item("C_time") = DG.Item(CCC.r1, 6)
                            Exit For
                        End If

                    Next
                End If
            End If

            '-----------------------------------------------------------------------✔ BIG
        ElseIf CCC.c1 = 5 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
            ' An edit in column 5 saves the row by the same INSERT-or-UPDATE rule as column 3. It
            ' still requires a number and a value in column 3.
            If keychange = True Then
                Dim GETNUMBERTIME As String = DG.Item(CCC.r1, 6)

                DG.Item(CCC.r1, 6) = Format(Date.Now, DATE_FORMAT_SAVE & RANDOM_ALL())
                DG.Item(CCC.r1, 7) = "0000-00-00 00:00:00"
                DG.Item(CCC.r1, 8) = "0"
                DG.Item(CCC.r1, 9) = "1"

                Dim Smode As String = ""
                If Label1.Text = UP Then
                    Smode = TYPE_3_TOP
                ElseIf Label1.Text = DOWN Then
                    Smode = TYPE_3_BOT
                ElseIf Label1.Text = TOD Then
                    Smode = TYPE_3_TOD
                ElseIf Label1.Text = GROUP Then
                    Smode = TYPE_3_GROUP
                End If

                If GETNUMBERTIME = "" Then
                    Dim sqlstr As String = String.Format("INSERT INTO LOTTO_NUMBER_TEMP VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','0000-00-00 00:00:00','0','1')", SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(Smode), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                    connect(sqlstr)
                    data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), Smode, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "0")
                    n = "text"
                    StartThreadSound()
                Else
                    Dim strSql As String = "UPDATE LOTTO_NUMBER_TEMP SET N1=@p0,Price1=@p1,Mode=@p2,Price2=@p3,Chanel=@p4,C_Cust=@p5,server_time=(" & get_sql_servertime() & ") WHERE NUM_TIME=@p6 and USER_C=@p7"

                    connect(strSql, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), Smode, รหัสบุคคล, GETNUMBERTIME, com_use.Text)
                    DG.Item(CCC.r1, 6) = GETNUMBERTIME
                    DG.Item(CCC.r1, 9) = "0"
                    n = "text"
                    StartThreadSound()
                    For CountN As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                        If data_local.DataInDB.Rows(CountN).Item("C_time") = GETNUMBERTIME Then
                            data_local.DataInDB.Rows(CountN).Item("N1") = DG.Item(CCC.r1, 1)
                            data_local.DataInDB.Rows(CountN).Item("Price1") = DG.Item(CCC.r1, 3)
                            data_local.DataInDB.Rows(CountN).Item("Mode") = DG.Item(CCC.r1, 4)
                            data_local.DataInDB.Rows(CountN).Item("Price2") = DG.Item(CCC.r1, 5)
                            data_local.DataInDB.Rows(CountN).Item("Chanel") = Smode
                            data_local.DataInDB.Rows(CountN).Item("C_Com") = com_use.Text
                            data_local.DataInDB.Rows(CountN).Item("C_Cust") = รหัสบุคคล
                            data_local.DataInDB.Rows(CountN).Item("C_Page") = แผ่นที่
                            data_local.DataInDB.Rows(CountN).Item("C_time") = DG.Item(CCC.r1, 6)
                            Exit For
                        End If
                    Next

                End If
            End If
            '-----------------------------------------------------------------------✔
        ElseIf CCC.c1 = 1 And DG.Item(CCC.r1, 6) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
            ' An edit in column 1 reaches this branch only when column 6 already holds a key. A
            ' changed number on a saved row is therefore sent through the UPDATE below, and column
            ' 3 is not required.
            If keychange = True Then
                Dim GETNUMBERTIME As String = DG.Item(CCC.r1, 6)

                DG.Item(CCC.r1, 6) = Format(Date.Now, DATE_FORMAT_SAVE & RANDOM_ALL())
                DG.Item(CCC.r1, 7) = "0000-00-00 00:00:00"
                DG.Item(CCC.r1, 8) = "0"
                DG.Item(CCC.r1, 9) = "1"

                Dim Smode As String = ""
                If Label1.Text = UP Then
                    Smode = TYPE_3_TOP
                ElseIf Label1.Text = DOWN Then
                    Smode = TYPE_3_BOT
                ElseIf Label1.Text = TOD Then
                    Smode = TYPE_3_TOD
                ElseIf Label1.Text = GROUP Then
                    Smode = TYPE_3_GROUP
                End If

                If GETNUMBERTIME = "" Then
                    Dim sqlstr As String = String.Format("INSERT INTO LOTTO_NUMBER_TEMP VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','0000-00-00 00:00:00','0','1')", SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(Smode), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                    connect(sqlstr)
                    data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), Smode, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "0")
                    n = "text"
                    StartThreadSound()
                Else
                    Dim strSql As String = "UPDATE LOTTO_NUMBER_TEMP SET N1=@p0,Price1=@p1,Mode=@p2,Price2=@p3,Chanel=@p4,C_Cust=@p5,server_time=(" & get_sql_servertime() & ") WHERE NUM_TIME=@p6 and USER_C=@p7"

                    connect(strSql, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), Smode, รหัสบุคคล, GETNUMBERTIME, com_use.Text)
                    DG.Item(CCC.r1, 6) = GETNUMBERTIME
                    DG.Item(CCC.r1, 9) = "0"
                    n = "text"
                    StartThreadSound()
                    For CountN As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                        If data_local.DataInDB.Rows(CountN).Item("C_time") = GETNUMBERTIME Then
                            data_local.DataInDB.Rows(CountN).Item("N1") = DG.Item(CCC.r1, 1)
                            data_local.DataInDB.Rows(CountN).Item("Price1") = DG.Item(CCC.r1, 3)
                            data_local.DataInDB.Rows(CountN).Item("Mode") = DG.Item(CCC.r1, 4)
                            data_local.DataInDB.Rows(CountN).Item("Price2") = DG.Item(CCC.r1, 5)
                            data_local.DataInDB.Rows(CountN).Item("Chanel") = Smode
                            data_local.DataInDB.Rows(CountN).Item("C_Com") = com_use.Text
                            data_local.DataInDB.Rows(CountN).Item("C_Cust") = รหัสบุคคล
                            data_local.DataInDB.Rows(CountN).Item("C_Page") = แผ่นที่
                            data_local.DataInDB.Rows(CountN).Item("C_time") = DG.Item(CCC.r1, 6)
                            Exit For
                        End If
                    Next

                End If
            End If
        End If
        '---------------------------------------------------------------------------------------------------------------
        If MODE = UP Then

            ' The cleanup for each MODE runs after the save, so values blanked from columns 4 and
            ' 5 stay in the saved record. If a cell is Nothing, ToString throws and the Catch
            ' skips that check.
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

            Try
                ' Column 4 is lower-cased before the compare with TOD. A three-character number
                ' with TOD in column 4 loses columns 4 and 5.
                If DG.Item(CCC.r1, 1).ToString.Length = 3 And DG.Item(CCC.r1, 4).ToString.ToLower = TOD Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""

                End If
            Catch ex As Exception

            End Try
            Try
                ' This is the same rule as above for a two-character number.
                If DG.Item(CCC.r1, 1).ToString.Length = 2 And DG.Item(CCC.r1, 4).ToString.ToLower = TOD Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""

                End If
            Catch ex As Exception

            End Try
        End If

        If MODE = TOD Then
            Try
                ' In TOD mode a one-character number wipes the row. Only the grid is cleared here;
                ' no delete is sent to the table or to DataInDB.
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
            Try
                ' In TOD mode, columns 4 and 5 are cleared whenever column 4 holds anything.
                If DG.Item(CCC.r1, 4).ToString <> "" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
            Catch ex As Exception

            End Try
            Try
                ' A number longer than five characters wipes the row in the grid only, as with the
                ' one-character case.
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
        End If
        If MODE = GROUP Then
            Try
                ' GROUP mode keeps no value in columns 4 and 5.
                If DG.Item(CCC.r1, 4).ToString <> "" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
            Catch ex As Exception

            End Try


        End If


    End Sub

    ''' <summary>
    ''' Convert.ToString gives an empty string for Nothing. MySqlHelper.EscapeString then escapes
    ''' quotes and backslashes so that the value can sit inside a quoted MySQL literal.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

End Class
