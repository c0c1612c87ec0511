' Handles number entry and user management on a DevComponents settings form. Pressing Enter in
' Tnum sends the typed number to gotoRows, once or once per permutation, depending on the
' ComboBox1 mode and CheckBoxกลับ; it then clears the box and refreshes through List_เลขอั้น. The
' user list in ListView1 picks the current user, whose name lives in LabelX11 after a prefix.
' Every query and delete reads that name back from the label, so the label must be set before
' TabControl1 is enabled. ButtonX1 adds users and ButtonX3 deletes checked ListView2 rows for the
' current user.
Partial Public Class FrmSettings4_Jaw
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Tnum is the number-entry box; the handlers named TextBox1_* are wired to Tnum, not to
    ''' TextBox1.
    ''' </summary>
    Friend WithEvents Tnum As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox1 holds a new user name that ButtonX1 saves.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Runs only on Enter with non-empty text, and branches on the exact ComboBox1 text; a mode
    ''' matching no branch sends nothing but still clears and refreshes.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyDown
        If e.KeyData = Keys.Enter Then
            If Tnum.Text = "" Then Exit Sub
            aall = LottoModule.connect("select * from vw_emp where emp_name ='" & LabelX11.Text.Replace("ผู้ใช้ระบบ : ", "").Replace("'", "''") & "'")
            If ComboBox1.Text = "ประตูหน้า" Or ComboBox1.Text = "ประตูหลัง" Then
                ' When checked, a 2-digit entry expands to the list from Returnกลับ2ประตู and a
                ' 3-digit entry to the list from Returnกลับ3และ6ประตู; other lengths send the text
                ' as typed.
                If CheckBoxกลับ.Checked = True Then
                    If Tnum.Text.Length = 2 Then
                        Dim al As ArrayList = LottoModule.Returnกลับ2ประตู(Tnum.Text)
                        For i As Integer = 0 To al.Count - 1
                            gotoRows(al(i))
                        Next
                    ElseIf Tnum.Text.Length = 3 Then
                        Dim al As ArrayList = LottoModule.Returnกลับ3และ6ประตู(Tnum.Text)
                        For i As Integer = 0 To al.Count - 1
                            gotoRows(al(i))
                        Next
                    Else
                        gotoRows(Tnum.Text)
                    End If
                Else
                    gotoRows(Tnum.Text)
                End If
            ElseIf ComboBox1.Text = "เต็ง-โต๊ด" Then
                ' Entries shorter than two digits get an error, but unlike the modes below,
                ' execution falls through and the box is still cleared.
                If Tnum.Text.Length >= 2 Then
                    If CheckBoxกลับ.Checked = True Then
                        ' In this mode, a checked box with a length other than 2 or 3 calls
                        ' gotoRows not at all.
                        If Tnum.Text.Length = 2 Then
                            Dim al As ArrayList = LottoModule.Returnกลับ2ประตู(Tnum.Text)
                            For i As Integer = 0 To al.Count - 1
                                gotoRows(al(i))
                            Next
                        ElseIf Tnum.Text.Length = 3 Then
                            Dim al As ArrayList = LottoModule.Returnกลับ3และ6ประตู(Tnum.Text)
                            For i As Integer = 0 To al.Count - 1
                                gotoRows(al(i))
                            Next
                        End If
                    Else
                        gotoRows(Tnum.Text)
                    End If

                Else
                    MessageBox.Show("กรุณาประกาศเลขใหม่", "แจ้งเตือน !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            ElseIf ComboBox1.Text = "ระบบ 19 ประตู" Then
                If CheckBoxกลับ.Checked = True Then
                    If Tnum.Text.Length = 2 Then
                        Dim al As ArrayList = LottoModule.Returnกลับ2ประตู(Tnum.Text)
                        For i As Integer = 0 To al.Count - 1
                            gotoRows(al(i))
                        Next
                    ElseIf Tnum.Text.Length = 3 Then
                        Dim al As ArrayList = LottoModule.Returnกลับ3และ6ประตู(Tnum.Text)
                        For i As Integer = 0 To al.Count - 1
                            gotoRows(al(i))
                        Next
                    Else
                        gotoRows(Tnum.Text)
                    End If
                Else
                    gotoRows(Tnum.Text)
                End If
            ElseIf ComboBox1.Text = "ระบบรูด 3 ตัวบน" Then
                ' Single-digit input exits early, so the text stays in the box for correction and
                ' no refresh runs.
                If Tnum.Text.Length <= 1 Then
                    MessageBox.Show("กรุณาประกาศ เลข 1 หลักใหม่", "แจ้งเตือน !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Tnum.Focus()
                    Exit Sub
                End If
                If CheckBoxกลับ.Checked = True Then
                    If Tnum.Text.Length = 2 Then
                        Dim al As ArrayList = LottoModule.Returnกลับ2ประตู(Tnum.Text)
                        For i As Integer = 0 To al.Count - 1
                            gotoRows(al(i))
                        Next
                    ElseIf Tnum.Text.Length = 3 Then
                        Dim al As ArrayList = LottoModule.Returnกลับ3และ6ประตู(Tnum.Text)
                        For i As Integer = 0 To al.Count - 1
                            gotoRows(al(i))
                        Next
                    End If
                Else
                    gotoRows(Tnum.Text)
                End If

            ElseIf ComboBox1.Text = "ระบบรูด 3 ตัวล่าง" Then
                If Tnum.Text.Length <= 1 Then
                    MessageBox.Show("กรุณาประกาศ เลข 1 หลักใหม่", "แจ้งเตือน !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Tnum.Focus()
                    Exit Sub
                End If
                If CheckBoxกลับ.Checked = True Then
                    If Tnum.Text.Length = 2 Then
                        Dim al As ArrayList = LottoModule.Returnกลับ2ประตู(Tnum.Text)
                        For i As Integer = 0 To al.Count - 1
                            gotoRows(al(i))
                        Next
                    ElseIf Tnum.Text.Length = 3 Then
                        Dim al As ArrayList = LottoModule.Returnกลับ3และ6ประตู(Tnum.Text)
                        For i As Integer = 0 To al.Count - 1
                            gotoRows(al(i))
                        Next
                    End If
                Else
                    gotoRows(Tnum.Text)
                End If
            End If

            ' Clearing the box fires TextChanged, which resets the CheckBoxกลับ caption and
            ' disables it until new digits arrive; refreshกลับ then re-ticks it for the next
            ' entry.
            Tnum.Text = ""
            Tnum.Focus()
            refreshกลับ()
            List_เลขอั้น()
        End If
    End Sub

    ''' <summary>
    ''' Blocks every key except digits and Backspace, then turns "*" or "+" into a toggle for
    ''' CheckBoxกลับ.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tnum.KeyPress

        If (e.KeyChar.ToString <> "1") And (e.KeyChar.ToString <> "2") And (e.KeyChar.ToString <> "3") And (e.KeyChar.ToString <> "4") And (e.KeyChar.ToString <> "5") And (e.KeyChar.ToString <> "6") And (e.KeyChar.ToString <> "0") And (e.KeyChar.ToString <> "7") And (e.KeyChar.ToString <> "8") And (e.KeyChar.ToString <> "9") And (e.KeyChar.ToString <> ControlChars.Back) Then
            e.Handled = True
        End If
        If e.KeyChar.ToString = "*" Or e.KeyChar.ToString = "+" Then
            ' The first check has already marked "*" and "+" as handled, so they never reach the
            ' text even when the checkbox is disabled and no toggle happens.
            If CheckBoxกลับ.Enabled = True Then
                If CheckBoxกลับ.Checked = True Then
                    CheckBoxกลับ.Checked = False
                Else
                    CheckBoxกลับ.Checked = True
                End If
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the CheckBoxกลับ caption to preview the permutations the Enter handler would send,
    ''' and disables the box when no other ordering exists.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.TextChanged
        CheckBoxกลับ.Enabled = True
        If Tnum.Text.Length = 2 Then

            ' Two different digits show both orders, e.g. "12" adds "-12-21"; a double such as
            ' "55" has no reversal, so the box is disabled.
            If Tnum.Text(1) <> Tnum.Text(0) Then
                CheckBoxกลับ.Text = "เต็ง - โต๊ด -" & Tnum.Text & "-" & Tnum.Text(1) & Tnum.Text(0)
            Else
                CheckBoxกลับ.Text = "เต็ง - โต๊ด"
                CheckBoxกลับ.Enabled = False
            End If
        ElseIf Tnum.Text.Length = 3 Then

            Dim cloneStr As String = Tnum.Text
            Dim buk As Boolean = False
            Dim n1 As String = Tnum.Text(0)
            Dim n2 As String = Tnum.Text(1)
            Dim n3 As String = Tnum.Text(2)
            ' buk marks a 3-digit entry with at least one repeated digit; such a number has only
            ' three distinct arrangements, not six.
            If n1 = n2 Or n1 = n3 Or n2 = n3 Then buk = True

            Dim alll As New ArrayList
            If buk = True Then
                Dim t As String = ""
                ' t puts the single digit first, then the repeated one twice, e.g. "121" has n1 =
                ' n3, giving t = "211"; the three swaps below then yield 211, 121, 112.
                If n1 = n2 Then

                    t = n3 & n1 & n1
                ElseIf n1 = n3 Then

                    t = n2 & n1 & n1
                ElseIf n2 = n3 Then

                    t = n1 & n2 & n2
                End If
                alll.Add(t(0) & t(1) & t(2))
                alll.Add(t(1) & t(0) & t(2))
                alll.Add(t(2) & t(1) & t(0))
            Else

                ' All digits differ, so all six orders are listed, e.g. "123" gives 123, 132, 213,
                ' 231, 312, 321.
                alll.Add(n1 & n2 & n3)
                alll.Add(n1 & n3 & n2)

                alll.Add(n2 & n1 & n3)
                alll.Add(n2 & n3 & n1)

                alll.Add(n3 & n1 & n2)
                alll.Add(n3 & n2 & n1)


            End If
            CheckBoxกลับ.Text = "เต็ง - โต๊ด"
            For i As Integer = 0 To alll.Count - 1
                CheckBoxกลับ.Text &= " - " & alll(i)
            Next

            ' A triple such as "555" passes the buk branch (t = "555", listed three times), so the
            ' caption is reset here and the box disabled.
            If n1 = n2 And n1 = n3 Then
                CheckBoxกลับ.Text = "เต็ง - โต๊ด"
                CheckBoxกลับ.Enabled = False
            End If

        Else
            ' Empty, 1-digit or longer input has no reversal preview.
            CheckBoxกลับ.Text = "เต็ง - โต๊ด"
            CheckBoxกลับ.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Changing mode re-ticks the reversal box so each mode starts with expansion on.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        refreshกลับ()
        Tnum.Focus()
    End Sub

    ''' <summary>
    ''' Called after every entry and mode change, so expansion defaults to on each time.
    ''' </summary>
    Sub refreshกลับ()
        CheckBoxกลับ.Checked = True
    End Sub

    Private Sub FrmSettings4_Jaw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadcust()
    End Sub

    Private Sub PanelEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx2.Click

    End Sub

    ''' <summary>
    ''' Adds a user. Single quotes are stripped from the name for the duplicate check, the insert
    ''' and the match below, so all three use the same string.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If TextBox1.Text <> "" Then
            Dim aall As DataSet = LottoModule.connect("select * from vw_emp where  emp_name ='" & TextBox1.Text.Replace("'", "") & "'")
            If aall.Tables(0).Rows.Count <> 0 Then
                MessageBox.Show("มีข้อมูล ชื่อ " & TextBox1.Text & " อยู่ในระบบ ไม่สามารถบันทึกซ้ำได้ !!", "แจ้งเตือน !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextBox1.Focus()
                Exit Sub
            End If
            LottoModule.connect("INSERT INTO emp (emp_name)VALUES('" & TextBox1.Text.Replace("'", "") & "')")
            loadcust()
            ' After reloading, marks only the new user's row and makes that user current by
            ' setting LabelX11 and enabling the tabs.
            For i As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).SubItems.Item(1).Text = TextBox1.Text.Replace("'", "") Then
                    ListView1.EnsureVisible(i)
                    ListView1.Items(i).BackColor = Color.LightGreen
                    LabelX11.Text = "ผู้ใช้ระบบ : " & TextBox1.Text.Replace("'", "")
                    TabControl1.Enabled = True
                Else
                    ListView1.Items(i).BackColor = Color.White
                End If
            Next
            TextBox1.Text = ""
            ' Setting index 0 raises SelectedIndexChanged when the index actually changes, which
            ' re-ticks CheckBoxกลับ.
            ComboBox1.SelectedIndex = 0
            Tnum.Focus()
            List_เลขอั้น()
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Fills ListView1 from vw_emp: a 1-based running number, the name, and emp_pk minus one;
    ''' Items(i) lines up with row i only because the list is cleared first.
    ''' </summary>
    Sub loadcust()
        Me.ListView1.Items.Clear()
        Dim aall As DataSet = LottoModule.connect("SELECT * FROM vw_emp")
        For i As Integer = 0 To aall.Tables(0).Rows.Count - 1
            ListView1.Items.Add(i + 1)
            ListView1.Items(i).SubItems.Add(aall.Tables(0).Rows(i).Item("emp_name"))
            ListView1.Items(i).SubItems.Add((aall.Tables(0).Rows(i).Item("emp_pk") - 1))
            ' Keeps the current user highlighted by comparing each name with the label text after
            ' its prefix is removed.
            If aall.Tables(0).Rows(i).Item("emp_name") = LabelX11.Text.Replace("ผู้ใช้ระบบ : ", "") Then
                ListView1.Items(i).BackColor = Color.LightGreen
            End If
        Next
    End Sub

    ''' <summary>
    ''' Disables the tabs and blanks the user first, so they stay that way when no item is selected.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        TabControl1.Enabled = False
        LabelX11.Text = ""
        Try
            ' SelectedIndexChanged also fires when the selection empties; SelectedItems(0) then
            ' throws, and the empty Catch leaves the form without a user.
            LabelX11.Text = "ผู้ใช้ระบบ : " & ListView1.SelectedItems(0).SubItems(1).Text
            TabControl1.Enabled = True
            ComboBox1.SelectedIndex = 0
        Catch ex As Exception

        End Try

        ' Runs whether or not a user was picked, as does enabling Timer1.
        List_เลขอั้น()
        Timer1.Enabled = True
    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Deletes each checked ListView2 row for the current user after confirmation, matching on the
    ''' row's first column; with nothing checked, only an error is shown.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If ListView2.CheckedItems.Count <> 0 Then
            If MessageBox.Show("คุณต้องการจะ ลบ ข้อมูลเหล่านี้ ???", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                For i As Integer = 0 To ListView2.CheckedItems.Count - 1
                    LottoModule.connect("DELETE FROM limit_lotto_for_user WHERE  num_lotto='" & ListView2.CheckedItems(i).SubItems(0).Text.Replace("'", "''") & "' AND emp_name='" & LabelX11.Text.Replace("ผู้ใช้ระบบ : ", "").Replace("'", "''") & "'")
                Next
                ' Reloads once after all deletes, not per row, so the checked items are read from
                ' a list that has not changed.
                List_เลขอั้น()
            End If
        Else
            MessageBox.Show("ไม่พบรายการ ที่คุณเลือก !!", "แจ้งเตือน !", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
