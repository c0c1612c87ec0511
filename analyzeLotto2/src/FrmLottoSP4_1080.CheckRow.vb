' Validates and saves one row of the entry grid DG after a cell in it has changed, using the row
' and column given by the CellRange. Rows whose column 1 holds UP, DOWN, TOD or GROUP are left
' alone. Other rows are first normalised by clearing, defaulting or trimming their cells. A row
' whose number becomes empty loses its record in the local DataInDB table and may be removed from
' the grid. When column 3 is left empty, or column 3, 5 or 1 is edited while keychange is set, the
' row gets a new key in column 6, an insert into list_no is sent through connect, and DataInDB is
' kept in step; MODE-specific rules then blank cells that don't fit the current mode.
Imports C1.Win.C1FlexGrid
Imports System.ServiceProcess
Imports System.Management
Imports ADODB
Imports System.Data.SqlClient

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The bet kind each row is saved under, and the insert and delete marks of a saved row.
    Private Const vbUP As String = MYSQLprogram.UP
    Private Const vbDOWN As String = MYSQLprogram.DOWN
    Private Const vbTOD As String = MYSQLprogram.TOD
    Private Const vbGROUP As String = MYSQLprogram.GROUP
    ''' <summary>
    ''' Every save in this method writes redColor into column 7 and blackColor into column 8 of the
    ''' row, whether it inserts a new record or updates an earlier one.
    ''' </summary>
    Private Const redColor As String = C_D
    Private Const blackColor As String = C_U

    ''' <summary>
    ''' Works on row CCC.r1 only, and uses CCC.c1 to tell which column was edited. Column 1 holds
    ''' the entered number, column 6 the key written to เลขที่, and columns 3, 4 and 5 the values
    ''' kept in DataInDB as จำนวน, บน and ล่าง. Columns 7 to 9 receive marks on save.
    ''' </summary>
    Sub CHKROW(ByVal CCC As C1.Win.C1FlexGrid.CellRange)
        ' Every step below is inside this test, so a row whose column 1 equals one of the four
        ' mode names is never changed or saved.
        If Not (DG.Item(CCC.r1, 1) = UP Or DG.Item(CCC.r1, 1) = DOWN _
               Or DG.Item(CCC.r1, 1) = TOD Or DG.Item(CCC.r1, 1) = GROUP) Then
            ' LAST_NUMBER takes the raw column 1 value before any clearing below, so it can hold a
            ' number whose row is then wiped.
            LAST_NUMBER = DG.Item(CCC.r1, 1)
            ' A number with nothing in column 2 causes all nine cells to be blanked, which then
            ' sends the row down the empty-number path below.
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
            ' Empty columns 3 and 5 become 0 before COL5_CHK runs, so the later tests for an empty
            ' column 3 or 5 only match if something after this point blanks them again.
            If DG.Item(CCC.r1, 3) = "" Then DG.Item(CCC.r1, 3) = 0
            If DG.Item(CCC.r1, 5) = "" Then DG.Item(CCC.r1, 5) = 0
            COL5_CHK(CCC.r1, CCC.c1)
            ' Empty-number path: the number was deleted by the user or blanked above.
            If DG.Item(CCC.r1, 1) = "" Then
                ' A key in column 6 means the row was saved before, so its local DataInDB copy is
                ' removed.
                If Not CStr(DG.Item(CCC.r1, 6)) = "" Then
                    Dim sql As String
                    ' Looks up the saved record by key and by the user in com_use before the local
                    ' copy is pruned.
                    sql = _
                "select `เลขที่`,`เบอร์โทรศัพย์` " & _
                "from list_no where `เลขที่`='" & SqlText(DG.Item(CCC.r1, 6)) & "' and `user`='" & SqlText(com_use.Text) & "'"
                    Call connect(sql)
                    Dim obs() As DataRow
                    ' The filter matches on the key held in column 6, with the column name in
                    ' brackets. Every local row with that key is deleted, not only the first.
                    obs = data_local.DataInDB.Select("[เลขที่]='" & CStr(DG.Item(CCC.r1, 6)) & "'")
                    If Not (obs Is Nothing) Then
                        If obs.Length > 0 Then
                            For i = 0 To obs.Length - 1
                                obs(i).Delete()
                            Next
                            ' AcceptChanges turns the Deleted rows into real removals. Later loops
                            ' over DataInDB.Rows read Item on each row, and they would fail on a
                            ' row that is only marked Deleted.
                            data_local.DataInDB.AcceptChanges()
                        End If
                    End If
                End If
                ' Column 1 is already empty here; the rest of the row, key included, is blanked.
                DG.Item(CCC.r1, 2) = ""
                DG.Item(CCC.r1, 3) = ""
                DG.Item(CCC.r1, 4) = ""
                DG.Item(CCC.r1, 5) = ""
                DG.Item(CCC.r1, 6) = ""
                DG.Item(CCC.r1, 7) = ""
                DG.Item(CCC.r1, 8) = ""
                DG.Item(CCC.r1, 9) = ""
                Try
                    ' The blank row is removed only when the next row still has a number, so a
                    ' blank last row stays available for entry. Any exception raised while reading
                    ' the next row is ignored, and the row stays.
                    If DG.Item(CCC.r1 + 1, 1) <> "" Then
                        DG.RemoveItem(CCC.r1)
                    End If
                Catch ex As Exception

                End Try
            Else
                ' Filled-number path. Each rule below blanks columns 4 and 5 for certain inputs:
                ' the single entry 5, a dot in first or second place, any x, or an empty column 5.
                ' For example, ".12" and "1.2" are cleared, while "12.5" keeps its values because
                ' its dot is at index 2.
                If DG.Item(CCC.r1, 1) = "5" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                If DG.Item(CCC.r1, 1).ToString.IndexOf(".") = 0 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                If DG.Item(CCC.r1, 1).ToString.IndexOf(".") = 1 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                If Not DG.Item(CCC.r1, 1).ToString.IndexOf("x") = -1 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                ' Column 5 was set to 0 above, so this only matches if it was blanked again after
                ' that.
                If DG.Item(CCC.r1, 5).ToString = "" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                ' The match on AUTO is case-sensitive. For example, "123" with AUTO keeps it,
                ' while "12" with AUTO loses columns 4 and 5.
                If CStr(DG.Item(CCC.r1, 4)) = "AUTO" Then
                    If Not CStr(DG.Item(CCC.r1, 1)).Length = 3 Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                End If
                ' A lone dot wipes the whole row. Unlike the empty-number path, no DataInDB row is
                ' removed and the grid row stays.
                If DG.Item(CCC.r1, 1) = "." Then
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
            ' Runs only when column 3 was the edited cell and is empty at this point. Column 3 is
            ' then filled with the text เลขไม่ผ่าน, the same text the new DataInDB row and n
            ' receive below.
            If DG.Item(CCC.r1, 1) <> "" _
            And DG.Item(CCC.r1, 3) = "" And CCC.c1 = 3 Then
                ' red keeps the previous key. If it is empty, the row was never saved and a new
                ' record is inserted; otherwise the record under red is read back after the
                ' insert.
                Dim red As String = DG.Item(CCC.r1, 6)
                DG.Item(CCC.r1, 3) = "เลขไม่ผ่าน"
                ' New key: the current time to the millisecond, written as 17 digits. RANDOM_ALL's
                ' text is appended to the format pattern itself, so it goes through Format's
                ' pattern handling before it reaches the cell.
                DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                DG.Item(CCC.r1, 7) = redColor
                DG.Item(CCC.r1, 8) = blackColor
                DG.Item(CCC.r1, 9) = "0"
                Dim str As String = ""
                ' The kind saved in เลือก comes from Label1, not from MODE. If Label1 matches none
                ' of the four names, str stays empty and an empty เลือก is saved. ตรวจสอบเลขปิด is
                ' then called with the new key and marks already set, and the SQL reads the row's
                ' cells only after it returns.
                If Label1.Text = UP Then
                    str = vbUP
                ElseIf Label1.Text = DOWN Then
                    str = vbDOWN
                ElseIf Label1.Text = TOD Then
                    str = vbTOD
                ElseIf Label1.Text = GROUP Then
                    str = vbGROUP
                End If
                ตรวจสอบเลขปิด(CCC.r1)
                ' New-record branch. The placeholders are filled out of order: {6} is the new key
                ' into เลขที่, {0} column 1 into การซื้อ, {2} and {3} columns 4 and 5, {4} the
                ' kind, {5} the user, {7} and {8} รหัสบุคคล and แผ่นที่, and {1} column 3 into
                ' new_red.
                If red = "" Then
                    Dim sql As String = _
               "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`รหัสบุคคล`,`แผ่น`,`new_red`) " & _
               "values('{6}','{0}','{2}','{3}','{4}','{5}','{7}','{8}','{1}')"
                    sql = String.Format(sql, SqlText(DG.Item(CCC.r1, 1)), _
                                        SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), _
                                        SqlText(DG.Item(CCC.r1, 5)), SqlText(str), SqlText(com_use.Text), _
                                        SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                    Call connect(sql)
                    ' The local copy gets the same values, the new key, "0" and เลขไม่ผ่าน, so
                    ' DataInDB shows the row without a reload.
                    data_local.DataInDB.AddDataInDBRow( _
                    DG.Item(CCC.r1, 1), _
                    DG.Item(CCC.r1, 3), _
                    DG.Item(CCC.r1, 4), _
                    DG.Item(CCC.r1, 5), _
                    str, com_use.Text, _
                    รหัสบุคคล, แผ่นที่, _
                    DG.Item(CCC.r1, 6), "0", _
                    "เลขไม่ผ่าน")
                    ' Setting n and calling StartThreadSound follow every insert in this method.
                    n = "เลขไม่ผ่าน"
                    Call StartThreadSound()
                Else
                    ' Existing-record branch. This is the same insert with column 3 going to
                    ' time_line instead of new_red. The same batch then runs the text from
                    ' get_sql_servertime and a select of now(), now() minus time_line, and
                    ' time_line for the record under the previous key red.
                    Dim sql As String = _
               "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`รหัสบุคคล`,`แผ่น`,`time_line`) " & _
               "values('{6}','{0}','{2}','{3}','{4}','{5}','{7}','{8}','{1}');" & _
                    get_sql_servertime() & _
                    "select now() as `mine`,( select now())- `time_line` as `math`, `time_line` " & _
                    "from `list_no` where `เลขที่` = '" & SqlText(red) & "' and `user`='" & SqlText(com_use.Text) & "'"
                    ' String.Format runs over the whole batch, including the get_sql_servertime
                    ' text and the escaped red key, so any brace in those parts would be read as a
                    ' placeholder.
                    sql = String.Format(sql, SqlText(DG.Item(CCC.r1, 1)), _
                                        SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), _
                                        SqlText(DG.Item(CCC.r1, 5)), SqlText(str), SqlText(com_use.Text), _
                                        SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                    Call connect(sql)
                    ' The insert used the new key, but column 6 is set back to red here, so the
                    ' grid row keeps its previous key.
                    DG.Item(CCC.r1, 6) = red
                    DG.Item(CCC.r1, 9) = "0"
                    n = "เลขไม่ผ่าน"
                    Call StartThreadSound()
                    ' Updates only the first DataInDB row whose เลขที่ equals red. Because column
                    ' 6 was restored just above, that row's เลขที่ is written back as red, not as
                    ' the key just inserted.
                    For i = 0 To data_local.DataInDB.Rows.Count - 1
                        If data_local.DataInDB.Rows(i).Item("เลขที่") = red Then
                            data_local.DataInDB.Rows(i).Item("การซื้อ") = DG.Item(CCC.r1, 1)
                            data_local.DataInDB.Rows(i).Item("จำนวน") = DG.Item(CCC.r1, 3)
                            data_local.DataInDB.Rows(i).Item("บน") = DG.Item(CCC.r1, 4)
                            data_local.DataInDB.Rows(i).Item("ล่าง") = DG.Item(CCC.r1, 5)
                            data_local.DataInDB.Rows(i).Item("เลือก") = str
                            data_local.DataInDB.Rows(i).Item("user") = com_use.Text
                            data_local.DataInDB.Rows(i).Item("รหัสบุคคล") = รหัสบุคคล
                            data_local.DataInDB.Rows(i).Item("แผ่น") = แผ่นที่
                            data_local.DataInDB.Rows(i).Item("เลขที่") = DG.Item(CCC.r1, 6)
                            Exit For
                        End If
                    Next
                End If
            End If
            ' The edited-column saves follow for columns 3, 5 and 1, and at most one of them runs
            ' per call. If the block above has just written เลขไม่ผ่าน into an empty column 3,
            ' this test passes too. With keychange set, the row is then saved again through the
            ' existing-record branch, because column 6 is no longer empty.
            If (CCC.c1 = 3) And DG.Item(CCC.r1, 1) <> "" _
            And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP _
            And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD _
            And DG.Item(CCC.r1, 1) <> GROUP Then
                ' When keychange is not set, an edit to column 3 changes the grid only and nothing
                ' is saved.
                If keychange Then
                    Dim red As String = DG.Item(CCC.r1, 6)
                    ' The new key and marks are built as in the first save block.
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                    DG.Item(CCC.r1, 7) = redColor
                    DG.Item(CCC.r1, 8) = blackColor
                    DG.Item(CCC.r1, 9) = "0"
                    Dim str As String = ""
                    If Label1.Text = UP Then
                        str = vbUP
                    ElseIf Label1.Text = DOWN Then
                        str = vbDOWN
                    ElseIf Label1.Text = TOD Then
                        str = vbTOD
                    ElseIf Label1.Text = GROUP Then
                        str = vbGROUP
                    End If

                    ตรวจสอบเลขปิด(CCC.r1)
                    ' The insert and the DataInDB row follow the same placeholder order as the
                    ' new-record branch above.
                    If red = "" Then
                        Dim sql As String = _
                   "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`รหัสบุคคล`,`แผ่น`,`new_red`) " & _
                   "values('{6}','{0}','{2}','{3}','{4}','{5}','{7}','{8}','{1}')"
                        sql = String.Format(sql, SqlText(DG.Item(CCC.r1, 1)), _
                                            SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), _
                                            SqlText(DG.Item(CCC.r1, 5)), SqlText(str), SqlText(com_use.Text), _
                                            SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        Call connect(sql)
                        data_local.DataInDB.AddDataInDBRow( _
                        DG.Item(CCC.r1, 1), _
                        DG.Item(CCC.r1, 3), _
                        DG.Item(CCC.r1, 4), _
                        DG.Item(CCC.r1, 5), _
                        str, com_use.Text, _
                        รหัสบุคคล, แผ่นที่, _
                        DG.Item(CCC.r1, 6), "0", _
                        "เลขไม่ผ่าน")
                        n = "เลขไม่ผ่าน"
                        Call StartThreadSound()
                    Else
                        ' Column 3 goes to time_line, followed by the server-time text and the
                        ' lookup of the record under red.
                        Dim sql As String = _
                "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`รหัสบุคคล`,`แผ่น`,`time_line`) " & _
                "values('{6}','{0}','{2}','{3}','{4}','{5}','{7}','{8}','{1}');" & _
                        get_sql_servertime() & _
                        "select now() as `mine`,( select now())- `time_line` as `math`, `time_line` " & _
                        "from `list_no` where `เลขที่` = '" & SqlText(red) & "' and `user`='" & SqlText(com_use.Text) & "'"
                        sql = String.Format(sql, SqlText(DG.Item(CCC.r1, 1)), _
                                            SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), _
                                            SqlText(DG.Item(CCC.r1, 5)), SqlText(str), SqlText(com_use.Text), _
                                            SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        Call connect(sql)
                        n = "เลขไม่ผ่าน"
                        Call StartThreadSound()
                        ' Column 6 is restored to red only after the sound call here, but the
                        ' order of steps is otherwise the same as in the first existing-record
                        ' branch.
                        DG.Item(CCC.r1, 6) = red
                        DG.Item(CCC.r1, 9) = "0"
                        ' As before, the first matching local row takes the grid values and keeps
                        ' red as its เลขที่.
                        For i = 0 To data_local.DataInDB.Rows.Count - 1
                            If data_local.DataInDB.Rows(i).Item("เลขที่") = red Then
                                data_local.DataInDB.Rows(i).Item("การซื้อ") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB.Rows(i).Item("จำนวน") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB.Rows(i).Item("บน") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB.Rows(i).Item("ล่าง") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB.Rows(i).Item("เลือก") = str
                                data_local.DataInDB.Rows(i).Item("user") = com_use.Text
                                data_local.DataInDB.Rows(i).Item("รหัสบุคคล") = รหัสบุคคล
                                data_local.DataInDB.Rows(i).Item("แผ่น") = แผ่นที่
                                data_local.DataInDB.Rows(i).Item("เลขที่") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If
            ElseIf (CCC.c1 = 5) And DG.Item(CCC.r1, 1) <> "" _
            And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP _
            And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD _
            And DG.Item(CCC.r1, 1) <> GROUP Then
                ' An edit to column 5 runs the same sequence as the column 3 branch, under the
                ' same keychange gate.
                If keychange Then
                    Dim red As String = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                    DG.Item(CCC.r1, 7) = redColor
                    DG.Item(CCC.r1, 8) = blackColor
                    DG.Item(CCC.r1, 9) = "0"
                    Dim str As String = ""
                    If Label1.Text = UP Then
                        str = vbUP
                    ElseIf Label1.Text = DOWN Then
                        str = vbDOWN
                    ElseIf Label1.Text = TOD Then
                        str = vbTOD
                    ElseIf Label1.Text = GROUP Then
                        str = vbGROUP
                    End If

                    ตรวจสอบเลขปิด(CCC.r1)
                    ' This is the new-record insert for a row that had no key before the column 5
                    ' edit.
                    If red = "" Then
                        Dim sql As String = _
                   "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`รหัสบุคคล`,`แผ่น`,`new_red`) " & _
                   "values('{6}','{0}','{2}','{3}','{4}','{5}','{7}','{8}','{1}')"
                        sql = String.Format(sql, SqlText(DG.Item(CCC.r1, 1)), _
                                            SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), _
                                            SqlText(DG.Item(CCC.r1, 5)), SqlText(str), SqlText(com_use.Text), _
                                            SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        Call connect(sql)
                        data_local.DataInDB.AddDataInDBRow( _
                        DG.Item(CCC.r1, 1), _
                        DG.Item(CCC.r1, 3), _
                        DG.Item(CCC.r1, 4), _
                        DG.Item(CCC.r1, 5), _
                        str, com_use.Text, _
                        รหัสบุคคล, แผ่นที่, _
                        DG.Item(CCC.r1, 6), "0", _
                        "เลขไม่ผ่าน")
                        n = "เลขไม่ผ่าน"
                        Call StartThreadSound()
                    Else
                        ' This is the existing-record insert and lookup for the column 5 edit,
                        ' keyed by red.
                        Dim sql As String = _
                "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`รหัสบุคคล`,`แผ่น`,`time_line`) " & _
                "values('{6}','{0}','{2}','{3}','{4}','{5}','{7}','{8}','{1}');" & _
                        get_sql_servertime() & _
                        "select now() as `mine`,( select now())- `time_line` as `math`, `time_line` " & _
                        "from `list_no` where `เลขที่` = '" & SqlText(red) & "' and `user`='" & SqlText(com_use.Text) & "'"
                        sql = String.Format(sql, SqlText(DG.Item(CCC.r1, 1)), _
                                            SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), _
                                            SqlText(DG.Item(CCC.r1, 5)), SqlText(str), SqlText(com_use.Text), _
                                            SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        Call connect(sql)
                        DG.Item(CCC.r1, 6) = red
                        DG.Item(CCC.r1, 9) = "0"
                        n = "เลขไม่ผ่าน"
                        Call StartThreadSound()
                        ' Only the first local row carrying red is updated, with red kept as its
                        ' key.
                        For i = 0 To data_local.DataInDB.Rows.Count - 1
                            If data_local.DataInDB.Rows(i).Item("เลขที่") = red Then
                                data_local.DataInDB.Rows(i).Item("การซื้อ") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB.Rows(i).Item("จำนวน") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB.Rows(i).Item("บน") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB.Rows(i).Item("ล่าง") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB.Rows(i).Item("เลือก") = str
                                data_local.DataInDB.Rows(i).Item("user") = com_use.Text
                                data_local.DataInDB.Rows(i).Item("รหัสบุคคล") = รหัสบุคคล
                                data_local.DataInDB.Rows(i).Item("แผ่น") = แผ่นที่
                                data_local.DataInDB.Rows(i).Item("เลขที่") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If
            ElseIf (CCC.c1 = 1) And DG.Item(CCC.r1, 6) <> "" _
            And DG.Item(CCC.r1, 1) <> UP _
            And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD _
            And DG.Item(CCC.r1, 1) <> GROUP Then
                ' Column 1 edits reach here only when column 6 already holds a key. Since red is
                ' copied from that cell, the red = "" branch below never runs, and a changed
                ' number is always saved through the existing-record insert.
                If keychange Then
                    Dim red As String = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                    DG.Item(CCC.r1, 7) = redColor
                    DG.Item(CCC.r1, 8) = blackColor
                    DG.Item(CCC.r1, 9) = "0"
                    Dim str As String = ""
                    If Label1.Text = UP Then
                        str = vbUP
                    ElseIf Label1.Text = DOWN Then
                        str = vbDOWN
                    ElseIf Label1.Text = TOD Then
                        str = vbTOD
                    ElseIf Label1.Text = GROUP Then
                        str = vbGROUP
                    End If

                    ตรวจสอบเลขปิด(CCC.r1)
                    If red = "" Then
                        Dim sql As String = _
                   "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`รหัสบุคคล`,`แผ่น`,`new_red`) " & _
                   "values('{6}','{0}','{2}','{3}','{4}','{5}','{7}','{8}','{1}')"
                        sql = String.Format(sql, SqlText(DG.Item(CCC.r1, 1)), _
                                            SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), _
                                            SqlText(DG.Item(CCC.r1, 5)), SqlText(str), SqlText(com_use.Text), _
                                            SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        Call connect(sql)
                        data_local.DataInDB.AddDataInDBRow( _
                        DG.Item(CCC.r1, 1), _
                        DG.Item(CCC.r1, 3), _
                        DG.Item(CCC.r1, 4), _
                        DG.Item(CCC.r1, 5), _
                        str, com_use.Text, _
                        รหัสบุคคล, แผ่นที่, _
                        DG.Item(CCC.r1, 6), "0", _
                        "เลขไม่ผ่าน")
                        n = "เลขไม่ผ่าน"
                        Call StartThreadSound()
                    Else
                        Dim sql As String = _
                "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`รหัสบุคคล`,`แผ่น`,`time_line`) " & _
                "values('{6}','{0}','{2}','{3}','{4}','{5}','{7}','{8}','{1}');" & _
                        get_sql_servertime() & _
                        "select now() as `mine`,( select now())- `time_line` as `math`, `time_line` " & _
                        "from `list_no` where `เลขที่` = '" & SqlText(red) & "' and `user`='" & SqlText(com_use.Text) & "'"
                        sql = String.Format(sql, SqlText(DG.Item(CCC.r1, 1)), _
                                            SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), _
                                            SqlText(DG.Item(CCC.r1, 5)), SqlText(str), SqlText(com_use.Text), _
                                            SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        ' The batch inserts the changed number under the new key, then reads the
                        ' record under red.
                        Call connect(sql)
                        DG.Item(CCC.r1, 6) = red
                        DG.Item(CCC.r1, 9) = "0"
                        n = "เลขไม่ผ่าน"
                        Call StartThreadSound()
                        ' The local row under red takes the new number and the other grid values.
                        For i = 0 To data_local.DataInDB.Rows.Count - 1
                            If data_local.DataInDB.Rows(i).Item("เลขที่") = red Then
                                data_local.DataInDB.Rows(i).Item("การซื้อ") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB.Rows(i).Item("จำนวน") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB.Rows(i).Item("บน") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB.Rows(i).Item("ล่าง") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB.Rows(i).Item("เลือก") = str
                                data_local.DataInDB.Rows(i).Item("user") = com_use.Text
                                data_local.DataInDB.Rows(i).Item("รหัสบุคคล") = รหัสบุคคล
                                data_local.DataInDB.Rows(i).Item("แผ่น") = แผ่นที่
                                data_local.DataInDB.Rows(i).Item("เลขที่") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
            ' The mode rules run after any save above, so cells they blank were already written to
            ' list_no and DataInDB. In UP mode, a one-character number loses columns 4 and 5 when
            ' column 4 holds a value.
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
            ' DOWN mode applies the same one-character rule as UP.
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
                    ' This test ignores letter case. Together with the case-sensitive AUTO rule
                    ' above, DOWN mode leaves no auto value on a two- or three-character number in
                    ' any spelling.
                    If DG.Item(CCC.r1, 1).ToString.Length = 3 And DG.Item(CCC.r1, 4).ToString.ToLower = "auto" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception
                End Try
                Try
                    If DG.Item(CCC.r1, 1).ToString.Length = 2 And DG.Item(CCC.r1, 4).ToString.ToLower = "auto" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception
                End Try

            End If
            ' TOD mode wipes the whole row for a number of one character or of more than five
            ' characters. Whenever column 4 holds a value, it blanks columns 4 and 5. A wiped row
            ' keeps its DataInDB entry and its place in the grid.
            If MODE = TOD Then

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

                ' Every row that survives in TOD mode ends up with an empty column 4.
                Try
                    If Not DG.Item(CCC.r1, 4).ToString = "" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception
                End Try
                Try


                    ' For example, "123456" is wiped here, while "123" and "12345" are kept.
                    If (DG.Item(CCC.r1, 1).ToString.Length > 5) Then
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

            ' GROUP mode blanks columns 4 and 5 whenever column 4 holds a value.
            If MODE = GROUP Then

                Try
                    If Not DG.Item(CCC.r1, 4).ToString = "" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try

            End If

        End If

    End Sub

    ''' <summary>
    ''' Turns any cell value into text with Convert.ToString, which gives an empty string for
    ''' Nothing. MySqlHelper.EscapeString then escapes it so quotes and backslashes can sit inside
    ''' the single-quoted literals built above. It adds no quotes itself.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

End Class
