Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Net.Sockets
Imports System.Data
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Validates one row of DG after a cell in it is edited, and saves it. CCC.r1 selects the row
    ''' and CCC.c1 the edited column. Rows whose column 1 holds UP, DOWN, TOD or GROUP are left
    ''' untouched. Other rows are wiped or removed when incomplete, and certain column-1 patterns
    ''' clear columns 4 and 5. A row with columns 1 and 3 filled gets a new column-6 timestamp, is
    ''' written with REPLACE INTO through connect, and is mirrored into data_local.DataInDB, where
    ''' the previous stamp finds the local row to replace. MODE-based rules then trim the grid row
    ''' once more, after any save.
    ''' </summary>
    Sub CHKROW(ByVal CCC As C1.Win.C1FlexGrid.CellRange)

        ' DG.Item returns an Object compared late-bound with strings, so an empty (Nothing) cell
        ' compares equal to "" here and in the tests below.
        If DG.Item(CCC.r1, 1) = UP Or DG.Item(CCC.r1, 1) = DOWN Or DG.Item(CCC.r1, 1) = TOD Or DG.Item(CCC.r1, 1) = GROUP Then


        Else
            ' A row with column 1 filled but column 2 empty is wiped completely. For example, "12"
            ' with no column 2 becomes a blank row, which the next block may then remove.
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

            ' Reached both for a row that was already blank and for one just wiped above.
            If DG.Item(CCC.r1, 1) = "" Then
                DG.Item(CCC.r1, 2) = ""
                DG.Item(CCC.r1, 3) = ""
                DG.Item(CCC.r1, 4) = ""
                DG.Item(CCC.r1, 5) = ""
                DG.Item(CCC.r1, 6) = ""
                DG.Item(CCC.r1, 7) = ""
                DG.Item(CCC.r1, 8) = ""
                ' The blank row is removed only when the next row has a column-1 value, so a
                ' trailing blank row stays for entry. If reading row r1 + 1 fails, the empty Catch
                ' keeps the row.
                Try
                    If DG.Item(CCC.r1 + 1, 1) <> "" Then
                        DG.RemoveItem(CCC.r1)
                    End If
                Catch ex As Exception

                End Try

            Else

                ' Columns 4 and 5 are cleared when column 1 is "00", starts with "00", has "00" at
                ' its second character, or contains + - / or *. For example, "005", "100" and
                ' "12+3" all clear them, while "1200" (with "00" at index 2) does not.
                If DG.Item(CCC.r1, 1) = "00" Then

                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""

                End If


                ' ToString needs no Try here, because this Else branch runs only when column 1 is
                ' non-empty.
                If (DG.Item(CCC.r1, 1)).ToString.IndexOf("00") = 0 Then


                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

                If (DG.Item(CCC.r1, 1)).ToString.IndexOf("00") = 1 Then


                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

                If (DG.Item(CCC.r1, 1)).ToString.IndexOfAny("+-/*".ToCharArray()) <> -1 Then


                    DG.Item(CCC.r1, 4) = ""
                    DG.Item(CCC.r1, 5) = ""
                End If

            End If

            ' First save of a row: column 3 was the edited cell and is empty. It is filled with
            ' "นับ", and the row is stamped and saved. The fixed "1" and "บาท" written to columns
            ' 7 and 8 are also the last two saved values.
            If DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) = "" And CCC.c1 = 3 Then

                ' ราคา holds the previous column-6 stamp before it is overwritten. Empty means the
                ' row was never saved; otherwise it matches the C_time of the local DataInDB row
                ' to replace.
                Dim ราคา As String = DG.Item(CCC.r1, 6)

                DG.Item(CCC.r1, 3) = "นับ"
                ' The three-digit millisecond is appended to the format pattern itself. Digits are
                ' not DateTime specifiers, so they are copied literally, and the seconds are
                ' followed directly by, for example, "007" when Millisecond is 7. "/" and ":" use
                ' the current culture's separators.
                DG.Item(CCC.r1, 6) = Format(Date.Now, "dd/MM/yyyy   HH:mm:ss" & Format(Date.Now.Millisecond, "000"))
                DG.Item(CCC.r1, 7) = "1"
                DG.Item(CCC.r1, 8) = "บาท"

                ' hit is taken from Label1.Text, not MODE. If Label1.Text matches none of the four
                ' values, hit stays "" and is saved as such.
                Dim hit As String = ""

                If Label1.Text = UP Then

                    hit = "บน"

                ElseIf Label1.Text = DOWN Then

                    hit = "ล่าง"

                ElseIf Label1.Text = TOD Then

                    hit = "โต๊ด"

                ElseIf Label1.Text = GROUP Then

                    hit = "กลุ่ม"

                End If

                If ราคา = "" Then

                    ' REPLACE INTO with no column list fills the table's columns in their defined
                    ' order. So the eleven values after the SQL text, one per placeholder @p0 to
                    ' @p10, must keep that order.
                    Dim sql2 As String = "REPLACE INTO data_in_db VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)" 'คำสั่ง SQL
                    connect(sql2, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                    ' The local row gets the same eleven values as the server call, keeping
                    ' DataInDB in step with data_in_db.
                    data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                Else

                    Dim sql As String = "REPLACE INTO data_in_db VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"

                    connect(sql, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")
                    ' The lookup uses the old stamp, because column 6 already holds the new one.
                    Dim data As DataRow() = data_local.DataInDB.Select("C_time ='" & ราคา & "'")

                    ' Delete only marks rows. AcceptChanges then drops them from DataInDB and also
                    ' commits any other pending change in that table. With no match nothing is
                    ' deleted, and the new row is still added.
                    If Not data Is Nothing AndAlso data.Length > 0 Then
                        For i As Integer = 0 To data.Length - 1
                            data(i).Delete()
                        Next
                        data_local.DataInDB.AcceptChanges()
                    End If

                    data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                End If

            End If

            ' The block above has just filled column 3, so this branch also runs after it in the
            ' same call when keychange is True. It then reads the fresh stamp as ราคา, deletes the
            ' local row just added, adds it again with a later stamp, and sends a second REPLACE.
            If CCC.c1 = 3 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then

                ' An already-saved row is re-saved only when keychange is True; otherwise the edit
                ' changes just the grid.
                If keychange = True Then

                    ' Same stamp-and-save sequence as the first save, except column 3 keeps its
                    ' value.
                    Dim ราคา As String = DG.Item(CCC.r1, 6)

                    DG.Item(CCC.r1, 6) = Format(Date.Now, "dd/MM/yyyy   HH:mm:ss" & Format(Date.Now.Millisecond, "000"))
                    DG.Item(CCC.r1, 7) = "1"
                    DG.Item(CCC.r1, 8) = "บาท"

                    Dim hit As String = ""

                    If Label1.Text = UP Then

                        hit = "บน"

                    ElseIf Label1.Text = DOWN Then

                        hit = "ล่าง"

                    ElseIf Label1.Text = TOD Then

                        hit = "โต๊ด"

                    ElseIf Label1.Text = GROUP Then

                        hit = "กลุ่ม"

                    End If

                    If ราคา = "" Then

                        Dim sql2 As String = "REPLACE INTO data_in_db VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)" 'คำสั่ง SQL
                        connect(sql2, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                    Else

                        Dim sql As String = "REPLACE INTO data_in_db VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"

                        connect(sql, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")
                        Dim data As DataRow() = data_local.DataInDB.Select("C_time ='" & ราคา & "'")

                        If Not data Is Nothing AndAlso data.Length > 0 Then
                            For i As Integer = 0 To data.Length - 1
                                data(i).Delete()
                            Next
                            data_local.DataInDB.AcceptChanges()
                        End If

                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                    End If
                End If

            ElseIf CCC.c1 = 5 And DG.Item(CCC.r1, 1) <> "" And DG.Item(CCC.r1, 3) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then

                If keychange = True Then

                    Dim ราคา As String = DG.Item(CCC.r1, 6)

                    DG.Item(CCC.r1, 6) = Format(Date.Now, "dd/MM/yyyy   HH:mm:ss" & Format(Date.Now.Millisecond, "000"))
                    DG.Item(CCC.r1, 7) = "1"
                    DG.Item(CCC.r1, 8) = "บาท"

                    Dim hit As String = ""

                    If Label1.Text = UP Then

                        hit = "บน"

                    ElseIf Label1.Text = DOWN Then

                        hit = "ล่าง"

                    ElseIf Label1.Text = TOD Then

                        hit = "โต๊ด"

                    ElseIf Label1.Text = GROUP Then

                        hit = "กลุ่ม"

                    End If

                    If ราคา = "" Then

                        Dim sql2 As String = "REPLACE INTO data_in_db VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)" 'คำสั่ง SQL
                        connect(sql2, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                    Else

                        Dim sql As String = "REPLACE INTO data_in_db VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"

                        connect(sql, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")
                        Dim data As DataRow() = data_local.DataInDB.Select("C_time ='" & ราคา & "'")

                        If Not data Is Nothing AndAlso data.Length > 0 Then
                            For i As Integer = 0 To data.Length - 1
                                data(i).Delete()
                            Next
                            data_local.DataInDB.AcceptChanges()
                        End If

                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                    End If
                End If

            ElseIf CCC.c1 = 1 And DG.Item(CCC.r1, 6) <> "" And DG.Item(CCC.r1, 1) <> UP And DG.Item(CCC.r1, 1) <> DOWN And DG.Item(CCC.r1, 1) <> TOD And DG.Item(CCC.r1, 1) <> GROUP Then

                If keychange = True Then

                    ' ราคา cannot be empty here because the branch required column 6 to be filled,
                    ' so only the Else path below runs.
                    Dim ราคา As String = DG.Item(CCC.r1, 6)

                    DG.Item(CCC.r1, 6) = Format(Date.Now, "dd/MM/yyyy   HH:mm:ss" & Format(Date.Now.Millisecond, "000"))
                    DG.Item(CCC.r1, 7) = "1"
                    DG.Item(CCC.r1, 8) = "บาท"

                    Dim hit As String = ""

                    If Label1.Text = UP Then

                        hit = "บน"

                    ElseIf Label1.Text = DOWN Then

                        hit = "ล่าง"

                    ElseIf Label1.Text = TOD Then

                        hit = "โต๊ด"

                    ElseIf Label1.Text = GROUP Then

                        hit = "กลุ่ม"

                    End If

                    If ราคา = "" Then

                        Dim sql2 As String = "REPLACE INTO data_in_db VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)" 'คำสั่ง SQL
                        connect(sql2, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                    Else

                        Dim sql As String = "REPLACE INTO data_in_db VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"

                        connect(sql, DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")
                        Dim data As DataRow() = data_local.DataInDB.Select("C_time ='" & ราคา & "'")

                        If Not data Is Nothing AndAlso data.Length > 0 Then
                            For i As Integer = 0 To data.Length - 1
                                data(i).Delete()
                            Next
                            data_local.DataInDB.AcceptChanges()
                        End If

                        data_local.DataInDB.AddDataInDBRow(DG.Item(CCC.r1, 1), DG.Item(CCC.r1, 3), DG.Item(CCC.r1, 4), DG.Item(CCC.r1, 5), hit, com_name, รหัสบุคคล, แผ่นที่, DG.Item(CCC.r1, 6), "1", "บาท")

                    End If
                End If
            End If


            ' These MODE rules run after any save above and change only the grid. Values they
            ' clear stay in data_in_db and DataInDB until the row is saved again.
            If MODE = UP Then
                ' Each rule has its own Try, because ToString on an empty (Nothing) cell throws.
                ' The empty Catch then skips only that rule.
                Try

                    ' In UP mode a one-character entry, such as "5", keeps no column 4 or 5 value.
                    If (DG.Item(CCC.r1, 1)).ToString.Length = 1 Then


                        If DG.Item(CCC.r1, 4) <> "" Then
                            DG.Item(CCC.r1, 4) = ""
                            DG.Item(CCC.r1, 5) = ""
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If

            ' DOWN mode clears columns 4 and 5 for one- or three-character entries. It also clears
            ' them for two-character entries whose column 4 is "00", for example "12" with column
            ' 4 "00".
            If MODE = DOWN Then
                Try

                    If (DG.Item(CCC.r1, 1)).ToString.Length = 1 Then


                        If DG.Item(CCC.r1, 4) <> "" Then
                            DG.Item(CCC.r1, 4) = ""
                            DG.Item(CCC.r1, 5) = ""
                        End If
                    End If
                Catch ex As Exception

                End Try
                Try
                    If (DG.Item(CCC.r1, 1)).ToString.Length = 3 Then


                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try
                Try
                    If (DG.Item(CCC.r1, 1)).ToString.Length = 2 And (DG.Item(CCC.r1, 4)).ToString.ToLower() = "00" Then


                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try

            End If

            ' TOD mode wipes the whole row when column 1 has one character or more than three, for
            ' example "7" or "1234". The wiped row stays in the grid; it is not removed as in the
            ' blank-row handling earlier.
            If MODE = TOD Then
                Try
                    If (DG.Item(CCC.r1, 1)).ToString.Length = 1 Then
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
                ' Runs even after a wipe above. Otherwise, any column-4 value in TOD mode is
                ' cleared along with column 5.
                Try

                    If (DG.Item(CCC.r1, 4)).ToString <> "" Then


                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try
                Try
                    If (DG.Item(CCC.r1, 1)).ToString.Length > 3 Then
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

            ' GROUP mode clears any column-4 and column-5 values, and the next rule wipes the row
            ' when column 1 is a single character.
            If MODE = GROUP Then
                Try

                    If (DG.Item(CCC.r1, 4)).ToString <> "" Then


                        DG.Item(CCC.r1, 4) = ""
                        DG.Item(CCC.r1, 5) = ""
                    End If
                Catch ex As Exception

                End Try
                Try
                    If (DG.Item(CCC.r1, 1)).ToString.Length = 1 Then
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


        End If
    End Sub

End Class
