' Collects lottery number entries into ListView1 and manages the controls around that list.
' Numbers arrive as pasted or typed text in RichTextBox1 and are parsed on ButtonX1 by one of
' three readers. Add_NUMBER and Add_NUMBER2 turn each number, price and mode into a validated grid
' row with five columns: number, a price column chosen by mode, and a message. Rows can then be
' edited through FrmImportEdit. loadPage works out the next page number for the customer chosen in
' ComboBoxcust and enables ButtonX4 only while the set price stays within that customer's limit.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop

Partial Public Class frmImportExcelDataline
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Appends one row. The Thai mode label is first mapped to the RUD, KLAP or 4DT code, and a
    ''' code passed in directly is kept as it is. The checks run in order and a later one overwrites
    ''' an earlier message, so a missing price always wins. Example: ("12345678901", "50", "รูด")
    ''' becomes RUD, and the length 11 &gt; 10 sets the message. The price goes into column 1 and
    ''' the row turns red.
    ''' </summary>
    Sub Add_NUMBER(ByVal Number1 As String, ByVal Price1 As String, ByVal Mode1 As String)

        If Mode1 = "รูด" Then
            Mode1 = "RUD"
        ElseIf Mode1 = "กลับ" Then
            Mode1 = "KLAP"
        ElseIf Mode1 = "4ตัวตรง" Then
            Mode1 = "4DT"
        End If

        Dim Text1 As String = ""
        ' Anything other than the three codes gets the unreadable-mode message, and its row gets a
        ' blank price in all three price columns.
        If Mode1 <> "RUD" And Mode1 <> "KLAP" And Mode1 <> "4DT" Then
            Text1 = "gอ่านอัตโนมัติไม่ได้ MODEROW"
        End If
        If Mode1 = "RUD" Then
            If Number1.Length > 10 Then
                Text1 = "ตัวเลข รู2,3ตัว"
            End If
        End If
        If Mode1 = "KLAP" Then
            If Number1.Length > 3 Then
                Text1 = "ตัวเลขกลับ 6 -15"
            End If
        End If
        If Mode1 = "4DT" Then
            If Number1.Length = 1 Or Number1.Length > 5 Then
                Text1 = "Maximize 4digit 5"
            End If
        End If
        If Price1 = "" Then
            Text1 = "กรุณาระบุราคา"
        End If
        ' Each branch below adds exactly four subitems, so every row has columns 1 to 4;
        ' Add_NUMBER2 and the edit handlers depend on that.
        ListView1.Items.Add(Number1)


        If Mode1 = "RUD" Then
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Price1)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Text1)
            If Text1 <> "" Then
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
            End If
        ElseIf Mode1 = "KLAP" Then
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Price1)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Text1)
            If Text1 <> "" Then
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
            End If
        ElseIf Mode1 = "4DT" Then
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Price1)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Text1)
            If Text1 <> "" Then
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
            End If
        Else
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Text1)
            If Text1 <> "" Then
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
            End If
        End If

    End Sub
    ''' <summary>
    ''' Changes the last row of ListView1 instead of adding one, so a row from Add_NUMBER must
    ''' already exist. It uses tighter length limits: RUD and KLAP allow at most 3 digits, and 4DT
    ''' allows 2 or 3. The price overwrites only the column for this mode, so the other price
    ''' columns keep their values.
    ''' </summary>
    Sub Add_NUMBER2(ByVal Number1 As String, ByVal Price1 As String, ByVal Mode1 As String)

        If Mode1 = "รูด" Then
            Mode1 = "RUD"
        ElseIf Mode1 = "กลับ" Then
            Mode1 = "KLAP"
        ElseIf Mode1 = "4ตัวตรง" Then
            Mode1 = "4DT"
        End If

        Dim Text1 As String = ""
        If Mode1 <> "RUD" And Mode1 <> "KLAP" And Mode1 <> "4DT" Then
            Text1 = "gอ่านอัตโนมัติไม่ได้ MODEROW"
        End If
        If Mode1 = "RUD" Then
            If Number1.Length > 3 Then
                Text1 = "ตัวเลข รู3ตัว"
            End If
        End If
        If Mode1 = "KLAP" Then
            If Number1.Length > 3 Then
                Text1 = "ตัวเลขกลับ 6 -15"
            End If
        End If
        If Mode1 = "4DT" Then
            If Number1.Length = 1 Or Number1.Length > 3 Then
                Text1 = "Maximize 4digit 3"
            End If
        End If
        If Price1 = "" Then
            Text1 = "กรุณาระบุราคา"
        End If
        ' Column 4 and the colour are written only when there is a new message. An earlier message
        ' and the red colour stay when this call passes validation.
        If Mode1 = "KLAP" Then
            ListView1.Items(ListView1.Items.Count - 1).SubItems(2).Text = Price1
            If Text1 <> "" Then
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                ListView1.Items(ListView1.Items.Count - 1).SubItems(4).Text = Text1
            End If
        ElseIf Mode1 = "RUD" Then
            ListView1.Items(ListView1.Items.Count - 1).SubItems(1).Text = Price1
            If Text1 <> "" Then
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                ListView1.Items(ListView1.Items.Count - 1).SubItems(4).Text = Text1
            End If
        ElseIf Mode1 = "4DT" Then
            ListView1.Items(ListView1.Items.Count - 1).SubItems(3).Text = Price1
            If Text1 <> "" Then
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                ListView1.Items(ListView1.Items.Count - 1).SubItems(4).Text = Text1
            End If
        Else
            If Text1 <> "" Then
                ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                ListView1.Items(ListView1.Items.Count - 1).SubItems(4).Text = Text1
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hides both panels, then picks a parser. The CheckBox1 mode uses ReadForm2. Otherwise, text
    ''' containing any Thai mode word uses ReadFormcust, and anything else uses ReadCode. Every path
    ''' ends with loadPage so the page number and the price-limit check reflect the new data.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        setdisablepanel()


        If CheckBox1.Checked Then
            ReadForm2()
            loadPage()
        Else
            If RichTextBox1.Text.IndexOf("รูด") <> -1 Or RichTextBox1.Text.IndexOf("กลับ") <> -1 Or RichTextBox1.Text.IndexOf("4ตัวตรง") <> -1 Then
                ReadFormcust()
                loadPage()
            Else
                ReadCode()
                loadPage()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Replaces the input with clipboard text, resets the width to 660, clears the second text box
    ''' and shows the panel again, which ButtonX1 had hidden.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        RichTextBox1.Size = New Size(660, RichTextBox1.Height)
        RichTextBox1.Text = My.Computer.Clipboard.GetText
        RichTextBox2.Text = ""
        setpanelcheckbox()

    End Sub

    ''' <summary>
    ''' Discards every typed character, so users cannot type into RichTextBox2.
    ''' </summary>
    Private Sub RichTextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox2.KeyPress
        e.Handled = True
    End Sub

    Private Sub RichTextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox2.TextChanged

    End Sub
    ''' <summary>
    ''' Shared by three labels: the clicked label's text replaces the input. sender is used
    ''' late-bound, so this depends on late binding being allowed.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click, Label12.Click, Label11.Click
        RichTextBox1.Text = sender.Text
    End Sub
    ''' <summary>
    ''' Clears the input and restores the panel. It then focuses the box for typing and recalculates
    ''' the page for the current customer.
    ''' </summary>
    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        RichTextBox1.Size = New Size(660, RichTextBox1.Height)
        RichTextBox1.Text = ""
        setpanelcheckbox()
        RichTextBox1.Focus()
        loadPage()
    End Sub

    ''' <summary>
    ''' Hover highlight for the same three clickable labels; MouseLeave below restores white.
    ''' </summary>
    Private Sub Label10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter, Label12.MouseEnter, Label11.MouseEnter
        sender.BackColor = Color.Yellow
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave, Label12.MouseLeave, Label11.MouseLeave
        sender.BackColor = Color.White
    End Sub


    ''' <summary>
    ''' Shows number and price columns 0–3 of the first selected row in FrmImportEdit as a modal
    ''' dialog. Columns 1–3 are written back only when the dialog sets IS_OK, and column 4 and the
    ''' row colour are left unchanged.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count <> 0 Then
            FrmImportEdit.LabelNum.Text = ListView1.SelectedItems(0).SubItems(0).Text
            FrmImportEdit.TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            FrmImportEdit.TextBox2.Text = ListView1.SelectedItems(0).SubItems(2).Text
            FrmImportEdit.TextBox3.Text = ListView1.SelectedItems(0).SubItems(3).Text
            FrmImportEdit.ShowDialog()
            If FrmImportEdit.IS_OK = True Then
                ListView1.SelectedItems(0).SubItems(1).Text = FrmImportEdit.TextBox1.Text
                ListView1.SelectedItems(0).SubItems(2).Text = FrmImportEdit.TextBox2.Text
                ListView1.SelectedItems(0).SubItems(3).Text = FrmImportEdit.TextBox3.Text
                Try
                    Dim SelectItem As Integer
                    ' Moves selection to the next row so items can be edited in sequence. On the
                    ' last row, Index + 1 is out of range and the empty Catch makes that a no-op.
                    SelectItem = ListView1.SelectedItems(0).Index + 1
                    ListView1.Items(SelectItem).Selected = True
                    ListView1.Items(SelectItem).Focused = True
                    ListView1.EnsureVisible(SelectItem)
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same edit-and-advance sequence as a double-click, triggered by the Enter key.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyData = Keys.Enter Then
            If ListView1.SelectedItems.Count <> 0 Then
                FrmImportEdit.LabelNum.Text = ListView1.SelectedItems(0).SubItems(0).Text
                FrmImportEdit.TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
                FrmImportEdit.TextBox2.Text = ListView1.SelectedItems(0).SubItems(2).Text
                FrmImportEdit.TextBox3.Text = ListView1.SelectedItems(0).SubItems(3).Text
                FrmImportEdit.ShowDialog()
                If FrmImportEdit.IS_OK = True Then
                    ListView1.SelectedItems(0).SubItems(1).Text = FrmImportEdit.TextBox1.Text
                    ListView1.SelectedItems(0).SubItems(2).Text = FrmImportEdit.TextBox2.Text
                    ListView1.SelectedItems(0).SubItems(3).Text = FrmImportEdit.TextBox3.Text
                    Try
                        Dim SelectItem As Integer
                        SelectItem = ListView1.SelectedItems(0).Index + 1
                        ListView1.Items(SelectItem).Selected = True
                        ListView1.Items(SelectItem).Focused = True
                        ListView1.EnsureVisible(SelectItem)
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub ComboBoxcust_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxcust.SelectedIndexChanged
        loadPage()
    End Sub
    ''' <summary>
    ''' The next page is one more than the largest whole part of cust_page among child rows whose
    ''' parent_id is the selected customer. Example: pages 1, 2.5 and 3 floor to 1, 2, 3, so the
    ''' result is 4. No child rows gives 1.
    ''' </summary>
    Sub loadPage()
        Try
            Dim cust_id1 As String = A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex).Item("cust_id")
            ' Single quotes in the id are doubled so the value stays inside the SQL string
            ' literal.
            Dim m_ds As DataSet = connect("select * from cust where parent_id='" & cust_id1.Replace("'", "''") & "'")
            Dim MaxPage As Integer = 0

            For i As Integer = 0 To m_ds.Tables(0).Rows.Count - 1
                MaxPage = Math.Max(MaxPage, Math.Floor(CDec(m_ds.Tables(0).Rows(i).Item("cust_page"))))
            Next
            TextBoxPage.Text = MaxPage + 1
            Dim Last01_1 As Decimal = CheckPriceAmountThai_Cust(cust_id1)
            ' Label6 holds formatted text. Its label prefix, currency word, commas and spaces are
            ' stripped before the remainder is parsed as a decimal and compared with the
            ' customer's allowance.
            If CDec(Label6.Text.Replace("ราคากำหนด :", "").Replace("บาท", "").Replace(",", "").Replace(" ", "")) > Last01_1 Then
                MessageBox.Show("ยอดเกินงวดนี้ ไม่สามารถซื้อได้", "คำเตือน..", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonX4.Enabled = False
            Else
                ButtonX4.Enabled = True
            End If
        Catch ex As Exception
            ' Any failure lands here, including SelectedIndex -1 with no customer chosen or an
            ' unparsable Label6. The page falls back to 1 and ButtonX4 keeps its previous state.
            TextBoxPage.Text = 1
        End Try
    End Sub
    ''' <summary>
    ''' One-shot timer: it disables itself on the first tick, so focus moves to the input only once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        RichTextBox1.Focus()
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        setpanelcheckbox()

    End Sub
    ''' <summary>
    ''' CheckBox1 is the single source of truth for the input mode. It decides which panel is
    ''' visible and keeps the ButtonX5/ButtonX6 pair showing the matching choice.
    ''' </summary>
    Sub setpanelcheckbox()
        If CheckBox1.Checked Then
            PanelExtype1.Visible = False
            PanelExtype2.Visible = True
            ButtonX5.Checked = False
            ButtonX6.Checked = True
        Else
            PanelExtype1.Visible = True
            PanelExtype2.Visible = False
            ButtonX5.Checked = True
            ButtonX6.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Hides both panels while parsing runs; ButtonX2 and ButtonX3 bring the right one back through
    ''' setpanelcheckbox.
    ''' </summary>
    Sub setdisablepanel()
        PanelExtype1.Visible = False
        PanelExtype2.Visible = False
    End Sub
    ''' <summary>
    ''' Changing CheckBox1 raises CheckedChanged, which calls setpanelcheckbox. If the box already
    ''' has this value, no event fires and nothing changes.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        CheckBox1.Checked = False
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        CheckBox1.Checked = True
    End Sub

    Private Sub PanelEx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx3.Click

    End Sub
End Class
