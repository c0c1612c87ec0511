' Checks and saves one row of the DG grid, the row of the given cell range. CHKROW skips mode
' header rows and tidies the row's cells by the number's length and digits. When a number and an
' amount are present, it stamps the row with a time key and writes it to the on_time3 table
' through connect and to the in-memory data_local.DataInDBsemi table. Column 6 holds that time key
' and links a grid row to its stored records; an empty column 6 means the row has not been saved
' yet. Clearing the number removes the matching local rows, and cleanup driven by MODE runs last.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient

Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    ' An amount typed as this counts as 0.
    Private Const ZeroValueNumber As String = "-"

    ''' <summary>
    ''' Turns any cell value into text with Convert.ToString, so Nothing becomes an empty string.
    ''' MySqlHelper.EscapeString then escapes quotes and backslashes so the text can sit inside a
    ''' single-quoted SQL literal.
    ''' </summary>
    Private Function SqlValue(ByVal Value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Value))
    End Function

    ''' <summary>
    ''' Only row CCC.r1 is read or changed, and CCC.c1 says which column was edited: 1 is the
    ''' number, 3 and 5 are amounts. Columns 2 to 8 are cleared in several places, and many later
    ''' checks read cells that earlier steps may already have cleared.
    ''' </summary>
    Public Sub CHKROW(ByVal CCC As C1.Win.C1FlexGrid.CellRange)
        ' A row whose column 1 holds one of the mode markers is a header row, so nothing in the
        ' row is changed or saved.
        If DG.Item(CCC.r1, 1) = UP Or DG.Item(CCC.r1, 1) = DOWN Or DG.Item(CCC.r1, 1) = TOD Or DG.Item(CCC.r1, 1) = GROUP Then


        Else
            ' Records the number as it was entered, before the rules below can blank it.
            LAST_NUMBER = DG.Item(CCC.r1, 1)

            ' A number with nothing in column 2 wipes the whole row, so the empty-number branch
            ' below handles it.
            If DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 2) = "" Then
                DG.Item(CCC.r1, 1) = ""
                DG.Item(CCC.r1, 2) = ""
                DG.Item(CCC.r1, 3) = ""
                DG.Item(CCC.r1, 4) = ""
                DG.Item(CCC.r1, 5) = ""
                DG.Item(CCC.r1, 6) = ""
                DG.Item(CCC.r1, 7) = ""
                DG.Item(CCC.r1, 8) = ""

            End If
            ' Sets the "-" shorthand to 0 before COL5_CHK and the save blocks read the amounts, so
            ' a typed "-" is stored as 0.
            If DG.Item(CCC.r1, 3) = ZeroValueNumber Then DG.Item(CCC.r1, 3) = 0
            If DG.Item(CCC.r1, 5) = ZeroValueNumber Then DG.Item(CCC.r1, 5) = 0
            COL5_CHK(CCC.r1, CCC.c1)

            ' An empty number means the entry was deleted. If it already had a time key, its
            ' stored copy exists and the local rows with that key are removed.
            If DG.Item(CCC.r1, 1) = "" Then
                If CStr(DG.Item(CCC.r1, 6)) <> "" Then


                    LottoModule.connect("SELECT row_id as row_id FROM `on_time3` WHERE `time` ='" & SqlValue(DG.Item(CCC.r1, 6)) & "' and building = '" & SqlValue(com_use.Text) & "';")
                    Dim LotI_ As DataRow() = data_local.DataInDBsemi.Select("time=" & DG.Item(CCC.r1, 6) & "")
                    If LotI_ IsNot Nothing AndAlso LotI_.Length > 0 Then

                        ' Delete only marks each row. AcceptChanges then drops the marked rows
                        ' from DataInDBsemi, so later loops over Rows no longer see them.
                        For LOTTO_I As Integer = 0 To LotI_.Length - 1
                            LotI_(LOTTO_I).Delete()
                        Next
                        data_local.DataInDBsemi.AcceptChanges()

                    End If

                End If

                ' Columns 2 to 8 are blanked, including the time key, so a new entry typed into
                ' this row counts as unsaved.
                DG.Item(CCC.r1, 2) = ""
                DG.Item(CCC.r1, 3) = ""
                DG.Item(CCC.r1, 4) = ""
                DG.Item(CCC.r1, 5) = ""
                DG.Item(CCC.r1, 6) = ""
                DG.Item(CCC.r1, 7) = ""
                DG.Item(CCC.r1, 8) = ""

                ' The blanked row is removed only when the next row has a number, which keeps one
                ' empty row for input. On the last row, r1 + 1 is out of range; the exception is
                ' swallowed and the row stays.
                Try
                    If DG.Item(CCC.r1 + 1, 1) <> "" Then DG.RemoveItem(CCC.r1)


                Catch ex As Exception

                End Try
            Else


                ' The next checks each clear columns 4 and 5 together, so column 4 never keeps a
                ' value without its column 5 amount. For example, "80", "18" and "305" all lose
                ' both cells.
                If DG.Item(CCC.r1, 1) = "066" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

                If DG.Item(CCC.r1, 1).ToString.IndexOf("8") = 0 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                If DG.Item(CCC.r1, 1).ToString.IndexOf("8") = 1 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                ' Any number containing a 0, such as "102", loses columns 4 and 5.
                If DG.Item(CCC.r1, 1).ToString.IndexOf("0") <> -1 Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If
                ' An empty column 5 also clears column 4.
                If DG.Item(CCC.r1, 5).ToString = "" Then
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

                ' This label is kept only on numbers of exactly three characters. "12" with this
                ' label loses columns 4 and 5 here.
                If CStr(DG.Item(CCC.r1, 4)) = "ตัด 3 ตัว หน้า" Then
                    If CStr(DG.Item(CCC.r1, 1)).Length <> 3 Then
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If

                End If


                ' On two-character numbers, labels shift one step. "ตัด 2 ตัว หน้า" becomes "ตัด 3
                ' ตัว หน้า", and "ตัด 2 ตัว สลับ ทาง" becomes "ตัด 2 ตัว หน้า". The length check
                ' above has already run, so a label changed here survives this call. The second
                ' test runs after the first, so no label moves two steps.
                If CStr(DG.Item(CCC.r1, 1)).Length = 2 Then
                    If CStr(DG.Item(CCC.r1, 4)) = "ตัด 2 ตัว หน้า" Then
                        DG.Item(CCC.r1, 4) = "ตัด 3 ตัว หน้า"
                    End If
                    If CStr(DG.Item(CCC.r1, 4)) = "ตัด 2 ตัว สลับ ทาง" Then
                        DG.Item(CCC.r1, 4) = "ตัด 2 ตัว หน้า"
                    End If


                End If


                ' A lone "8" wipes the whole row. Its columns 4 and 5 were already cleared by the
                ' leading-8 rule.
                If DG.Item(CCC.r1, 1) = "8" Then
                    DG.Item(CCC.r1, 1) = ""
                    DG.Item(CCC.r1, 2) = ""
                    DG.Item(CCC.r1, 3) = ""
                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                    DG.Item(CCC.r1, 6) = ""
                    DG.Item(CCC.r1, 7) = ""
                    DG.Item(CCC.r1, 8) = ""
                End If


            End If


            ' An amount left empty after editing column 3 is filled with "0" and saved. The old
            ' time key is kept in TIMEZ before column 6 gets a fresh one.
            If DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) = "" And CCC.c1 = 3 Then
                Dim TIMEZ As String
                TIMEZ = DG.Item(CCC.r1, 6)
                DG.Item(CCC.r1, 3) = "0"
                ' The fraction is the millisecond padded to at least two digits, so millisecond 7
                ' gives ".07" and 345 gives ".345". The stamp is the row's key in both stores.
                DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss." & Format(Date.Now.Millisecond, "00"))
                ' Columns 7 and 8 are reset to these fixed values on every save from this method.
                DG.Item(CCC.r1, 7) = "ระบบ"
                DG.Item(CCC.r1, 8) = "0"
                Dim STRMODE As String
                STRMODE = ""
                ' STRMODE is the mode label stored with the record, chosen from Label1.Text. If
                ' Label1.Text matches no marker, it stays empty.
                If Label1.Text = UP Then
                    STRMODE = "อั้นบน"
                ElseIf Label1.Text = DOWN Then
                    STRMODE = "อั้นล่าง"
                ElseIf Label1.Text = TOD Then
                    STRMODE = "อั้นโต๊ด"
                ElseIf Label1.Text = GROUP Then
                    STRMODE = "อั้นกลุ่ม"
                End If
                ' No earlier time key means the row has not been saved, so a new record is written
                ' to on_time3 and a matching row is added to DataInDBsemi. Each value sent to SQL
                ' passes through SqlValue.
                If TIMEZ = "" Then
                    Dim STRSQL2 As String

                    STRSQL2 = String.Format("INSERT INTO `on_time3` (number, abc, amb, amc, as0, details, building, user_id,time) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}',  '{5}', '{6}', '{7}','{8}');", SqlValue(DG.Item(CCC.r1, 1)), SqlValue(DG.Item(CCC.r1, 3)), SqlValue(DG.Item(CCC.r1, 4)), SqlValue(DG.Item(CCC.r1, 5)), SqlValue(STRMODE), SqlValue(com_use.Text), SqlValue(DG.Item(CCC.r1, 6)), SqlValue(รหัสบุคคล), SqlValue(แผ่นที่))
                    LottoModule.connect(STRSQL2)

                    ' The local row gets the new timestamp as its time, so later edits can find it
                    ' by key.
                    data_local.DataInDBsemi.AddDataInDBsemiRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), STRMODE, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6))


                Else


                    ' A row with an earlier key is treated as an edit of a saved record. After the
                    ' statement, column 6 gets the old key back, so the row keeps its original
                    ' key.
                    Dim STRSQL3 As String

                    STRSQL3 = String.Format("UPDATE `on_time3` SET ;'" & SqlValue(TIMEZ) & "' and building = '" & SqlValue(com_use.Text) & "';", SqlValue(DG.Item(CCC.r1, 1)), SqlValue(DG.Item(CCC.r1, 3)), SqlValue(DG.Item(CCC.r1, 4)), SqlValue(DG.Item(CCC.r1, 5)), SqlValue(STRMODE), SqlValue(com_use.Text), SqlValue(DG.Item(CCC.r1, 6)), SqlValue(รหัสบุคคล), SqlValue(แผ่นที่))

                    connect(STRSQL3)
                    DG.Item(CCC.r1, 6) = TIMEZ



                    ' The first local row whose time equals the old key is overwritten from the
                    ' grid. Column 6 was just given the old key back, so the time written at the
                    ' end of the loop is the same key and lookups by key still work.
                    For LOTTO_I As Integer = 0 To data_local.DataInDBsemi.Rows.Count - 1
                        If data_local.DataInDBsemi.Rows(LOTTO_I)("time") = TIMEZ Then
                            data_local.DataInDBsemi.Rows(LOTTO_I)("number") = DG.Item(CCC.r1, 1)
                            data_local.DataInDBsemi.Rows(LOTTO_I)("abc") = DG.Item(CCC.r1, 3)
                            data_local.DataInDBsemi.Rows(LOTTO_I)("amb") = DG.Item(CCC.r1, 4)
                            data_local.DataInDBsemi.Rows(LOTTO_I)("amc") = DG.Item(CCC.r1, 5)
                            data_local.DataInDBsemi.Rows(LOTTO_I)("as0") = STRMODE
                            data_local.DataInDBsemi.Rows(LOTTO_I)("building") = com_use.Text
                            data_local.DataInDBsemi.Rows(LOTTO_I)("user_id") = รหัสบุคคล
                            data_local.DataInDBsemi.Rows(LOTTO_I)("moder") = แผ่นที่

                            data_local.DataInDBsemi.Rows(LOTTO_I)("time") = DG.Item(CCC.r1, 6)
                            Exit For
                        End If

                    Next
                End If
            End If


            ' An amount change in column 3 is saved only when keychange is set. When the block
            ' above has just filled the amount, this block also runs if keychange is set. Column 6
            ' then holds the new stamp, so it takes the update path.
            If CCC.c1 = 3 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                If keychange Then


                    Dim TIMEZ As String
                    TIMEZ = DG.Item(CCC.r1, 6)
                    ' The new stamp is written before the save, and the earlier key in TIMEZ
                    ' decides between insert and update.
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss." & Format(Date.Now.Millisecond, "00"))
                    DG.Item(CCC.r1, 7) = "ระบบ"
                    DG.Item(CCC.r1, 8) = "0"
                    Dim STRMODE As String
                    STRMODE = ""
                    If Label1.Text = UP Then
                        STRMODE = "อั้นบน"
                    ElseIf Label1.Text = DOWN Then
                        STRMODE = "อั้นล่าง"
                    ElseIf Label1.Text = TOD Then
                        STRMODE = "อั้นโต๊ด"
                    ElseIf Label1.Text = GROUP Then
                        STRMODE = "อั้นกลุ่ม"
                    End If
                    ' An unsaved row is inserted into on_time3 and into DataInDBsemi with the
                    ' fresh stamp as its key.
                    If TIMEZ = "" Then
                        Dim STRSQL2 As String
                        STRSQL2 = String.Format("INSERT INTO `on_time3` (number, abc, amb, amc, as0, details, building, user_id,time) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}',  '{5}', '{6}', '{7}','{8}');", SqlValue(DG.Item(CCC.r1, 1)), SqlValue(DG.Item(CCC.r1, 3)), SqlValue(DG.Item(CCC.r1, 4)), SqlValue(DG.Item(CCC.r1, 5)), SqlValue(STRMODE), SqlValue(com_use.Text), SqlValue(DG.Item(CCC.r1, 6)), SqlValue(รหัสบุคคล), SqlValue(แผ่นที่))
                        LottoModule.connect(STRSQL2)

                        data_local.DataInDBsemi.AddDataInDBsemiRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), STRMODE, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6))

                    Else


                        Dim STRSQL3 As String

                        ' For a saved row, column 6 is restored to TIMEZ after the statement, so
                        ' the grid, on_time3 and DataInDBsemi keep one key.
                        STRSQL3 = String.Format("UPDATE `on_time3` SET ;'" & SqlValue(TIMEZ) & "' and building = '" & SqlValue(com_use.Text) & "';", SqlValue(DG.Item(CCC.r1, 1)), SqlValue(DG.Item(CCC.r1, 3)), SqlValue(DG.Item(CCC.r1, 4)), SqlValue(DG.Item(CCC.r1, 5)), SqlValue(STRMODE), SqlValue(com_use.Text), SqlValue(DG.Item(CCC.r1, 6)), SqlValue(รหัสบุคคล), SqlValue(แผ่นที่))

                        connect(STRSQL3)
                        DG.Item(CCC.r1, 6) = TIMEZ
                        ' Only the first local row with the old key is updated. Its time is set
                        ' back to that same key.
                        For LOTTO_I As Integer = 0 To data_local.DataInDBsemi.Rows.Count - 1
                            If data_local.DataInDBsemi.Rows(LOTTO_I)("time") = TIMEZ Then
                                data_local.DataInDBsemi.Rows(LOTTO_I)("number") = DG.Item(CCC.r1, 1)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("abc") = DG.Item(CCC.r1, 3)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("amb") = DG.Item(CCC.r1, 4)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("amc") = DG.Item(CCC.r1, 5)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("as0") = STRMODE

                                data_local.DataInDBsemi.Rows(LOTTO_I)("building") = com_use.Text
                                data_local.DataInDBsemi.Rows(LOTTO_I)("user_id") = รหัสบุคคล
                                data_local.DataInDBsemi.Rows(LOTTO_I)("moder") = แผ่นที่

                                data_local.DataInDBsemi.Rows(LOTTO_I)("time") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If

                        Next
                    End If

                End If

            ElseIf CCC.c1 = 5 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                ' An edit in column 5 is saved the same way as one in column 3. It still needs a
                ' number and a column 3 amount, and keychange must be set.
                If keychange Then
                    Dim TIMEZ As String
                    TIMEZ = DG.Item(CCC.r1, 6)
                    ' The stamp and the fixed values for columns 7 and 8 are written before the
                    ' save, as in the column 3 path.
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss." & Format(Date.Now.Millisecond, "00"))
                    DG.Item(CCC.r1, 7) = "ระบบ"
                    DG.Item(CCC.r1, 8) = "0"
                    Dim STRMODE As String
                    STRMODE = ""
                    If Label1.Text = UP Then
                        STRMODE = "อั้นบน"
                    ElseIf Label1.Text = DOWN Then
                        STRMODE = "อั้นล่าง"
                    ElseIf Label1.Text = TOD Then
                        STRMODE = "อั้นโต๊ด"
                    ElseIf Label1.Text = GROUP Then
                        STRMODE = "อั้นกลุ่ม"
                    End If
                    ' No earlier key means an insert into on_time3 plus a new local row. Otherwise
                    ' the saved record is updated under its old key.
                    If TIMEZ = "" Then
                        Dim STRSQL2 As String
                        STRSQL2 = String.Format("INSERT INTO `on_time3` (number, abc, amb, amc, as0, details, building, user_id,time) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}',  '{5}', '{6}', '{7}','{8}');", SqlValue(DG.Item(CCC.r1, 1)), SqlValue(DG.Item(CCC.r1, 3)), SqlValue(DG.Item(CCC.r1, 4)), SqlValue(DG.Item(CCC.r1, 5)), SqlValue(STRMODE), SqlValue(com_use.Text), SqlValue(DG.Item(CCC.r1, 6)), SqlValue(รหัสบุคคล), SqlValue(แผ่นที่))
                        LottoModule.connect(STRSQL2)

                        data_local.DataInDBsemi.AddDataInDBsemiRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), STRMODE, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6))

                    Else

                        Dim STRSQL3 As String

                        ' The old key goes back into column 6 right after the statement, so the
                        ' local loop below finds the row by it.
                        STRSQL3 = String.Format("UPDATE `on_time3` SET ;'" & SqlValue(TIMEZ) & "' and building = '" & SqlValue(com_use.Text) & "';", SqlValue(DG.Item(CCC.r1, 1)), SqlValue(DG.Item(CCC.r1, 3)), SqlValue(DG.Item(CCC.r1, 4)), SqlValue(DG.Item(CCC.r1, 5)), SqlValue(STRMODE), SqlValue(com_use.Text), SqlValue(DG.Item(CCC.r1, 6)), SqlValue(รหัสบุคคล), SqlValue(แผ่นที่))

                        connect(STRSQL3)
                        DG.Item(CCC.r1, 6) = TIMEZ
                        ' The loop stops at the first local row with the old key and leaves its
                        ' time unchanged.
                        For LOTTO_I As Integer = 0 To data_local.DataInDBsemi.Rows.Count - 1
                            If data_local.DataInDBsemi.Rows(LOTTO_I)("time") = TIMEZ Then
                                data_local.DataInDBsemi.Rows(LOTTO_I)("number") = DG.Item(CCC.r1, 1)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("abc") = DG.Item(CCC.r1, 3)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("amb") = DG.Item(CCC.r1, 4)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("amc") = DG.Item(CCC.r1, 5)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("as0") = STRMODE

                                data_local.DataInDBsemi.Rows(LOTTO_I)("building") = com_use.Text
                                data_local.DataInDBsemi.Rows(LOTTO_I)("user_id") = รหัสบุคคล
                                data_local.DataInDBsemi.Rows(LOTTO_I)("moder") = แผ่นที่

                                data_local.DataInDBsemi.Rows(LOTTO_I)("time") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If

                        Next

                    End If


                End If

            ElseIf CCC.c1 = 1 And DG.Item(CCC.r1, 6) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then
                ' A new number typed over a row that was already saved, with a key in column 6, is
                ' stored again under that key when keychange is set.
                If keychange Then

                    Dim TEMP_TIM As String


                    ' TEMP_TIM keeps the saved key, because column 6 is overwritten with a fresh
                    ' stamp next.
                    TEMP_TIM = DG.Item(CCC.r1, 6)
                    DG.Item(CCC.r1, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss." & Format(Date.Now.Millisecond, "00"))
                    DG.Item(CCC.r1, 7) = "ระบบ"
                    DG.Item(CCC.r1, 8) = "0"
                    Dim STRMODE As String
                    STRMODE = ""
                    If Label1.Text = UP Then
                        STRMODE = "อั้นบน"
                    ElseIf Label1.Text = DOWN Then
                        STRMODE = "อั้นล่าง"
                    ElseIf Label1.Text = TOD Then
                        STRMODE = "อั้นโต๊ด"
                    ElseIf Label1.Text = GROUP Then
                        STRMODE = "อั้นกลุ่ม"
                    End If
                    If TEMP_TIM = "" Then
                        Dim STRSQL2 As String

                        STRSQL2 = String.Format("INSERT INTO `on_time3` (number, abc, amb, amc, as0, details, building, user_id,time) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}',  '{5}', '{6}', '{7}','{8}');", SqlValue(DG.Item(CCC.r1, 1)), SqlValue(DG.Item(CCC.r1, 3)), SqlValue(DG.Item(CCC.r1, 4)), SqlValue(DG.Item(CCC.r1, 5)), SqlValue(STRMODE), SqlValue(com_use.Text), SqlValue(DG.Item(CCC.r1, 6)), SqlValue(รหัสบุคคล), SqlValue(แผ่นที่))
                        LottoModule.connect(STRSQL2)

                        data_local.DataInDBsemi.AddDataInDBsemiRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), STRMODE, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6))

                    Else


                        Dim STRSQL3 As String

                        ' After the statement, column 6 returns to the saved key, and the local
                        ' row with that key takes the new number and amounts.
                        STRSQL3 = String.Format("UPDATE `on_time3` SET ;'" & SqlValue(TEMP_TIM) & "' and building = '" & SqlValue(com_use.Text) & "';", SqlValue(DG.Item(CCC.r1, 1)), SqlValue(DG.Item(CCC.r1, 3)), SqlValue(DG.Item(CCC.r1, 4)), SqlValue(DG.Item(CCC.r1, 5)), SqlValue(STRMODE), SqlValue(com_use.Text), SqlValue(DG.Item(CCC.r1, 6)), SqlValue(รหัสบุคคล), SqlValue(แผ่นที่))
                        connect(STRSQL3)
                        DG.Item(CCC.r1, 6) = TEMP_TIM

                        ' The number, amounts, mode, building, user and sheet of the first local
                        ' row with the key are copied from the grid.
                        For LOTTO_I As Integer = 0 To data_local.DataInDBsemi.Rows.Count - 1
                            If data_local.DataInDBsemi.Rows(LOTTO_I)("time") = TEMP_TIM Then
                                data_local.DataInDBsemi.Rows(LOTTO_I)("number") = DG.Item(CCC.r1, 1)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("abc") = DG.Item(CCC.r1, 3)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("amb") = DG.Item(CCC.r1, 4)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("amc") = DG.Item(CCC.r1, 5)
                                data_local.DataInDBsemi.Rows(LOTTO_I)("as0") = STRMODE

                                data_local.DataInDBsemi.Rows(LOTTO_I)("building") = com_use.Text
                                data_local.DataInDBsemi.Rows(LOTTO_I)("user_id") = รหัสบุคคล
                                data_local.DataInDBsemi.Rows(LOTTO_I)("moder") = แผ่นที่

                                data_local.DataInDBsemi.Rows(LOTTO_I)("time") = DG.Item(CCC.r1, 6)
                                Exit For
                            End If

                        Next
                    End If


                End If

            End If

            ' The MODE checks below only change grid cells. Any save above has already run in this
            ' call with the values as they were then.
            If MODE = UP Then
                Try
                    ' In UP mode, a one-character number cannot keep a column 4 label, so columns
                    ' 4 and 5 are cleared. An exception from a cell read is swallowed.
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
                    ' DOWN mode clears columns 4 and 5 of one-character numbers in the same way.
                    If DG.Item(CCC.r1, 1).ToString.Length = 1 Then

                        If DG.Item(CCC.r1, 4) <> "" Then

                            DG.Item(CCC.r1, 4) = ""
                            DG.Item(CCC.r1, 5) = ""
                        End If

                    End If
                Catch ex As Exception

                End Try


                Try
                    ' In DOWN mode, a two-character number may not keep "ตัด 2 ตัว หน้า". An entry
                    ' typed as "ตัด 2 ตัว สลับ ทาง" becomes that label during the shift above and
                    ' is cleared here. An entry typed as "ตัด 2 ตัว หน้า" became "ตัด 3 ตัว หน้า"
                    ' and stays.
                    If DG.Item(CCC.r1, 1).ToString.Length = 2 And DG.Item(CCC.r1, 4).ToString.ToLower = "ตัด 2 ตัว หน้า" Then

                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try
            End If

            If MODE = TOD Then
                Try
                    ' In TOD mode, a one-character number wipes the whole row, including its time
                    ' key.
                    If DG.Item(CCC.r1, 1).ToString.Length = 1 Then


                        DG.Item(CCC.r1, 1) = ""
                        DG.Item(CCC.r1, 2) = ""
                        DG.Item(CCC.r1, 3) = ""
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                        DG.Item(CCC.r1, 6) = ""
                        DG.Item(CCC.r1, 7) = ""
                        DG.Item(CCC.r1, 8) = ""
                    End If


                Catch ex As Exception

                End Try

                Try
                    ' TOD entries keep no column 4 label at all, so any label and its column 5
                    ' amount are cleared.
                    If DG.Item(CCC.r1, 4).ToString <> "" Then


                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If

                Catch ex As Exception

                End Try
                Try
                    ' TOD numbers longer than five characters, for example "123456", wipe the
                    ' whole row.
                    If DG.Item(CCC.r1, 1).ToString.Length > 5 Then


                        DG.Item(CCC.r1, 1) = ""
                        DG.Item(CCC.r1, 2) = ""
                        DG.Item(CCC.r1, 3) = ""
                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                        DG.Item(CCC.r1, 6) = ""
                        DG.Item(CCC.r1, 7) = ""
                        DG.Item(CCC.r1, 8) = ""
                    End If


                Catch ex As Exception

                End Try

            End If


            If MODE = GROUP Then
                Try
                    ' GROUP mode also allows no column 4 label, so columns 4 and 5 are cleared
                    ' whenever column 4 has text.
                    If DG.Item(CCC.r1, 4).ToString <> "" Then


                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If

                Catch ex As Exception

                End Try
            End If


        End If


    End Sub

End Class
