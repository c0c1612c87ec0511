Imports System.Data
Imports System.Drawing

Imports C1.Win.C1FlexGrid
Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

  
#Region "function chkDATA"

    ''' <summary>
    ''' Validates and saves one edited grid row, using the top-left cell of CCC for the row and the
    ''' column. Section header rows are left alone. For any other row, the number in column 1 and
    ''' the amounts in columns 3 to 5 are tidied first. A row whose number is gone is then removed
    ''' from sp4_semi_neww and from the DataInDB_SEMI_NEWW cache. An edit in column 3, 5 or 1 is
    ''' written with INSERT IGNORE when column 6 holds no key, or with UPDATE when it does, and the
    ''' cache is changed to match. Last, rules for the current MODE clear the amounts that section
    ''' does not accept.
    ''' </summary>
    Sub CHKROW(ByVal CCC As C1.Win.C1FlexGrid.CellRange)

Dim RRR As DataRow()

        ' Rows whose column 1 holds a section label (UP, DOWN, TOD, GROUP) are headers, not
        ' entries, so the whole method does nothing for them.
        If DG.Item(CCC.r1, 1) = UP Or DG.Item(CCC.r1, 1) = DOWN Or DG.Item(CCC.r1, 1) = TOD Or DG.Item(CCC.r1, 1) = GROUP Then
        Else
            ' LAST_NUMBER is set before any of the clearing below, so it keeps the number as typed
            ' even if this row is then wiped.
            LAST_NUMBER = DG.Item(CCC.r1, 1)
            ' A number with nothing in column 2 is treated as no entry, and all nine columns are
            ' blanked, column 6 included. The empty-number path below then finds no key and
            ' deletes nothing from the database.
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
            ' These resets run before COL5_CHK and before the saves below, so 0 rather than 99244
            ' is what gets written for columns 3 and 5.
            If DG.Item(CCC.r1, 3) = CType(99244, String) Then DG.Item(CCC.r1, 3) = 0
            If DG.Item(CCC.r1, 5) = CType(99244, String) Then DG.Item(CCC.r1, 5) = 0

            ' COL5_CHK receives the row and the edited column. It runs after the cleanup above and
            ' before the empty-number test, so whatever it leaves in the row is what the branches
            ' below act on.
            COL5_CHK(CCC.r1, CCC.c1)
            If DG.Item(CCC.r1, 1) = "" Then

                ' Only a row that was saved, shown by a key in column 6, needs database work. An
                ' unsaved blank row is simply emptied.
                If CStr(DG.Item(CCC.r1, 6)) <> "" Then
                    ' The delete is limited to the member in com_use, so rows with the same key
                    ' under another member are not touched.
                    connect("DELETE FROM sp4_semi_newW WHERE BILLKEY='" & SqlText(DG.Item(CCC.r1, 6)) & "' AND  MEMBERCODE='" & SqlText(com_use.Text) & "'")

                    ' The cache is searched with a DataTable filter expression, where doubled
                    ' single quotes stop a quote inside the key from ending the literal.
                    RRR = data_local.DataInDB_SEMI_NEWW.Select("BILLKEY ='" & CStr(DG.Item(CCC.r1, 6)).Replace("'", "''") & "'")
                    If RRR IsNot Nothing AndAlso RRR.Length > 0 Then
                        Dim X As Integer
                        For X = 0 To RRR.Length - 1
                            RRR(X).Delete()
                        Next X
                        ' AcceptChanges turns the Deleted rows into real removals. Without it,
                        ' later loops over Rows would meet rows in Deleted state, whose field
                        ' values can no longer be read.
                        data_local.DataInDB_SEMI_NEWW.AcceptChanges()
                    End If
                End If
                ' Column 1 is already empty here, so clearing columns 2 to 9 finishes emptying the
                ' row.
                DG.Item(CCC.r1, 2) = ""
                DG.Item(CCC.r1, 3) = ""
                DG.Item(CCC.r1, 4) = ""
                DG.Item(CCC.r1, 5) = ""
                DG.Item(CCC.r1, 6) = ""
                DG.Item(CCC.r1, 7) = ""
                DG.Item(CCC.r1, 8) = ""
                DG.Item(CCC.r1, 9) = ""

                Try

                    ' The blank row is dropped only when the next row holds a number, so a blank
                    ' last entry stays as an empty row. Any exception from the lookup or the
                    ' removal is swallowed, and the row simply stays.
                    If DG.Item(CCC.r1 + 1, 1) <> "" Then DG.RemoveItem(CCC.r1)
                Catch ex As Exception
                End Try


            Else
                ' From here the number is present. Entries marked X, or with a slash as their
                ' first or second character, or containing "//", lose columns 4 and 5. For
                ' example, "/12", "1/2" and "12//3" are stripped, while "12/3" keeps both.
                If DG.Item(CCC.r1, 1) = "X" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                If DG.Item(CCC.r1, 1).ToString().IndexOf("/") = 0 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                If DG.Item(CCC.r1, 1).ToString().IndexOf("/") = 1 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                If Not DG.Item(CCC.r1, 1).ToString().IndexOf("//") = -1 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                ' A row without a column 5 amount also drops column 4, so column 4 is never kept
                ' on its own.
                If DG.Item(CCC.r1, 5).ToString() = "" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

                ' The CC option in column 4 is kept only for three-character numbers: "123" keeps
                ' it, while "12" loses columns 4 and 5. This test is case-sensitive, unlike the
                ' DOWN check further down.
                If CStr(DG.Item(CCC.r1, 4)) = "CC" Then
                    If Not CType(DG.Item(CCC.r1, 1), String).Length = 3 Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                End If
                ' A lone "/" has already lost columns 4 and 5 above. Here the rest of the row, the
                ' column 6 key included, is blanked as well.
                If DG.Item(CCC.r1, 1) = "/" Then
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


            ' This is the first save path: the edit was in column 3 and left it empty on a row
            ' that has a number. Column 3 is then filled with the text "รอเลข", so the row is
            ' stored before any amount is given.
            If DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) = "" And (CCC.c1 = 3) Then
                ' bill is the key the row held before this save. An empty bill means the row was
                ' never stored and takes the INSERT path.
                Dim bill As String = DG.Item(CCC.r1, 6)
                DG.Item(CCC.r1, 3) = "รอเลข"
                ' A new key is written to column 6 from the current time in yyyyMMddHHmmss order,
                ' with RANDOM_ALL appended to the format pattern. Only the INSERT path keeps it.
                DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                ' Columns 7 to 9 get their markers. Column 9 ends as "N" after an insert and "+"
                ' after an update.
                DG.Item(CCC.r1, 7) = "." : DG.Item(CCC.r1, 8) = "o" : DG.Item(CCC.r1, 9) = "N"
                Dim ABC As String = ""
                ' The MODE column value comes from the Label1 caption, not from column 1 or the
                ' MODE field. A caption that matches none of the four labels saves an empty mode.
                If Label1.Text = UP Then
                    ABC = "บน"
                ElseIf Label1.Text = DOWN Then
                    ABC = "ล่าง"
                ElseIf Label1.Text = TOD Then
                    ABC = "โต๊ด"
                ElseIf Label1.Text = GROUP Then
                    ABC = "เต็ง"
                End If
                If bill = "" Then

                    ' INSERT IGNORE is MySQL syntax: a row that clashes with an existing unique
                    ' key is skipped instead of raising an error.
                    Dim F As String = "INSERT IGNORE INTO sp4_semi_neww ( NUMBERX, BUYC, BUYT, BUYB ,MODE ,MEMBERCODE ,BILLKEY ,รหัสบุคคล ,แผ่นที่  ) VALUES ('{0}','{1}', '{2}', '{3}' ,'{4}' ,'{5}','{6}' ,'{7}','{8}')"
                    Dim SQL As String = String.Format(F, SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(ABC), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))

                    connect(SQL)
                    ' The cache row gets the same values and the same key as the database row,
                    ' with "N" as its last field.
                    data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), ABC, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "N")

                    n = "1"

                    StartThreadSound()
                Else
                    ' The old key is joined into the format string itself, so its braces are
                    ' doubled first, or String.Format would read them as placeholders. The
                    ' template has no {6}, so the new key in column 6 is not written and BILLKEY
                    ' in the table stays as it was.
                    Dim DEL As String = "UPDATE sp4_semi_neww SET NUMBERX='{0}', BUYC='{1}', BUYT='{2}', BUYB='{3}', MODE='{4}', รหัสบุคคล='{7}', แผ่นที่='{8}' WHERE BILLKEY='" & SqlText(bill).Replace("{", "{{").Replace("}", "}}") & "' AND  MEMBERCODE='{5}'"
                    Dim SQL As String = String.Format(DEL, SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(ABC), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))

                    connect(SQL)
                    ' Column 6 gets the old key back, so after an update the grid, the table and
                    ' the cache all keep the same key.
                    DG.Item(CCC.r1, 6) = bill
                    DG.Item(CCC.r1, 9) = "+"
                    n = "1"
                    StartThreadSound()

                    ' Only the first cache row with the old key is updated, because the loop exits
                    ' there. Its BILLKEY is rewritten from column 6, which now equals bill again.
                    For i As Integer = 0 To data_local.DataInDB_SEMI_NEWW.Rows.Count - 1
                        If data_local.DataInDB_SEMI_NEWW.Rows(i)("BILLKEY") = bill Then
                            data_local.DataInDB_SEMI_NEWW.Rows(i)("NUMBERX") = DG.Item(CCC.r1, 1)
                            data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYC") = DG.Item(CCC.r1, 3)
                            data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYT") = DG.Item(CCC.r1, 4)
                            data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYB") = DG.Item(CCC.r1, 5)
                            data_local.DataInDB_SEMI_NEWW.Rows(i)("MODE") = ABC

                            data_local.DataInDB_SEMI_NEWW.Rows(i)("MEMBERCODE") = com_use.Text
                            data_local.DataInDB_SEMI_NEWW.Rows(i)("รหัสบุคคล") = รหัสบุคคล
                            data_local.DataInDB_SEMI_NEWW.Rows(i)("แผ่นที่") = แผ่นที่
                            data_local.DataInDB_SEMI_NEWW.Rows(i)("BILLKEY") = DG.Item(CCC.r1, 6)
                            Exit For
                        End If
                    Next
                End If

                ' The row that the block above has just filled with "รอเลข" and saved is not saved
                ' a second time by the passes below.
            ElseIf CCC.c1 = 3 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                ' keychange gates this branch and the two below. When it is not set, an edit to a
                ' row that already has an amount is not saved at all.
                If keychange Then
                    ' This is the same save as the first path, except that column 3 already holds
                    ' an amount, so no "รอเลข" text is written.
                    Dim bill As String = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                    DG.Item(CCC.r1, 7) = "." : DG.Item(CCC.r1, 8) = "o" : DG.Item(CCC.r1, 9) = "N"

                    Dim ABC As String = ""
                    If Label1.Text = UP Then
                        ABC = "บน"
                    ElseIf Label1.Text = DOWN Then
                        ABC = "ล่าง"
                    ElseIf Label1.Text = TOD Then
                        ABC = "โต๊ด"
                    ElseIf Label1.Text = GROUP Then
                        ABC = "เต็ง"
                    End If
                    If bill = "" Then

                        Dim F As String = "INSERT IGNORE INTO sp4_semi_neww ( NUMBERX, BUYC, BUYT, BUYB ,MODE ,MEMBERCODE ,BILLKEY ,รหัสบุคคล ,แผ่นที่  ) VALUES ('{0}','{1}', '{2}', '{3}' ,'{4}' ,'{5}','{6}' ,'{7}','{8}')"
                        Dim SQL As String = String.Format(F, SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(ABC), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        connect(SQL)
                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), ABC, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "N")
                        n = "1"

                        StartThreadSound()
                    Else
                        Dim DEL As String = "UPDATE sp4_semi_neww SET NUMBERX='{0}', BUYC='{1}', BUYT='{2}', BUYB='{3}', MODE='{4}', รหัสบุคคล='{7}', แผ่นที่='{8}' WHERE BILLKEY='" & SqlText(bill).Replace("{", "{{").Replace("}", "}}") & "' AND  MEMBERCODE='{5}'"
                        Dim SQL As String = String.Format(DEL, SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(ABC), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        connect(SQL)
                        n = "1"
                        StartThreadSound()
                        DG.Item(CCC.r1, 6) = bill
                        DG.Item(CCC.r1, 9) = "+"
                        For i As Integer = 0 To data_local.DataInDB_SEMI_NEWW.Rows.Count - 1
                            If data_local.DataInDB_SEMI_NEWW.Rows(i)("BILLKEY") = bill Then
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("NUMBERX") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYC") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYT") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYB") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("MODE") = ABC

                                data_local.DataInDB_SEMI_NEWW.Rows(i)("MEMBERCODE") = com_use.Text
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("รหัสบุคคล") = รหัสบุคคล
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("แผ่นที่") = แผ่นที่
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BILLKEY") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If
            ElseIf CCC.c1 = 5 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                ' An edit in column 5 on a row that has a number and an amount is saved the same
                ' way, again only under keychange.
                If keychange Then
                    Dim bill As String = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                    DG.Item(CCC.r1, 7) = "." : DG.Item(CCC.r1, 8) = "o" : DG.Item(CCC.r1, 9) = "N"
                    Dim ABC As String = ""
                    If Label1.Text = UP Then
                        ABC = "บน"
                    ElseIf Label1.Text = DOWN Then
                        ABC = "ล่าง"
                    ElseIf Label1.Text = TOD Then
                        ABC = "โต๊ด"
                    ElseIf Label1.Text = GROUP Then
                        ABC = "เต็ง"
                    End If
                    If bill = "" Then

                        Dim F As String = "INSERT IGNORE INTO sp4_semi_neww ( NUMBERX, BUYC, BUYT, BUYB ,MODE ,MEMBERCODE ,BILLKEY ,รหัสบุคคล ,แผ่นที่  ) VALUES ('{0}','{1}', '{2}', '{3}' ,'{4}' ,'{5}','{6}' ,'{7}','{8}')"
                        Dim SQL As String = String.Format(F, SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(ABC), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))

                        connect(SQL)
                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), ABC, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "N")

                        n = "1"

                        StartThreadSound()
                    Else
                        Dim DEL As String = "UPDATE sp4_semi_neww SET NUMBERX='{0}', BUYC='{1}', BUYT='{2}', BUYB='{3}', MODE='{4}', รหัสบุคคล='{7}', แผ่นที่='{8}' WHERE BILLKEY='" & SqlText(bill).Replace("{", "{{").Replace("}", "}}") & "' AND  MEMBERCODE='{5}'"
                        Dim SQL As String = String.Format(DEL, SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(ABC), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        connect(SQL)
                        DG.Item(CCC.r1, 6) = bill
                        DG.Item(CCC.r1, 9) = "+"
                        n = "1"
                        StartThreadSound()
                        For i As Integer = 0 To data_local.DataInDB_SEMI_NEWW.Rows.Count - 1
                            If data_local.DataInDB_SEMI_NEWW.Rows(i)("BILLKEY") = bill Then
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("NUMBERX") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYC") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYT") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYB") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("MODE") = ABC

                                data_local.DataInDB_SEMI_NEWW.Rows(i)("MEMBERCODE") = com_use.Text
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("รหัสบุคคล") = รหัสบุคคล
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("แผ่นที่") = แผ่นที่
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BILLKEY") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If
            ElseIf CCC.c1 = 1 And DG.Item(CCC.r1, 6) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                If keychange Then
                    ' This branch is reached only for a row that already has a key in column 6, so
                    ' bill is non-empty and an edit to the number goes through the UPDATE path.
                    Dim bill As String = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                    DG.Item(CCC.r1, 7) = "." : DG.Item(CCC.r1, 8) = "o" : DG.Item(CCC.r1, 9) = "N"
                    Dim ABC As String = ""
                    If Label1.Text = UP Then
                        ABC = "บน"
                    ElseIf Label1.Text = DOWN Then
                        ABC = "ล่าง"
                    ElseIf Label1.Text = TOD Then
                        ABC = "โต๊ด"
                    ElseIf Label1.Text = GROUP Then
                        ABC = "เต็ง"
                    End If
                    If bill = "" Then
                        Dim F As String = "INSERT IGNORE INTO sp4_semi_neww ( NUMBERX, BUYC, BUYT, BUYB ,MODE ,MEMBERCODE ,BILLKEY ,รหัสบุคคล ,แผ่นที่  ) VALUES ('{0}','{1}', '{2}', '{3}' ,'{4}' ,'{5}','{6}' ,'{7}','{8}')"
                        Dim SQL As String = String.Format(F, SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(ABC), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        connect(SQL)
                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), ABC, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "N")
                        n = "1"

                        StartThreadSound()
                    Else
                        Dim DEL As String = "UPDATE sp4_semi_neww SET NUMBERX='{0}', BUYC='{1}', BUYT='{2}', BUYB='{3}', MODE='{4}', รหัสบุคคล='{7}', แผ่นที่='{8}' WHERE BILLKEY='" & SqlText(bill).Replace("{", "{{").Replace("}", "}}") & "' AND  MEMBERCODE='{5}'"
                        Dim SQL As String = String.Format(DEL, SqlText(DG.Item(CCC.r1, 1)), SqlText(DG.Item(CCC.r1, 3)), SqlText(DG.Item(CCC.r1, 4)), SqlText(DG.Item(CCC.r1, 5)), SqlText(ABC), SqlText(com_use.Text), SqlText(DG.Item(CCC.r1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        connect(SQL)
                        DG.Item(CCC.r1, 6) = bill
                        DG.Item(CCC.r1, 9) = "+"
                        n = "1"
                        StartThreadSound()
                        For i As Integer = 0 To data_local.DataInDB_SEMI_NEWW.Rows.Count - 1
                            If data_local.DataInDB_SEMI_NEWW.Rows(i)("BILLKEY") = bill Then
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("NUMBERX") = DG.Item(CCC.r1, 1)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYC") = DG.Item(CCC.r1, 3)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYT") = DG.Item(CCC.r1, 4)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BUYB") = DG.Item(CCC.r1, 5)
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("MODE") = ABC

                                data_local.DataInDB_SEMI_NEWW.Rows(i)("MEMBERCODE") = com_use.Text
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("รหัสบุคคล") = รหัสบุคคล
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("แผ่นที่") = แผ่นที่
                                data_local.DataInDB_SEMI_NEWW.Rows(i)("BILLKEY") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
            ' The MODE rules below act on the grid after any save above. Apart from the TOD
            ' delete, they issue no database call.
            If MODE = UP Then
                Try
                    ' In an UP section, a one-character number keeps no column 4 or 5 values. A
                    ' null cell makes ToString throw, and the Catch absorbs it, leaving the row
                    ' unchanged.
                    If DG.Item(CCC.r1, 1).ToString.Length = 1 Then
                        If DG.Item(CCC.r1, 4) <> "" Then
                            DG.Item(CCC.r1, 4) = ""
                            DG.Item(CCC.r1, 5) = ""
                        End If
                    End If
                Catch ex As Exception

                End Try


            End If
            ' DOWN applies the same one-character rule. It also drops a cc option in any letter
            ' case for two- and three-character numbers, so "12" with "Cc" loses columns 4 and 5.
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
                    If DG.Item(CCC.r1, 1).ToString.Length = 3 And DG.Item(CCC.r1, 4).ToString.ToLower = "cc" Then DG.Item(CCC.r1, 4) = "" : DG.Item(CCC.r1, 5) = ""
                Catch ex As Exception

                End Try
                Try
                    If DG.Item(CCC.r1, 1).ToString.Length = 2 And DG.Item(CCC.r1, 4).ToString.ToLower = "cc" Then DG.Item(CCC.r1, 4) = "" : DG.Item(CCC.r1, 5) = ""
                Catch ex As Exception

                End Try


            End If

            ' A TOD section accepts no column 4 or 5 values at all. A number of one character, or
            ' of more than five, loses the whole row.
            If MODE = TOD Then
                ' The key of a row saved above, so that it leaves sp4_semi_neww and the cache if it
                ' is blanked below.
                Dim tod_bill As String = Convert.ToString(DG.Item(CCC.r1, 6))
                Try
                    ' For example, "7" is wiped here. "12345" survives, while "123456" is wiped by
                    ' the length test below.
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
                ' This also runs on a row that was just wiped; its column 4 is then empty and
                ' nothing changes.
                Try
                    If DG.Item(CCC.r1, 4).ToString <> "" Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try
                Try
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
                ' Only a row that had a key and lost it in the TOD checks is deleted. This delete
                ' passes the key and the member as the values @p0 and @p1, not joined into the SQL
                ' text.
                If tod_bill <> "" And CStr(DG.Item(CCC.r1, 6)) = "" Then
                    connect("DELETE FROM sp4_semi_newW WHERE BILLKEY=@p0 AND MEMBERCODE=@p1", tod_bill, com_use.Text)
                    ' Cache rows are matched with the same quote-doubling filter as above and
                    ' marked deleted, then AcceptChanges removes them from the table.
                    For Each sdr As DataRow In data_local.DataInDB_SEMI_NEWW.Select("BILLKEY ='" & tod_bill.Replace("'", "''") & "'")
                        sdr.Delete()
                    Next
                    data_local.DataInDB_SEMI_NEWW.AcceptChanges()
                End If

            End If
            ' GROUP entries carry no column 4 or 5 option, so both are cleared whenever column 4
            ' is filled.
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
#End Region


End Class
