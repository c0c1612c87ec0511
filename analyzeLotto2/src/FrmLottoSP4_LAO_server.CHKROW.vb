Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Drawing.Printing
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Checks one edited grid row, taking the row and column from the top-left cell of the given
    ''' range. Header rows, which LOADแผ่น fills with the UP, DOWN, TOD or GROUP text in column 1,
    ''' are left alone. For any other row the method first clears or removes incomplete rows and
    ''' blanks columns 4 and 5 for certain numbers. When the edit is in column 3, 5 or 1, it then
    ''' stamps the row with a new time key, inserts it into data_in_db through connect, and replaces
    ''' the matching row in data_local.DataInDB. Last, the rules for the current MODE blank columns
    ''' or wipe the row.
    ''' </summary>
    Sub CHKROW(ByVal CCC As C1.Win.C1FlexGrid.CellRange)

        Dim i As String
        Dim sql As String

        If DG(CCC.r1, 1) = UP Or DG(CCC.r1, 1) = DOWN Or DG(CCC.r1, 1) = TOD Or DG(CCC.r1, 1) = GROUP Then
        Else
            ' A row with text in column 1 but nothing in column 2 is blanked across columns 1 to
            ' 8, and column 9 keeps its value. The check just below then sees an empty column 1
            ' and treats the row as empty.
            If DG(CCC.r1, 1) <> "" And DG(CCC.r1, 2) = "" Then
                DG(CCC.r1, 1) = ""
                DG(CCC.r1, 2) = ""
                DG(CCC.r1, 3) = ""
                DG(CCC.r1, 4) = ""
                DG(CCC.r1, 5) = ""
                DG(CCC.r1, 6) = ""
                DG(CCC.r1, 7) = ""
                DG(CCC.r1, 8) = ""
            End If
            ' Columns 2 to 8 of an empty row are blanked. The row is removed only when the row
            ' below has a number in column 1, so a blank row stays in place while nothing follows
            ' it.
            If DG(CCC.r1, 1) = "" Then

                DG(CCC.r1, 2) = ""
                DG(CCC.r1, 3) = ""
                DG(CCC.r1, 4) = ""
                DG(CCC.r1, 5) = ""
                DG(CCC.r1, 6) = ""

                DG(CCC.r1, 7) = ""
                DG(CCC.r1, 8) = ""
                Try
                    ' Any exception from reading the next row or removing this one is swallowed,
                    ' and the row then stays in the grid.
                    If DG(CCC.r1 + 1, 1) <> "" Then
                        DG.RemoveItem(CCC.r1)
                    End If
                Catch ex As Exception

                End Try

            Else
                If DG(CCC.r1, 1) = "123456" Then
                    DG(CCC.r1, 4) = ""
                    DG(CCC.r1, 5) = ""
                End If
                ' IndexOf gives the first place "00" occurs. Position 0 covers numbers such as
                ' "007", and position 1 covers numbers such as "500". "1200" gives 2, so it keeps
                ' columns 4 and 5.
                If DG(CCC.r1, 1).ToString.IndexOf("00") = 0 Then
                    DG(CCC.r1, 4) = ""
                    DG(CCC.r1, 5) = ""
                End If
                If DG(CCC.r1, 1).ToString.IndexOf("00") = 1 Then
                    DG(CCC.r1, 4) = ""
                    DG(CCC.r1, 5) = ""
                End If
                If DG(CCC.r1, 1).ToString.IndexOf("*") <> -1 Then
                    DG(CCC.r1, 4) = ""
                    DG(CCC.r1, 5) = ""
                End If
            End If

            ' The first entry in column 3 of a numbered row fills column 3 with the fixed status
            ' text and saves the row. The old column 6 value is kept in i because it is the key of
            ' any earlier copy of this row.
            If DG(CCC.r1, 1) <> "" And DG(CCC.r1, 3) = "" And CCC.c1 = 3 Then
                i = DG(CCC.r1, 6)
                DG(CCC.r1, 3) = "รอจ่าย"
                ' The millisecond digits are worked out first and become literal digits at the end
                ' of the format string. With 42 ms the format ends in "ss042", so the stamp shows
                ' the seconds followed directly by 042. The stamp is the timeno key of the row.
                DG(CCC.r1, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss" & Format(Date.Now.Millisecond, "000"))
                DG(CCC.r1, 7) = "user"
                DG(CCC.r1, 8) = "I"
                ' The typeno letter comes from Label1.Text and not from MODE. Any other label text
                ' leaves it as "".
                Dim modename As String = ""
                If Label1.Text = UP Then
                    modename = "x"
                ElseIf Label1.Text = DOWN Then
                    modename = "y"
                ElseIf Label1.Text = TOD Then
                    modename = "z"
                ElseIf Label1.Text = GROUP Then
                    modename = "g"
                End If
                ' With no earlier key, roundno is just the number in column 1. Grid values are
                ' escaped with SqlText before String.Format puts them inside the quotes. The same
                ' values are then added to the local table, with "I" and "0" as the last two
                ' fields.
                If i = "" Then
                    Dim sqlstr As String = "insert into data_in_db (roundno,head,amt,typeno,no,status,user_name,idno,sheetno,timeno) values ('" & "{0}" & "','99','" & "{1}" & "','" & "{2}" & "','" & "{3}" & "','" & "{4}" & "','{5}','{6}','{7}','{8}')"
                    sql = String.Format(sqlstr, SqlText(DG(CCC.r1, 1)), SqlText(DG(CCC.r1, 3)), SqlText(DG(CCC.r1, 4)), SqlText(DG(CCC.r1, 5)), modename, com_name, รหัสบุคคล, แผ่นที่, SqlText(DG(CCC.r1, 6)))

                    connect(sql)
                    data_local.DataInDB.AddDataInDBRow(DG(CCC.r1, 1), DG(CCC.r1, 3), DG(CCC.r1, 4), DG(CCC.r1, 5), modename, com_name, รหัสบุคคล, แผ่นที่, DG(CCC.r1, 6), "I", "0")
                Else
                    ' With an earlier key, roundno becomes the number, an underscore and that key,
                    ' for example "123_" followed by the old stamp. The database row is a new
                    ' insert, so any row stored under the old key stays there.
                    Dim sqlstr As String = "insert into data_in_db (roundno,head,amt,typeno,no,status,user_name,idno,sheetno,timeno) values ('" & "{0}" & "_" & i & "','99','" & "{1}" & "','" & "{2}" & "','" & "{3}" & "','" & "{4}" & "','{5}','{6}','{7}','{8}')"
                    sql = String.Format(sqlstr, SqlText(DG(CCC.r1, 1)), SqlText(DG(CCC.r1, 3)), SqlText(DG(CCC.r1, 4)), SqlText(DG(CCC.r1, 5)), modename, com_name, รหัสบุคคล, แผ่นที่, SqlText(DG(CCC.r1, 6)))

                    connect(sql)
                    ' Local rows whose timeno equals the old key are deleted. AcceptChanges
                    ' removes them from the table for good before the new copy is added, so the
                    ' local table holds one row for this grid row.
                    Dim rows() As DataRow = data_local.DataInDB.Select("timeno='" & i & "'")
                    If rows IsNot Nothing AndAlso rows.Length > 0 Then
                        For j As Integer = 0 To rows.Length - 1
                            rows(j).Delete()
                        Next
                        data_local.DataInDB.AcceptChanges()
                    End If


                    data_local.DataInDB.AddDataInDBRow(DG(CCC.r1, 1), DG(CCC.r1, 3), DG(CCC.r1, 4), DG(CCC.r1, 5), modename, com_name, รหัสบุคคล, แผ่นที่, DG(CCC.r1, 6), "I", "0")
                End If

            End If
            ' An edit in column 3 of a filled, non-header row saves it again, but only while
            ' keychange is True. When the block above has just filled column 3, this branch runs
            ' in the same call too, and HHH is the stamp set there.
            If CCC.c1 = 3 And DG(CCC.r1, 1) <> "" And DG(CCC.r1, 3) <> "" And DG(CCC.r1, 1) <> UP And DG(CCC.r1, 1) <> DOWN And DG(CCC.r1, 1) <> TOD And DG(CCC.r1, 1) <> GROUP Then
                If keychange = True Then
                    Dim HHH As String
                    HHH = DG(CCC.r1, 6)
                    DG(CCC.r1, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss" & Format(Date.Now.Millisecond, "000"))
                    DG(CCC.r1, 7) = "user"
                    DG(CCC.r1, 8) = "I"
                    Dim modename As String = ""
                    If Label1.Text = UP Then
                        modename = "x"
                    ElseIf Label1.Text = DOWN Then
                        modename = "y"
                    ElseIf Label1.Text = TOD Then
                        modename = "z"
                    ElseIf Label1.Text = GROUP Then
                        modename = "g"
                    End If
                    ' The insert and the local replace follow the same two cases as above, keyed
                    ' on the column 6 value read before this re-stamp.
                    If HHH = "" Then

                        Dim sqlstr As String = "insert into data_in_db (roundno,head,amt,typeno,no,status,user_name,idno,sheetno,timeno) values ('" & "{0}" & "','99','" & "{1}" & "','" & "{2}" & "','" & "{3}" & "','" & "{4}" & "','{5}','{6}','{7}','{8}')"
                        sql = String.Format(sqlstr, SqlText(DG(CCC.r1, 1)), SqlText(DG(CCC.r1, 3)), SqlText(DG(CCC.r1, 4)), SqlText(DG(CCC.r1, 5)), modename, com_name, รหัสบุคคล, แผ่นที่, SqlText(DG(CCC.r1, 6)))

                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG(CCC.r1, 1), DG(CCC.r1, 3), DG(CCC.r1, 4), DG(CCC.r1, 5), modename, com_name, รหัสบุคคล, แผ่นที่, DG(CCC.r1, 6), "I", "0")
                    Else
                        Dim sqlstr As String = "insert into data_in_db (roundno,head,amt,typeno,no,status,user_name,idno,sheetno,timeno) values ('" & "{0}" & "_" & HHH & "','99','" & "{1}" & "','" & "{2}" & "','" & "{3}" & "','" & "{4}" & "','{5}','{6}','{7}','{8}')"
                        sql = String.Format(sqlstr, SqlText(DG(CCC.r1, 1)), SqlText(DG(CCC.r1, 3)), SqlText(DG(CCC.r1, 4)), SqlText(DG(CCC.r1, 5)), modename, com_name, รหัสบุคคล, แผ่นที่, SqlText(DG(CCC.r1, 6)))
                        connect(sql)
                        Dim rows() As DataRow = data_local.DataInDB.Select("timeno='" & HHH & "'")
                        If rows IsNot Nothing AndAlso rows.Length > 0 Then
                            For j As Integer = 0 To rows.Length - 1
                                rows(j).Delete()
                            Next
                            data_local.DataInDB.AcceptChanges()
                        End If
                        data_local.DataInDB.AddDataInDBRow(DG(CCC.r1, 1), DG(CCC.r1, 3), DG(CCC.r1, 4), DG(CCC.r1, 5), modename, com_name, รหัสบุคคล, แผ่นที่, DG(CCC.r1, 6), "I", "0")
                    End If
                End If

            ElseIf CCC.c1 = 5 And DG(CCC.r1, 1) <> "" And DG(CCC.r1, 3) <> "" And DG(CCC.r1, 1) <> UP And DG(CCC.r1, 1) <> DOWN And DG(CCC.r1, 1) <> TOD And DG(CCC.r1, 1) <> GROUP Then

                ' Amount edits in column 5 follow the same keychange check, re-stamp, insert and
                ' local replace as column 3 edits.
                If keychange = True Then
                    Dim WWW As String
                    WWW = DG(CCC.r1, 6)
                    DG(CCC.r1, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss" & Format(Date.Now.Millisecond, "000"))
                    DG(CCC.r1, 7) = "user"
                    DG(CCC.r1, 8) = "I"
                    Dim modename As String = ""
                    If Label1.Text = UP Then
                        modename = "x"
                    ElseIf Label1.Text = DOWN Then
                        modename = "y"
                    ElseIf Label1.Text = TOD Then
                        modename = "z"
                    ElseIf Label1.Text = GROUP Then
                        modename = "g"
                    End If
                    If WWW = "" Then

                        Dim sqlstr As String = "insert into data_in_db (roundno,head,amt,typeno,no,status,user_name,idno,sheetno,timeno) values ('" & "{0}" & "','99','" & "{1}" & "','" & "{2}" & "','" & "{3}" & "','" & "{4}" & "','{5}','{6}','{7}','{8}')"
                        sql = String.Format(sqlstr, SqlText(DG(CCC.r1, 1)), SqlText(DG(CCC.r1, 3)), SqlText(DG(CCC.r1, 4)), SqlText(DG(CCC.r1, 5)), modename, com_name, รหัสบุคคล, แผ่นที่, SqlText(DG(CCC.r1, 6)))
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG(CCC.r1, 1), DG(CCC.r1, 3), DG(CCC.r1, 4), DG(CCC.r1, 5), modename, com_name, รหัสบุคคล, แผ่นที่, DG(CCC.r1, 6), "I", "0")

                    Else
                        Dim sqlstr As String = "insert into data_in_db (roundno,head,amt,typeno,no,status,user_name,idno,sheetno,timeno) values ('" & "{0}" & "_" & WWW & "','99','" & "{1}" & "','" & "{2}" & "','" & "{3}" & "','" & "{4}" & "','{5}','{6}','{7}','{8}')"
                        sql = String.Format(sqlstr, SqlText(DG(CCC.r1, 1)), SqlText(DG(CCC.r1, 3)), SqlText(DG(CCC.r1, 4)), SqlText(DG(CCC.r1, 5)), modename, com_name, รหัสบุคคล, แผ่นที่, SqlText(DG(CCC.r1, 6)))
                        connect(sql)
                        Dim rows() As DataRow = data_local.DataInDB.Select("timeno='" & WWW & "'")
                        If rows IsNot Nothing AndAlso rows.Length > 0 Then
                            For j As Integer = 0 To rows.Length - 1
                                rows(j).Delete()
                            Next
                            data_local.DataInDB.AcceptChanges()
                        End If
                        data_local.DataInDB.AddDataInDBRow(DG(CCC.r1, 1), DG(CCC.r1, 3), DG(CCC.r1, 4), DG(CCC.r1, 5), modename, com_name, รหัสบุคคล, แผ่นที่, DG(CCC.r1, 6), "I", "0")
                    End If
                End If
            ElseIf CCC.c1 = 1 And DG(CCC.r1, 6) <> "" And DG(CCC.r1, 1) <> UP And DG(CCC.r1, 1) <> DOWN And DG(CCC.r1, 1) <> TOD And DG(CCC.r1, 1) <> GROUP Then

                ' An edit in column 1 re-saves only a row that already has a stamp in column 6, so
                ' VVV is never empty when this point is reached.
                If keychange = True Then
                    Dim VVV As String
                    VVV = DG(CCC.r1, 6)
                    DG(CCC.r1, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss" & Format(Date.Now.Millisecond, "000"))
                    DG(CCC.r1, 7) = "user"
                    DG(CCC.r1, 8) = "I"
                    Dim modename As String = ""
                    If Label1.Text = UP Then
                        modename = "x"
                    ElseIf Label1.Text = DOWN Then
                        modename = "y"
                    ElseIf Label1.Text = TOD Then
                        modename = "z"
                    ElseIf Label1.Text = GROUP Then
                        modename = "g"
                    End If
                    If VVV = "" Then

                        Dim sqlstr As String = "insert into data_in_db (roundno,head,amt,typeno,no,status,user_name,idno,sheetno,timeno) values ('" & "{0}" & "','99','" & "{1}" & "','" & "{2}" & "','" & "{3}" & "','" & "{4}" & "','{5}','{6}','{7}','{8}')"
                        sql = String.Format(sqlstr, SqlText(DG(CCC.r1, 1)), SqlText(DG(CCC.r1, 3)), SqlText(DG(CCC.r1, 4)), SqlText(DG(CCC.r1, 5)), modename, com_name, รหัสบุคคล, แผ่นที่, SqlText(DG(CCC.r1, 6)))
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG(CCC.r1, 1), DG(CCC.r1, 3), DG(CCC.r1, 4), DG(CCC.r1, 5), modename, com_name, รหัสบุคคล, แผ่นที่, DG(CCC.r1, 6), "I", "0")

                    Else
                        Dim sqlstr As String = "insert into data_in_db (roundno,head,amt,typeno,no,status,user_name,idno,sheetno,timeno) values ('" & "{0}" & "_" & VVV & "','99','" & "{1}" & "','" & "{2}" & "','" & "{3}" & "','" & "{4}" & "','{5}','{6}','{7}','{8}')"
                        sql = String.Format(sqlstr, SqlText(DG(CCC.r1, 1)), SqlText(DG(CCC.r1, 3)), SqlText(DG(CCC.r1, 4)), SqlText(DG(CCC.r1, 5)), modename, com_name, รหัสบุคคล, แผ่นที่, SqlText(DG(CCC.r1, 6)))
                        connect(sql)
                        Dim rows() As DataRow = data_local.DataInDB.Select("timeno='" & VVV & "'")
                        If rows IsNot Nothing AndAlso rows.Length > 0 Then
                            For j As Integer = 0 To rows.Length - 1
                                rows(j).Delete()
                            Next
                            data_local.DataInDB.AcceptChanges()
                        End If
                        data_local.DataInDB.AddDataInDBRow(DG(CCC.r1, 1), DG(CCC.r1, 3), DG(CCC.r1, 4), DG(CCC.r1, 5), modename, com_name, รหัสบุคคล, แผ่นที่, DG(CCC.r1, 6), "I", "0")
                    End If



                End If
            End If
            ' The MODE rules run after the inserts above, so the database and local rows already
            ' hold any value in columns 4 and 5 that is blanked here. Under UP, a one-digit number
            ' loses columns 4 and 5. The Try catches the exception that ToString raises when the
            ' cell holds Nothing.
            If MODE = UP Then

                Try
                    If DG(CCC.r1, 1).ToString.Length = 1 Then
                        If DG(CCC.r1, 4) <> "" Then
                            DG(CCC.r1, 4) = ""
                            DG(CCC.r1, 5) = ""
                        End If

                    End If
                Catch ex As Exception

                End Try

            End If
            ' Under DOWN, columns 4 and 5 are blanked for one-digit and three-digit numbers. A
            ' two-digit number keeps them unless column 4 reads "xx" in any letter case.
            If MODE = DOWN Then

                Try
                    If DG(CCC.r1, 1).ToString.Length = 1 Then
                        If DG(CCC.r1, 4) <> "" Then
                            DG(CCC.r1, 4) = ""
                            DG(CCC.r1, 5) = ""
                        End If

                    End If
                Catch ex As Exception

                End Try
                Try
                    ' This check has no test on column 4, so every three-digit number loses
                    ' columns 4 and 5.
                    If DG(CCC.r1, 1).ToString.Length = 3 Then
                        DG(CCC.r1, 4) = ""
                        DG(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try

                Try
                    If DG(CCC.r1, 1).ToString.Length = 2 And DG(CCC.r1, 4).ToString.ToLower = "xx" Then
                        DG(CCC.r1, 4) = ""
                        DG(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try

            End If
            ' Under TOD, a one-digit number or a number longer than three characters wipes columns
            ' 1 to 8. Columns 4 and 5 are always blanked, so only two-digit and three-digit
            ' numbers remain, without those columns.
            If MODE = TOD Then

                Try
                    If DG(CCC.r1, 1).ToString.Length = 1 Then
                        DG(CCC.r1, 1) = ""
                        DG(CCC.r1, 2) = ""
                        DG(CCC.r1, 3) = ""
                        DG(CCC.r1, 4) = ""
                        DG(CCC.r1, 5) = ""
                        DG(CCC.r1, 6) = ""
                        DG(CCC.r1, 7) = ""
                        DG(CCC.r1, 8) = ""
                    End If
                Catch ex As Exception

                End Try
                ' This check runs after the one-digit wipe, so it only changes rows that survived
                ' it.
                Try
                    If DG(CCC.r1, 4).ToString <> "" Then
                        DG(CCC.r1, 4) = ""
                        DG(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try

                Try
                    If DG(CCC.r1, 1).ToString.Length > 3 Then

                        DG(CCC.r1, 1) = ""
                        DG(CCC.r1, 2) = ""
                        DG(CCC.r1, 3) = ""
                        DG(CCC.r1, 4) = ""
                        DG(CCC.r1, 5) = ""
                        DG(CCC.r1, 6) = ""
                        DG(CCC.r1, 7) = ""
                        DG(CCC.r1, 8) = ""
                    End If
                Catch ex As Exception

                End Try

            End If

            ' Under GROUP, columns 4 and 5 are always blanked and a one-digit number wipes columns
            ' 1 to 8. MODE values other than the four constants apply no extra rule.
            If MODE = GROUP Then
                Try
                    If DG(CCC.r1, 4).ToString <> "" Then
                        DG(CCC.r1, 4) = ""
                        DG(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try

                Try
                    If DG(CCC.r1, 1).ToString.Length = 1 Then
                        DG(CCC.r1, 1) = ""
                        DG(CCC.r1, 2) = ""
                        DG(CCC.r1, 3) = ""
                        DG(CCC.r1, 4) = ""
                        DG(CCC.r1, 5) = ""
                        DG(CCC.r1, 6) = ""
                        DG(CCC.r1, 7) = ""
                        DG(CCC.r1, 8) = ""
                    End If
                Catch ex As Exception

                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into "" before MySqlHelper.EscapeString escapes quotes and
    ''' backslashes. The result can therefore sit inside the single-quoted values in the insert text
    ''' without ending the literal early.
    ''' </summary>
    Private Function SqlText(ByVal v As Object) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(v))
    End Function
End Class
