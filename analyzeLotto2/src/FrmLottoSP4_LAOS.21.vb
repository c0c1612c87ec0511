Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Asks for confirmation, then copies the selected page. It queries rows for the current
    ''' member, matched on the selected item's first two subitems. It inserts each row again with
    ''' column 19 raised by 0.1, then reloads the lists and moves the member and page boxes onto the
    ''' new page number.
    ''' </summary>
    Private Sub ทำToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ทำToolStripMenuItem.Click
        ' VB's And evaluates both sides. The same gate on Server_STATUS and program_login_mode
        ' also guards Button9_Click_1.
        If Server_STATUS = Base64Decode("U0dWeVpTQlBY") And program_login_mode <> Base64Decode("Tg==") Then
            MessageBox.Show(Base64Decode("4Lmg4Liu4Liy4Lii4LmB4Lih4LmI4Lin4LmI4LiyKOC5hOC4oeC5iOC4quC4suC4oeC4suC4o+C4luC5gOC4guC5ieC4suC4quC4ueC5iOC4o+C4sOC4muC4muC5hSk="), Base64Decode("4LmE4Lih4LmI4Liq4Liy4Lih4Liy4Lij4LiW4LmA4LiB4LmJ4Liy4LiC4LmJ4Lit4Lih4Li54LilKCk="), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' With nothing selected the handler returns quietly; with several selected only the first
        ' is used.
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        ' Subitem 1 holds the page's round and must equal the round chosen in com_use, so a page
        ' from another round can't be copied into this one.
        If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
            MessageBox.Show("เลขที่แผ่นนี้ไม่ได้อยู่ในงวด " & com_use.Text, Base64Decode("4LmE4Lih4LmI4LmA4LiK4LmP4LiE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only Yes carries on; the Then branch is empty on purpose and every other answer exits.
        If MessageBox.Show(Base64Decode("4LmE4Lih4LmI4LiV4LmJ4Lit4LiH4LiB4Liy4LijLeC5geC4suC4geC5ieC5hOC4guC5geC4luC4p+C4l+C4teC5iC4LiE4Li44LiT4LmA4Lil4Li34Lit4LiB4LmB4LiW4LmI4Lin4LiZ4LiZ4Li14LmJID0+IA==") & ListView2.SelectedItems(0).SubItems(0).Text & Base64Decode("ID8="), Base64Decode("4LiX4LmI4Liy4LiZ4Lie4Lit4LiH4LmE4Lir4Lio"), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
        Else
            Exit Sub
        End If
        ' The log entry is written before any query runs, so it records the attempt even if the
        ' copy then fails.
        LOG(Base64Decode("4Lil4Lia4LmB4LiW4LmI4LinID0+IA==") & รหัสบุคคล & Base64Decode("IOC5hOC4m+C4ouC4seC4h+C5geC4luC5iOC4p+C4l+C4teC5iCDigJggPT4gIA==") & ListView2.SelectedItems(0).SubItems(0).Text, True)


        PanelEx4.Visible = True

        PanelEx4.Text = Base64Decode("4LiB4Liz4Lil4Lix4LiH4LmD4LiK4LmJ4LmE4Lil4LmI4LmC4Lir4Lil4LiU")
        Dim sqlexe As String
        ' The member id and the two subitems are concatenated straight into the query text, each
        ' closed by the decoded quote pieces around it.
        sqlexe = Base64Decode("U0VMRUNUICpGUk9NIGxhc3R0cmFuc2FjdGlvbl80VCBXSEVSRSBsYXN0dHJhbnNhY3Rpb25fNFQuSWRfdXNlciA9ICc=") & รหัสบุคคล & Base64Decode("JyBBTkQgbGFzdHRyYW5zYWN0aW9uXzRULklkX1RBQkxFPSc=") & ListView2.SelectedItems(0).SubItems(0).Text & Base64Decode("JyBBTkQgbGFzdHRyYW5zYWN0aW9uXzRULk5BTUVfVEFCTEU9Jw==") & ListView2.SelectedItems(0).SubItems(1).Text & Base64Decode("JyA=")

        Dim ds As DataSet = connect(sqlexe)
        ' LTListItem is overwritten on every row, so after the loop it holds the last row's column
        ' 19 plus 0.1; with no rows it stays 1. Example: last column 19 of 5 gives 5.1.
        Dim LTListItem As String = 1
        Dim CountListItem As Int32 = ds.Tables(0).Rows.Count
        For AA = 0 To ds.Tables(0).Rows.Count - 1
            ' The progress text counts from 1, so the second of seven rows shows (2/7), followed
            ' by that row's columns 20 to 23.
            PanelEx4.Text = Base64Decode("4Liz4Lil4Lix4LiH4LmD4LiK4LmJ4LmE4Lil4LmI4LmC4Lir4Lil4LiU") & "(" & (AA + 1) & "/" & (CountListItem) & ")" & Base64Decode("IA==") & "    " & ds.Tables(0).Rows(AA)("20") & Base64Decode("IC0+IA==") & ds.Tables(0).Rows(AA)("21") & ds.Tables(0).Rows(AA)("22") & ds.Tables(0).Rows(AA)("23")

            ' The timestamp is built inside the loop, so each inserted row gets its own time value
            ' with RANDOM_ALL's output appended.
            Dim TIMEPC As String = Format(Date.Now, Base64Decode("IHl5eXksTU0sZGQsSEgtbW0tc3NGRkZF") & RANDOM_ALL())

            Dim sql_addDATA As String = Base64Decode("SU5TRVJUIElOVE8gYmFja3VwVkFORE9NXzRUICAoTnVtYmVyLGFtb3VudCx0b2QsdG9kMyxkYXRlYWRkMyxvcmRlcmlkLGxhc3R0aW1lLElkX3VzZXIsYXV0bykgVkFMVUVTICgnezB9JywnezF9Jyx7Mn0sJ3szfScseyg0KX0sJ3s1fScsJ3s2fScsJ3s3fScsJ3s4fScp")
            ' Nine values fill the template: columns 20 to 24, the round, the timestamp, column 18
            ' and column 19 plus 0.1. CDec throws if column 19 isn't numeric, which stops the copy
            ' partway.
            sql_addDATA = String.Format(sql_addDATA, ds.Tables(0).Rows(AA)("20").ToString(), ds.Tables(0).Rows(AA)("21").ToString(), ds.Tables(0).Rows(AA)("22").ToString(), ds.Tables(0).Rows(AA)("23").ToString(), ds.Tables(0).Rows(AA)("24").ToString(), com_use.Text, TIMEPC, ds.Tables(0).Rows(AA)("18").ToString(), CDec(ds.Tables(0).Rows(AA)("19").ToString) + 0.1)
            connect(sql_addDATA)
            LTListItem = CDec(ds.Tables(0).Rows(AA)("19").ToString) + 0.1
        Next

        ' Hiding the panel raises PanelEx4_VisibleChanged, which makes DG visible again and may
        ' re-enable it.
        PanelEx4.Visible = False



        Loaddata()
        ListView2.Items.Clear()

        แผ่นที่ = ""

        ' Both branches load the new page, but in a different order. When TextBoxX1 is enabled the
        ' member id is typed back first and focus is tabbed on from each box, as a user would
        ' after typing.
        If TextBoxX1.Enabled = True Then

            TextBoxX1.Text = รหัสบุคคล
            TextBoxX1.Focus()
            SendKeys.SendWait("{TAB}")

            ' The page box gets the new page number before LOADแผ่นลูกค้า runs, so the load can
            ' see it.
            TextBoxX2.Text = LTListItem
            LOADแผ่นลูกค้า()
            SendKeys.SendWait("{TAB}")
        Else
            แผ่นที่ = ""
            SEARCH_COM = ""
            ' Here LOADแผ่นลูกค้า runs before TextBoxX2 is set, with แผ่นที่ and SEARCH_COM
            ' already cleared.
            LOADแผ่นลูกค้า()
            TextBoxX2.Text = LTListItem
            TextBoxX2.Focus()
            SendKeys.SendWait("{TAB}")
            SendKeys.SendWait("{TAB}")
        End If


    End Sub
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The F-key handlers are called with Nothing for sender and e, so they must not read
        ' either argument.
        F6_Click(Nothing, Nothing)
    End Sub
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        F7_Click(Nothing, Nothing)
    End Sub
    Private Sub TextBoxX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Server_STATUS = Base64Decode("U0dWeVpTQlBY") And program_login_mode <> Base64Decode("Tg==") Then
            MessageBox.Show(Base64Decode("4Lmg4Liu4Liy4Lii4LmB4Lih4LmI4Lin4LmI4LiyKOC5hOC4oeC5iOC4quC4suC4oeC4suC4o+C4luC5gOC4guC5ieC4suC4quC4ueC5iOC4o+C4sOC4muC4muC5hSk="), Base64Decode("4LmE4Lih4LmI4Liq4Liy4Lih4Liy4Lij4LiW4LmA4LiB4LmJ4Liy4LiC4LmJ4Lit4Lih4Li54LilKCk="), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            ' A Try wraps the trial limit. If LTOTAL.Text won't convert, the exception is
            ' swallowed and the import dialog still opens; a total of 1000 or more in trial mode
            ' blocks it.
            If CDec(LTOTAL.Text) >= 1000 And ISTrial Then
                MessageBox.Show(Base64Decode("U1lSVElBTA=="), Base64Decode("4LmE4Lih4LmI4Liq4Liy4Lih4Liy4Lij4LiW4LmA4LiB4LmJ4Liy4LiC4LmJ4Lit4Lih4Li54LilKCk="), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Dim Frm As New frmImportExcelDatalineLaos
        Frm.ShowDialog()

        ' Lists reload only when the import form reports success through ISOK.
        If Frm.ISOK = True Then
            loadcust()
            Loaddata()
        End If

    End Sub

    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        F8_Click(Nothing, Nothing)
    End Sub
    Private Sub com_use_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles com_use.DropDownOpening
        ' Items are rebuilt on every opening and cleared on closing, so the menu shows current
        ' rounds and never piles up duplicates.
        Load_COM()
    End Sub

    Private Sub com_use_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles com_use.DropDownClosed
        com_use.DropDownItems.Clear()
    End Sub

    Private Sub PanelEx4_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelEx4.VisibleChanged
        ' DG is always shown opposite to the busy panel; the rest runs only outside premium mode
        ' and when the login mode equals the decoded value.
        If PanelEx4.Visible = True Then
            DG.Visible = False
        Else
            DG.Visible = True
        End If
        If ISPremium = True Then Exit Sub
        If program_login_mode <> Base64Decode("Tg==") Then Exit Sub

        ' While the panel shows, PanelCOM appears and DG is disabled. The early exit skips the
        ' บังคับปิด check, so PanelCOM is hidden only after the panel hides and only when
        ' บังคับปิด is True.
        If PanelEx4.Visible = True Then
            PanelCOM.Visible = True
            DG.Enabled = False
            Exit Sub
        Else
            DG.Enabled = True
        End If

        If บังคับปิด = True Then
            PanelCOM.Visible = False
        End If

    End Sub
    Private Sub TextDing_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX1.KeyDown, TextBoxX2.KeyDown
        ' Suppressing the key press stops Enter from being passed on to the member and page boxes.
        If e.KeyCode = Keys.Return Then e.SuppressKeyPress = True
    End Sub
    Private Sub Button22_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim s As New FrmLaosFindNumber
        ' COMM_ID must be set before ShowDialog so the finder works on the current round.
        s.COMM_ID = com_use.Text
        s.ShowDialog()
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' FrmSP_ปักเลข4ตัว is the shared default instance, so its input box is cleared here or
        ' text from the last use would remain.
        FrmSP_ปักเลข4ตัว.TextBox1.Text = ""

        ปักเลข()
    End Sub
    ''' <summary>
    ''' Requires a member id and a page. It then adds one grid row for each number the entry dialog
    ''' returns, writing each row to the database and to data_local.DataInDB, the table the slip
    ''' reports read.
    ''' </summary>
    Public Sub ปักเลข()
        If รหัสบุคคล = "" Then
            MessageBox.Show(Base64Decode("4LiB4LmI4Lit4LiZ4LmC4Lie4Lij4Liq4LmE4LiB4LmI4LmG4Li54LmJ4LmD4LiK4LmJ4Lij4Liw4Lia4LiaINCxOkE"), Base64Decode("4LmE4Lih4LmI4LmA4LiK4LmP4LiE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxX1.Focus()
            Exit Sub
        End If
        If แผ่นที่ = "" Then
            MessageBox.Show(" ไม่พบข้อมูลแผ่นลูกค้า ให้ทำการตรวจสอบ บ: B ", Base64Decode("4LmE4Lih4LmI4LmA4LiK4LmP4LiE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxX2.Focus()
            Exit Sub
        End If


        ' TextBox3 is preset before the dialog; whatever it holds afterwards becomes the amount
        ' for every returned number.
        FrmSP_ปักเลข4ตัว.TextBox3.Text = "กรอกรายการ"
        FrmSP_ปักเลข4ตัว.ShowDialog()


        ' With no numbers returned, the grid is untouched but focus and the row timer still run
        ' below.
        If FrmSP_ปักเลข4ตัว.ReturnNNNN.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            For i As Integer = 0 To FrmSP_ปักเลข4ตัว.ReturnNNNN.Count - 1
                ' The first row from 1 onwards with an empty column 1 is reused. If none is empty,
                ' the seat is Rows.Count, which is the row Rows.Add creates. Example: five rows
                ' with row 3 empty gives seat 3; none empty gives 5.
                Dim ADD_LINE_SEAT As Integer = DG.Rows.Count
                For XX As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(XX, 1) = "" Then
                        ADD_LINE_SEAT = XX
                        Exit For
                    End If
                Next

                Dim NUM As Object = FrmSP_ปักเลข4ตัว.ReturnNNNN(i)
                Dim AMOUNT As Object = FrmSP_ปักเลข4ตัว.TextBox3.Text


                ' A row is added even when an empty row is reused, so the grid grows by one for
                ' each number.
                DG.Rows.Add()
                DG.Item(ADD_LINE_SEAT, 1) = NUM
                DG.Item(ADD_LINE_SEAT, 2) = Base64Decode("IC0+IA==")
                DG.Item(ADD_LINE_SEAT, 3) = AMOUNT
                DG.Item(ADD_LINE_SEAT, 4) = ""
                DG.Item(ADD_LINE_SEAT, 5) = ""
                DG.Item(ADD_LINE_SEAT, 6) = Format(Date.Now, Base64Decode("IHl5eXksTU0sZGQsSEgtbW0tc3NGRkZF") & RANDOM_ALL())
                DG.Item(ADD_LINE_SEAT, 7) = Base64Decode("MjQ=")
                DG.Item(ADD_LINE_SEAT, 8) = Base64Decode("MTAw")
                DG.Item(ADD_LINE_SEAT, 9) = Base64Decode("MA==")
                ' COLORFF keeps its default, and the row keeps its style, when Label1 matches none
                ' of UP, DOWN or TOD.
                Dim COLORFF = Base64Decode("Q29sb3I4")

                If Label1.Text = UP Then
                    COLORFF = Base64Decode("Q29sb3I4")
                    DG.Rows(ADD_LINE_SEAT).Style = DG.Styles(UP & Base64Decode("Q29sb3I1MA=="))

                ElseIf Label1.Text = DOWN Then
                    COLORFF = Base64Decode("Q29sb3I5")
                    DG.Rows(ADD_LINE_SEAT).Style = DG.Styles(DOWN & Base64Decode("Q29sb3I1MA=="))

                ElseIf Label1.Text = TOD Then
                    COLORFF = Base64Decode("Q29sb3IxMA==")
                    DG.Rows(ADD_LINE_SEAT).Style = DG.Styles(TOD & Base64Decode("Q29sb3I1MA=="))

                End If

                Dim sql_addDATA As String = Base64Decode("SU5TRVJUIElOVE8gYmFja3VwVkFORE9NXzRUICAoTnVtYmVyLGFtb3VudCx0b2QsdG9kMyxkYXRlYWRkMyxvcmRlcmlkLGxhc3R0aW1lLElkX3VzZXIsYXV0bykgVkFMVUVTICgnezB9JywnezF9Jyx7Mn0sJ3szfScseyg0KX0sJ3s1fScsJ3s2fScsJ3s3fScsJ3s4fScp")
                ' The same nine-slot template as the page copy, filled from the new grid cells,
                ' COLORFF, the round, the timestamp, the member and the page.
                sql_addDATA = String.Format(sql_addDATA, DG.Item(ADD_LINE_SEAT, 1), DG.Item(ADD_LINE_SEAT, 3), DG.Item(ADD_LINE_SEAT, 4), DG.Item(ADD_LINE_SEAT, 5), COLORFF, com_use.Text, DG.Item(ADD_LINE_SEAT, 6), รหัสบุคคล, แผ่นที่)
                connect(sql_addDATA)

                data_local.DataInDB.AddDataInDBRow(DG.Item(ADD_LINE_SEAT, 1), DG.Item(ADD_LINE_SEAT, 3), DG.Item(ADD_LINE_SEAT, 4), DG.Item(ADD_LINE_SEAT, 5), COLORFF, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(ADD_LINE_SEAT, 6), Base64Decode("MA=="), "1")
                ' Failures to select or scroll to the row are ignored, so the entry still counts
                ' once it is written.
                Try
                    Try

                        DG.Select(ADD_LINE_SEAT, 1)
                        DG.ShowCell(ADD_LINE_SEAT, 1)

                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try
                ' Pumping messages after each number keeps the form repainting during long lists.
                Application.DoEvents()
            Next

            Me.Cursor = Cursors.Default
            keychange = True
            ' SUM runs once after all numbers are added, not once per row.
            SUM()

        End If

        DG.Focus()
        TimerGoTORows.Enabled = True

    End Sub

    Private Sub ButtonSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSound.Click
        ' The button's caption is the toggle state; it must equal the decoded "on" text here and
        ' in ButtonSound_TextChanged.
        If ButtonSound.Text = Base64Decode("4LmB4Lij4LiH4LmA4Liq4Li14Lii4LiHKEvguYDguJ7guLXguYjguKLguIfguYPguKvguIHguYnguYDguKrguKHguLXguKLguLnguYjguYPguZnguYPguIjguK3guIfguYDguKPguLUp") Then
            ButtonSound.Text = "เปิดเสียงแหล่ง"
            ButtonSound.Image = My.Resources.sound_mute

            If USE_SOUND_THREAD Then
                ' Turning off only sets StopThread; the sound thread itself must watch that flag
                ' to end.
                StopThread = True
            End If

        Else
            ButtonSound.Text = Base64Decode("4LmB4Lij4LiH4LmA4Liq4Li14Lii4LiHKEvguYDguJ7guLXguYjguKLguIfguYPguKvguIHguYnguYDguKrguKHguLXguKLguLnguYjguYPguZnguYPguIjguK3guIfguYDguKPguLUp")
            If USE_SOUND_THREAD Then
                ButtonSound.Image = My.Resources.sound_add
            Else
                ButtonSound.Image = My.Resources.sound_low
            End If
            System.Media.SystemSounds.Beep.Play()
            If USE_SOUND_THREAD Then
                If USE_SOUND_PROCESS = False Then
                    Try
                        ' Abort sits in a Try because ts may be Nothing on the first start or may
                        ' already have ended.
                        ts.Abort()
                    Catch ex As Exception
                    End Try
                    StopThread = False
                    ts = New Threading.Thread(AddressOf ProcessThreadSoundNEW)
                    ' A background thread does not keep the process running when the form closes.
                    ts.IsBackground = True
                    tcs = False
                    ts.Start()
                Else
                    Try
                        ts.Abort()
                    Catch ex As Exception
                    End Try
                    StopThread = False
                    ts = New Threading.Thread(AddressOf ProcessThreadSoundNEW3)
                    ts.IsBackground = True
                    tcs = False
                    ts.Start()
                End If


            End If


        End If
        ' Switching the timer off and on restarts its interval.
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True
    End Sub

    Private Sub ButtonSound_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSound.TextChanged
        ' USE_SSSSOOUND follows the caption, so every caption change, including the two in
        ' ButtonSound_Click, updates it.
        If ButtonSound.Text = Base64Decode("4LmB4Lij4LiH4LmA4Liq4Li14Lii4LiHKEvguYDguJ7guLXguYjguKLguIfguYPguKvguIHguYnguYDguKrguKHguLXguKLguLnguYjguYPguZnguYPguIjguK3guIfguYDguKPguLUp") Then
            USE_SSSSOOUND = True
        Else
            USE_SSSSOOUND = False
        End If
    End Sub
End Class
