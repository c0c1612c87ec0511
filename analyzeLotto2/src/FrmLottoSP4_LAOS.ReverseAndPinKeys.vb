Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Shows FrmSP_กลับเลข4ตัว for the current row, then turns each number it returns into a new
    ''' pending grid row. Each row is saved to data_main and also to data_local.DataInDB.
    ''' </summary>
    Public Sub กด_กลับ(ByVal แสดงทั้งหมด As Boolean)

        ' The dialog is seeded from the current row: column 1 holds the number, and column 3 holds
        ' the text that every added row copies into its own column 3.
        FrmSP_กลับเลข4ตัว.TextBox1.Text = DG.Item(DG.Row, 1)
        FrmSP_กลับเลข4ตัว.TextBox3.Text = DG.Item(DG.Row, 3)
        ' An empty column 3 becomes "1ตัว" only while ButtonSet1Only reads "บน1"; otherwise it
        ' stays empty.
        If FrmSP_กลับเลข4ตัว.TextBox3.Text = "" Then
            If ButtonSet1Only.Text = "บน1" Then
                FrmSP_กลับเลข4ตัว.TextBox3.Text = "1ตัว"
            End If
        End If
        FrmSP_กลับเลข4ตัว.ShowAll = แสดงทั้งหมด
        FrmSP_กลับเลข4ตัว.ShowDialog()

        ' With no returned numbers, nothing is added and only the focus steps at the end run.
        If FrmSP_กลับเลข4ตัว.ReturnNNNN.Count <> 0 Then
            ' DoEvents lets the wait cursor show before the loop, and the call at the end of each
            ' pass repaints the grid as rows arrive.
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            For z As Integer = 0 To FrmSP_กลับเลข4ตัว.ReturnNNNN.Count - 1
                ' noy starts at the row count, which is the index Rows.Add gives the new row, so
                ' with no blank row the number goes into the added row. Example: with 5 rows and
                ' row 3 blank in column 1, noy = 3 and the appended row 5 stays blank; with no
                ' blank row, noy = 5.
                Dim noy As Integer = DG.Rows.Count
                'หาช่องว่าง
                For t As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(t, 1) = "" Then
                        noy = t
                        Exit For
                    End If
                Next
                'กำหนดค่าตัวแปร
                Dim N_ As Object = FrmSP_กลับเลข4ตัว.ReturnNNNN(z)
                ' TextBox3 is read after the dialog has closed, so its final text applies to every
                ' returned number.
                Dim N2_ As Object = FrmSP_กลับเลข4ตัว.TextBox3.Text
                'เพิ่มแถวให้ DG
                DG.Rows.Add()
                'ใส่ค่าผ่าน Datagrid
                DG.Item(noy, 1) = N_ : DG.Item(noy, 2) = "โต๊ด" : DG.Item(noy, 3) = N2_ : DG.Item(noy, 4) = "" : DG.Item(noy, 5) = ""
                ' Column 6 gets the current time, with the text of RANDOM_ALL appended to the
                ' format pattern rather than to the result. Both saves store this value as the
                ' row's time.
                DG.Item(noy, 6) = Format(Date.Now, "dd/MM/yyyy HH:mm:ss" & RANDOM_ALL()) : DG.Item(noy, 7) = "ค้าง" : DG.Item(noy, 8) = "เท่ากับ" : DG.Item(noy, 9) = "Yes"
                ' UDTGT defaults to บน, so a mode other than UP, DOWN or TOD saves as บน and
                ' leaves the row style unchanged.
                Dim UDTGT As String = "บน"
                If Label1.Text = UP Then
                    UDTGT = "บน"
                    DG.Rows(noy).Style = DG.Styles(UP & "-ค้าง")
                ElseIf Label1.Text = DOWN Then
                    UDTGT = "ล่าง"
                    DG.Rows(noy).Style = DG.Styles(DOWN & "-ค้าง")
                ElseIf Label1.Text = TOD Then
                    UDTGT = "โต๊ด"
                    DG.Rows(noy).Style = DG.Styles(TOD & "-ค้าง")
                End If
                'Save DB v.3
                Dim sqlinsert_XX As String = ""
                ' Placeholders are not in column order: {6}, the column 6 time, goes to
                ' Save_Times_Mobile, while {7} รหัสบุคคล fills user_id and {8} แผ่นที่ fills
                ' UserPage.
                sqlinsert_XX = String.Format("INSERT INTO data_main (number,Tod_top,Tod_bottom,Tod7,Up_Down,u_type_pay,user_id,UserPage,Save_Times_Mobile)" & _
                            " VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{7}','{8}','{6}')" _
                            , SqlText(DG.Item(noy, 1)), SqlText(DG.Item(noy, 3)), SqlText(DG.Item(noy, 4)), SqlText(DG.Item(noy, 5)), UDTGT, SqlText(com_use.Text), _
                            SqlText(DG.Item(noy, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                connect(sqlinsert_XX)

                ' The local row repeats the saved values and adds Yes and เท่ากับ, the same texts
                ' written to columns 9 and 8.
                data_local.DataInDB.AddDataInDBRow(DG.Item(noy, 1), DG.Item(noy, 3), DG.Item(noy, 4), DG.Item(noy, 5), UDTGT, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(noy, 6), "Yes", "เท่ากับ")
                'เลือกแถว
                Try
                    ' Selection errors are ignored so the remaining numbers are still added.
                    DG.Select(noy, 1)
                    DG.ShowCell(noy, 1)
                Catch ex As Exception

                End Try
                Application.DoEvents()
            Next
            Me.Cursor = Cursors.Default
            ' keychange and SUM run once after the whole batch, not per row.
            keychange = True
            SUM()
        End If

        ' Runs whether or not numbers came back; TimerGoTORows then picks the customer field, the
        ' sheet field or the last row.
        DG.Focus() : TimerGoTORows.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs the same steps as กด_กลับ line for line, so a change made in one is not picked up by
    ''' the other.
    ''' </summary>
    Public Sub กด_ปัก(ByVal แสดงทั้งหมด As Boolean)


        FrmSP_กลับเลข4ตัว.TextBox1.Text = DG.Item(DG.Row, 1)
        FrmSP_กลับเลข4ตัว.TextBox3.Text = DG.Item(DG.Row, 3)
        If FrmSP_กลับเลข4ตัว.TextBox3.Text = "" Then
            If Me.ButtonSet1Only.Text = "บน1" Then
                FrmSP_กลับเลข4ตัว.TextBox3.Text = "1ตัว"
            End If
        End If
        FrmSP_กลับเลข4ตัว.ShowAll = แสดงทั้งหมด
        FrmSP_กลับเลข4ตัว.ShowDialog()

        If FrmSP_กลับเลข4ตัว.ReturnNNNN.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            For z As Integer = 0 To FrmSP_กลับเลข4ตัว.ReturnNNNN.Count - 1
                ' Same slot search as in กด_กลับ: with no blank row, noy equals the index of the
                ' row about to be added.
                Dim noy As Integer = DG.Rows.Count
                'หาช่องว่าง
                For t As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(t, 1) = "" Then
                        noy = t
                        Exit For
                    End If
                Next
                'กำหนดค่าตัวแปร
                Dim N_ As Object = FrmSP_กลับเลข4ตัว.ReturnNNNN(z)
                Dim N2_ As Object = FrmSP_กลับเลข4ตัว.TextBox3.Text
                'เพิ่มแถวให้ DG
                DG.Rows.Add()
                'ใส่ค่าผ่าน Datagrid
                DG.Item(noy, 1) = N_ : DG.Item(noy, 2) = "โต๊ด" : DG.Item(noy, 3) = N2_ : DG.Item(noy, 4) = "" : DG.Item(noy, 5) = ""
                DG.Item(noy, 6) = Format(Date.Now, "dd/MM/yyyy HH:mm:ss" & RANDOM_ALL()) : DG.Item(noy, 7) = "ค้าง" : DG.Item(noy, 8) = "เท่ากับ" : DG.Item(noy, 9) = "Yes"

                Dim UDTGT As String = "บน"
                If Label1.Text = UP Then
                    UDTGT = "บน"
                    DG.Rows(noy).Style = DG.Styles(UP & "-ค้าง")
                ElseIf Label1.Text = DOWN Then
                    UDTGT = "ล่าง"
                    DG.Rows(noy).Style = DG.Styles(DOWN & "-ค้าง")
                ElseIf Label1.Text = TOD Then
                    UDTGT = "โต๊ด"
                    DG.Rows(noy).Style = DG.Styles(TOD & "-ค้าง")
                End If
                'Save DB v.3
                Dim sqlinsert_XX As String = ""
                ' As in กด_กลับ, {6} (the time) lands in Save_Times_Mobile, and {7} and {8} fill
                ' user_id and UserPage.
                sqlinsert_XX = String.Format("INSERT INTO data_main (number,Tod_top,Tod_bottom,Tod7,Up_Down,u_type_pay,user_id,UserPage,Save_Times_Mobile)" & _
                            " VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{7}','{8}','{6}')" _
                            , SqlText(DG.Item(noy, 1)), SqlText(DG.Item(noy, 3)), SqlText(DG.Item(noy, 4)), SqlText(DG.Item(noy, 5)), UDTGT, SqlText(com_use.Text), _
                            SqlText(DG.Item(noy, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                connect(sqlinsert_XX)

                data_local.DataInDB.AddDataInDBRow(DG.Item(noy, 1), DG.Item(noy, 3), DG.Item(noy, 4), DG.Item(noy, 5), UDTGT, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(noy, 6), "Yes", "เท่ากับ")
                'เลือกแถว
                Try
                    DG.Select(noy, 1)
                    DG.ShowCell(noy, 1)
                Catch ex As Exception

                End Try
                Application.DoEvents()
            Next
            Me.Cursor = Cursors.Default
            keychange = True
            SUM()
        End If

        DG.Focus() : TimerGoTORows.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets or clears the text in column 4 and the value in column 5 of one row, depending on the
    ''' column in C5_COL_NOW. Any exception is swallowed, leaving the row as it stood at that point.
    ''' </summary>
    Public Sub COL5_CHK(ByVal C5_ROW As Integer, ByVal C5_COL_NOW As Integer)
        Try
            ' Entering column 5 with column 4 empty picks a default for column 4 from the mode and
            ' the length of the column 1 number.
            If C5_COL_NOW = 5 Then
                If CStr(DG.Item(C5_ROW, 4)) = "" Then
                    If Label1.Text = UP Then
                        ' In UP mode, "12" or "123" gets ลดดบน50, while "1234" clears columns 4
                        ' and 5.
                        If CStr(DG.Item(C5_ROW, 1)).Length = 2 Then
                            DG.Item(C5_ROW, 4) = "ลดดบน50"
                        ElseIf CStr(DG.Item(C5_ROW, 1)).Length = 3 Then
                            DG.Item(C5_ROW, 4) = "ลดดบน50"
                        Else
                            DG.Item(C5_ROW, 4) = "" : DG.Item(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = DOWN Then
                        ' In DOWN mode only 2-digit numbers get ลดล่าง49.
                        If CStr(DG.Item(C5_ROW, 1)).Length = 2 Then
                            DG.Item(C5_ROW, 4) = "ลดล่าง49"
                        Else
                            DG.Item(C5_ROW, 4) = "" : DG.Item(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = TOD Then
                        ' TOD and GROUP never get a default; a mode matching none of the four
                        ' leaves the row unchanged.
                        DG.Item(C5_ROW, 4) = "" : DG.Item(C5_ROW, 5) = ""
                    ElseIf Label1.Text = GROUP Then
                        DG.Item(C5_ROW, 4) = "" : DG.Item(C5_ROW, 5) = ""
                    End If
                End If

            Else
                ' In any other column, an empty column 4 also clears column 5.
                If CStr(DG.Item(C5_ROW, 4)) = "" Then DG.Item(C5_ROW, 5) = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
