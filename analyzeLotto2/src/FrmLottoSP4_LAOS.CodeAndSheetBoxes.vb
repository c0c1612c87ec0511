' Takes a customer code and a sheet number from two text boxes and commits each one when its box
' loses focus. GotFocus saves the current text. The Enter key sets ssshowErr and then moves focus
' on. LostFocus compares the text with the saved value and calls Enterรหัส or Enterแผ่น. Those
' methods check the input, match it against ListView1 or ListView2, add new customers (through
' FormAddCust and the custs table) or new sheets, and update the shared รหัสบุคคล and แผ่นที่
' before loading data. Digit keys set n and start a sound thread, and hovering over grid cells
' records SELECTROW and SELECTMODE.
Imports Microsoft.Office.Interop
Imports System.EventArgs
Imports System.Threading
Imports System.Drawing.Color
Imports PrintableListViewNS
Imports System.Data.OleDb
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    'ประกาศตัวแปร

    Private Function SqlText(ByVal value As String) As String
        ' Doubles each apostrophe so the value can sit inside a single-quoted SQL literal, so
        ' O'Neil becomes O''Neil. Nothing becomes an empty string so the concatenated query still
        ' forms.
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX1.KeyDown
        ' Enter sets ssshowErr before moving focus, so the LostFocus handler that runs when this
        ' box loses focus commits the code with showErr on. Leaving by mouse or Tab leaves the
        ' flag False.
        If e.KeyData = Keys.Enter Then
            ssshowErr = True
            TextBoxX2.Focus()
        Else
            Dim chacode As String = ""
            ' KeyData includes modifier flags, so a digit pressed with Shift or Ctrl matches none
            ' of these branches. Each digit maps to its character code, so D1 or NumPad1 gives
            ' "49", while the decimal point passes the character itself.
            If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
                chacode = "49" 'เลข 1 แป้นยาว
            ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
                chacode = "50"
            ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
                chacode = "51"
            ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
                chacode = "52"
            ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
                chacode = "53"
            ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
                chacode = "54"
            ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
                chacode = "55"
            ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
                chacode = "56"
            ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
                chacode = "57"
            ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
                chacode = "48"
            ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
                chacode = "." 'จุด
            End If

            ' Only the keys listed above set n and start the sound thread. Any other key leaves n
            ' unchanged.
            If chacode <> "" Then

                n = chacode
                StartThreadSound()

            End If


        End If
    End Sub

    Private Sub TextBoxX2_GotFocus(sender As Object, e As EventArgs) Handles TextBoxX1.GotFocus, TextBoxX2.GotFocus
        ' The text present on entry is kept in LastCust or LastPage so LostFocus can tell whether
        ' the user changed it.
        If sender.name = "TextBoxX1" Then
            LastCust = TextBoxX1.Text
            n = "64"
            StartThreadSound()
        Else
            LastPage = TextBoxX2.Text
            n = "52"
            StartThreadSound()
        End If
        ' ISfocus marks an open edit session. LostFocus uses it to write back the committed
        ' customer or sheet value and then clears it. The flag is shared by both boxes.
        ISfocus = True

        sender.selectAll()

        CHK_แทรก()
    End Sub
    Sub Enterรหัส(Optional showErr As Boolean = False)

        ' Apostrophes are removed outright here, in addition to the SqlText escaping used later in
        ' the queries.
        TextBoxX1.Text = Trim(TextBoxX1.Text)
        TextBoxX1.Text = TextBoxX1.Text.Replace("'", "")
        'กรณีรหัส เป็นรายการช่วย
        If TextBoxX1.Text.IndexOf("//") <> -1 Then
            MessageBox.Show("กรุณากรอกรหัสบุคคล")
            Exit Sub
        End If
        ' Like "//", a "/-" sequence anywhere in the code is refused. All three rejections exit
        ' before typecsutid or รหัสบุคคล change.
        If TextBoxX1.Text.IndexOf("/-") <> -1 Then
            MessageBox.Show("กรุณากรอกรหัสบุคคล")
            Exit Sub
        End If

        If TextBoxX1.Text = "" Then
            MessageBox.Show("กรุณากรอก รหัสบุคคล")
            Exit Sub
        End If

        ' typecsutid holds the code being tried. รหัสบุคคล changes only once the code matches an
        ' existing customer or a new customer is saved.
        typecsutid = TextBoxX1.Text
        loadcust()
        Dim a As Boolean = False
        Dim index As Integer = 0

        ' The scan has no Exit For, so if ListView1 holds duplicate codes, the last match sets
        ' index, the name and the cyan highlight. Each match first resets every row to light blue.
        For i As Integer = 0 To ListView1.Items.Count - 1
            Dim lvitem As ListViewItem = ListView1.Items(i)
            If lvitem.SubItems(0).Text = TextBoxX1.Text Then
                a = True
                index = i
                typecsutname = lvitem.SubItems(1).Text
                ListView1.EnsureVisible(i)
                For j As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(j).BackColor = System.Drawing.Color.LightSkyBlue
                Next
                ListView1.Items(i).BackColor = System.Drawing.Color.Cyan
            End If
        Next
        ' a is Boolean, so comparing it with 0 is true when no row matched. The add-customer
        ' dialog then opens prefilled with the typed code, with its second label and box hidden.
        If a = 0 Then
            FormAddCust.Label2.Visible = False
            FormAddCust.TextBox2.Visible = False
            FormAddCust.รหัส = typecsutid
            FormAddCust.ShowDialog()
            If FormAddCust.ISOK = True Then



                Dim ccust As DataSet = connect("Select * from custs where custcode='" + SqlText(FormAddCust.รหัส) + "'")
                ' A non-zero Rows.Count converts to True, so any existing custs row with this code
                ' cancels the add, reloads the customers and returns focus to the code box.
                If ccust.Tables(0).Rows.Count Then
                    MessageBox.Show("รหัสนี้ " + FormAddCust.รหัส + " ถูกใช้แล้ว ", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    loadcust()
                    TextBoxX1.Focus()
                    Exit Sub
                End If


                For j As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(j).BackColor = System.Drawing.Color.LightSkyBlue
                Next

                รหัสบุคคล = typecsutid
                typecsutname = FormAddCust.TextBox1.Text


                แผ่นที่ = ""
                ' The new customer is shown in ListView1 and highlighted before the insert runs.
                ' แผ่นที่ was just cleared because a new customer has no sheet yet.
                With ListView1
                    .Items.Add(typecsutid)
                    .Items(.Items.Count - 1).SubItems.Add(FormAddCust.TextBox1.Text)
                    .Items(.Items.Count - 1).BackColor = System.Drawing.Color.Cyan
                End With
                connect("Insert into custs (custcode,custname,custuse) Values('" + SqlText(typecsutid) + "','" + SqlText(FormAddCust.TextBox1.Text) + "','" + SqlText(FormAddCust.TextBox2.Text) + "')")

                LOG("add new Cust " + typecsutid + " | " + FormAddCust.TextBox1.Text, True)

                TextBoxX2.Text = ""
                TextBoxX2.Focus()

                ' custt is reloaded, ordered by name, so it includes the row inserted above.
                custt = connect("Select * from custs order by custname")
                LOADแผ่นลูกค้า() 'load แผ่น
            Else
                ' On cancel, both boxes revert to the last committed customer and sheet, and that
                ' customer's row is highlighted again so the text and the selection stay in step.
                TextBoxX1.Text = รหัสบุคคล
                TextBoxX2.Text = แผ่นที่
                For c As Integer = 0 To ListView1.Items.Count - 1
                    Dim lvitem As ListViewItem = ListView1.Items(c)
                    If lvitem.SubItems(0).Text = รหัสบุคคล Then
                        ListView1.Items(c).BackColor = System.Drawing.Color.Cyan
                        ListView1.EnsureVisible(c)
                        typecsutname = lvitem.SubItems(1).Text
                        Exit For
                    End If

                Next
            End If

        Else

            รหัสบุคคล = TextBoxX1.Text
            แผ่นที่ = ""
            ' A known customer becomes current with no sheet selected. Focus moves to the sheet
            ' box so the next commit there picks a sheet.
            TextBoxX2.Text = ""
            TextBoxX2.Focus()
            LOADแผ่นลูกค้า() 'load แผ่น

        End If

    End Sub

    Sub Enterแผ่น(Optional showErr As Boolean = False)
        ' An empty sheet triggers a warning only when showErr is set, which happens when Enter was
        ' pressed. Otherwise it is ignored without a message.
        If TextBoxX2.Text = "" Then
            If showErr Then MessageBox.Show("กรุณากรอก แผ่น")
        ElseIf IsNumeric(TextBoxX2.Text) = 0 Then

            ' IsNumeric returning False compares equal to 0. The next two branches also refuse a
            ' leading or trailing point, so ".5" and "3." fail while "3.5" and "12" go on to the
            ' lookup.
            MessageBox.Show("กรุณากรอก แผ่น")
            TextBoxX2.Focus()
        ElseIf TextBoxX2.Text.IndexOf(".") = 0 Then

            MessageBox.Show("กรุณากรอก แผ่น")
            TextBoxX2.Focus()
        ElseIf TextBoxX2.Text.IndexOf(".") = TextBoxX2.Text.Length - 1 Then

            MessageBox.Show("กรุณากรอก แผ่น")
            TextBoxX2.Focus()
        Else
            PanelEx4.Visible = False
            CHK_แทรก()
            Dim a As Boolean = False

            ' A sheet matches only when both its number and its com_use value agree, so the same
            ' number under another com_use value counts as a new sheet.
            For i As Integer = 0 To ListView2.Items.Count - 1
                Dim lvitem As ListViewItem = ListView2.Items(i)
                If lvitem.SubItems(0).Text = TextBoxX2.Text And lvitem.SubItems(1).Text = com_use.Text Then
                    a = True
                    แผ่นที่ = lvitem.SubItems(0).Text
                    SEARCH_COM = lvitem.SubItems(1).Text
                    For j As Integer = 0 To ListView2.Items.Count - 1
                        ListView2.Items(j).BackColor = System.Drawing.Color.LightSkyBlue
                    Next
                    ListView2.Items(i).BackColor = System.Drawing.Color.Cyan
                    Exit For
                End If
            Next

            ' When nothing matched, the sheet is appended to ListView2 and made current. CHK_PAGE
            ' then warns if the data table already has rows for this customer, sheet and com
            ' value.
            If a = 0 Then

                For j As Integer = 0 To ListView2.Items.Count - 1
                    ListView2.Items(j).BackColor = System.Drawing.Color.LightSkyBlue
                Next

                With ListView2
                    .Items.Add(TextBoxX2.Text)
                    .Items(.Items.Count - 1).SubItems.Add(com_use.Text)
                    .Items(.Items.Count - 1).BackColor = System.Drawing.Color.Cyan

                End With
                แผ่นที่ = TextBoxX2.Text
                SEARCH_COM = com_use.Text
                CHK_PAGE()
                LOADแผ่น() 'load แผ่น
                DG.Focus()
                TimerGoTORows.Enabled = True
            Else

                LOADแผ่น() 'load แผ่น
                DG.Focus()
                TimerGoTORows.Enabled = True

            End If

            ' Runs after either branch, once แผ่นที่ and SEARCH_COM hold the chosen sheet.
            SET_CUST_color()
        End If
    End Sub



    ''' <summary>
    ''' Both boxes share this handler. A box is processed only when its text differs from what it
    ''' held on focus, so leaving without a change does no reload. An empty customer box is skipped;
    ''' an empty sheet is warned of on Enter. The sheet is processed only once a customer code exists.
    ''' </summary>
    Private Sub TextBoxX2_LostFocus(sender As Object, e As EventArgs) Handles TextBoxX1.LostFocus, TextBoxX2.LostFocus

        If sender.name = "TextBoxX1" Then

            If TextBoxX1.Text <> "" And LastCust <> TextBoxX1.Text Then

                Enterรหัส(ssshowErr)

            End If
            ' The flag is cleared after each customer-box exit so that later focus changes made
            ' with the mouse commit without forced warnings.
            ssshowErr = False
        End If
        If sender.name = "TextBoxX2" Then
            If TextBoxX1.Text <> "" Then
                If TextBoxX2.Text = "" Or LastPage <> TextBoxX2.Text Then

                    Enterแผ่น(ssshowErr)

                End If
                ' If the customer box is empty, this line is skipped and ssshowErr stays set for
                ' the next LostFocus.
                ssshowErr = False
            End If
        End If

        TextBoxX1.Text = Trim(TextBoxX1.Text)
        If sender.name = "TextBoxX1" Then
            ' While ISfocus is still set, the box is overwritten with the committed value. After a
            ' rejected code the text reverts to the previous customer. After an accepted code,
            ' รหัสบุคคล already equals the text, so nothing visible changes.
            If ISfocus Then
                TextBoxX1.Text = รหัสบุคคล
                ISfocus = False
            End If

        End If
        If sender.name = "TextBoxX2" Then
            If ISfocus Then
                TextBoxX2.Text = แผ่นที่
                ISfocus = False
            End If
        End If
        CHK_แทรก()


    End Sub
    ''' <summary>
    ''' Only reports a clash. Exit Sub is the last step in either case, so the caller goes on to
    ''' load the sheet after the message.
    ''' </summary>
    Sub CHK_PAGE()


        Dim dp As DataSet = connect("Select * from data where custcode='" + SqlText(รหัสบุคคล) + "' and page='" + SqlText(แผ่นที่) + "' and com='" + SqlText(com_use.Text) + "'")
        If dp.Tables(0).Rows.Count Then
            MessageBox.Show("ชื่อแผ่นนี้ถูกใช้ใปแล้ว" + vbCrLf + "โปรดใช้ ชื่อแผ่น ใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

    End Sub
    Private Sub TextBoxX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX2.KeyDown
        ' Enter moves focus to ListView2, so this box loses focus and commits the sheet with
        ' showErr on.
        If e.KeyData = Keys.Enter Then
            ssshowErr = True
            ListView2.Focus()
        Else
            Dim chacode As String = ""
            ' Uses the same digit-to-character-code mapping as the customer box, so NumPad5 or D5
            ' gives "53".
            If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
                chacode = "49" 'เลข 1 แป้นยาว
            ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
                chacode = "50"
            ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
                chacode = "51"
            ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
                chacode = "52"
            ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
                chacode = "53"
            ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
                chacode = "54"
            ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
                chacode = "55"
            ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
                chacode = "56"
            ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
                chacode = "57"
            ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
                chacode = "48"
            ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
                chacode = "." 'จุด
            End If

            If chacode <> "" Then

                n = chacode
                StartThreadSound()

            End If


        End If
    End Sub

    Private Sub DG_MouseEnterCell(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseEnterCell

        ' Hovering over column 7 marks the row for mode E only when the cell holds exactly "E".
        ' Any other content clears the mark, including an empty cell, because CStr of Nothing is
        ' "".
        If e.Col = 7 Then

            If CStr(DG(e.Row, 7)) = "E" Then
                SELECTROW = e.Row
                SELECTMODE = "E"
            Else
                SELECTROW = 0
                SELECTMODE = ""
            End If
        End If
        ' Column 8 works the same way with "D". Cells in other columns leave SELECTROW and
        ' SELECTMODE unchanged here, but MouseLeaveCell resets them anyway.
        If e.Col = 8 Then

            If CStr(DG(e.Row, 8)) = "D" Then
                SELECTROW = e.Row
                SELECTMODE = "D"
            Else
                SELECTROW = 0
                SELECTMODE = ""
            End If
        End If
    End Sub

    Private Sub DG_MouseLeaveCell(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseLeaveCell
        ' Because every leave resets the values, SELECTROW and SELECTMODE are set only while the
        ' pointer rests on a matching cell. Row 0 with an empty mode means no row is marked.
        SELECTROW = 0
        SELECTMODE = ""
    End Sub
End Class
