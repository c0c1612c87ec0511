''' <summary>
''' A WinForms dialog that turns pasted text into four-digit numbers with prices and saves them to
''' tbl_imexpot for the chosen customer. ReadFormcust cleans each pasted line through
''' SetNumขีดเป็นจุด and ลบเวลา, keeps the leading digits and dashes, and passes them to Add_UP.
''' Add_UP checks the line and then calls Add_NUMBER to add a ListView1 row. After that, SumAll
''' updates the counts and the total. ButtonX4 inserts the rows that are not red, then resets the
''' dialog through ButtonX3_Click_1. loadPage proposes the next page number from rows already saved,
''' and it relies on A_CUST rows and ComboBoxcust items sharing the same order.
''' </summary>
Public Class frmImportExcelDatalineLaos
    Dim N_ERROR As String = ""
    Dim DATAType As DataSet
    ''' <summary>
    ''' Public flag for the caller: set False on load and True only after a save finishes.
    ''' </summary>
    Public ISOK As Boolean = False
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click

        ' A non-admin login is refused when Server_STATUS is "N"; every other combination passes
        ' this check.
        If Server_STATUS = "N" And program_login_mode <> "admin" Then
            MessageBox.Show("คุณไม่สามารถทำงานนี้ได้ โปรแกรมจะต้องเป็นแบบย่อยเท่านั้น", "พิมพ์โพย", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If ListView1.Items.Count = 0 Then
            MessageBox.Show("คุณยังไม่ได้แยกข้อมูล")
            Exit Sub
        End If

        If ComboBoxcust.Text = "" Then
            MessageBox.Show("คุณยังไม่ได้เลือก ว่าจะเซพให้ใคร")
            Exit Sub
        End If

        If TextBoxPage.Text = "" Then
            MessageBox.Show("คุณยังไม่ได้ใส่ หมายเลขหน้าปัจจุบัน")
            Exit Sub
        End If
        If Not IsNumeric(TextBoxPage.Text) Then
            MessageBox.Show("คุณใส่หมายเลขหน้าปัจจุบัน ไม่ใช่ตัวเลข")
            Exit Sub
        End If


        frmMain1.Cursor = Cursors.WaitCursor
        PanelEx2.Visible = True
        Application.DoEvents()
        ProgressBarX1.Maximum = ListView1.Items.Count
        Dim U As String = ชื่อเครื่องหลัก
        ' SelectedIndex is used directly as a row index into A_CUST. This works because the Load
        ' handler adds the combo items in the same order as the A_CUST rows.
        Dim C As String = A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex).Item("cust_nameCustomer")
        Dim N As String = TextBoxPage.Text
        Dim SQL As String = ""
        Dim NowDate As String = ""
        Dim tiger As String = ""
        Dim AA As String = "(laos)(amm)(chinapro1)(j24hr)" ' ต้องมีไว้ให้ IF ที่สอง ตรวจสอบด้วย
        ' If no radio button is checked, the first set of types assigned above stays in effect.
        If RadioButton1.Checked = True Then
            AA = "(laos)(amm)(chinapro1)(j24hr)"
        ElseIf RadioButton2.Checked = True Then
            AA = "(laos1)(laos2)(amm1)(amm2)(chinapro1)(chinapro2)(j24hr)"
        ElseIf RadioButton3.Checked = True Then
            AA = "(laos2)(amm2)(chinapro2)"
        End If

        For i As Integer = 0 To ListView1.Items.Count - 1
            ' Red rows are the ones Add_NUMBER flagged. They are skipped here and in SumAll, but
            ' they still advance the progress bar.
            If ListView1.Items(i).ForeColor <> Color.Red Then

                ' A row is inserted only when its number is exactly four characters and its price
                ' column is not empty.
                If ListView1.Items(i).SubItems(0).Text.Length = 4 Then
                    ' พรบ 654321
                    tiger = ListView1.Items(i).SubItems(0).Text
                    If ListView1.Items(i).SubItems(1).Text <> "" Then
                        ' The RANDOM_ALL result is appended to the format pattern, so its
                        ' characters go through Format as pattern characters.
                        NowDate = Format(DateTime.Now, "yyyyMMddHHmmssf" & RANDOM_ALL())
                        ' Column 1 is written as the price; columns 2 and 3 go to price3top and
                        ' price3tod. The customer name goes into cust_code, and loadPage
                        ' searches cust_code by that same name, so both must change together.
                        SQL = String.Format(
                            "INSERT INTO tbl_imexpot (tiger, price, price3top, price3tod, typedate,  cust_name, import_date, cust_code, pageNOW) " &
                            "VALUES ('{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}', '{7}', '{8}')", SqlText(tiger), SqlText(ListView1.Items(i).SubItems(1).Text), SqlText(ListView1.Items(i).SubItems(2).Text), SqlText(ListView1.Items(i).SubItems(3).Text), AA, SqlText(U), NowDate, SqlText(C), SqlText(N))
                        connect(SQL)
                    End If
                End If

            End If

            ' The bar steps once for every row, skipped or not, so it ends exactly at Maximum.
            ProgressBarX1.Value += 1
            ListView1.EnsureVisible(i)
            Application.DoEvents()

        Next
        ListView1.Items.Clear()
        ProgressBarX1.Value = 0
        PanelEx2.Visible = False
        frmMain1.Cursor = Cursors.Default
        MessageBox.Show("ทำรายการสำเร็จ")
        ISOK = True
        ' The reset runs loadPage, which finds the rows just saved and proposes the following page
        ' number.
        ButtonX3_Click_1(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. Nothing becomes
    ''' an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    Private Sub frmImportExcelDataManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ISOK = False
        ' The A_CUST order set here, by customer name, is the order that ButtonX4_Click and
        ' loadPage rely on when they index rows by combo position.
        A_CUST = connect("SELECT * FROM tbl_cust order by cust_nameCustomer ASC")
        ComboBoxcust.Items.Clear()
        For i As Integer = 0 To A_CUST.Tables(0).Rows.Count - 1
            ComboBoxcust.Items.Add(A_CUST.Tables(0).Rows(i).Item("cust_nameCustomer") & "   :: " & A_CUST.Tables(0).Rows(i).Item("cust_code"))
        Next

        Label3.Text = ""
        Label7.Text = ""


    End Sub

    Private Sub RichTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.LostFocus
    End Sub
    ''' <summary>
    ''' Returns the trimmed text starting at the first run of four consecutive digits, which drops
    ''' any leading clock time. For "12:30 1234-50", the runs "12" and "30" are broken by ':' and '
    ''' ', so "1234" starting at index 6 wins and "1234-50" is returned. If no run of four digits
    ''' exists, po is reset to 0 and the whole trimmed text comes back.
    ''' </summary>
    Function ลบเวลา(ByVal text As String) As String
        text = Trim(text)
        Dim out As String = ""
        Dim po As Integer = 0
        For i As Integer = 0 To text.Length - 1
            If IsNumeric(text(i)) Then
                If out.Length = 0 Then po = i
                out = out & text(i)
                If out.Length = 4 Then Exit For
            Else
                out = ""
                po = 0
            End If
        Next
        ' A run shorter than four digits left at the end of the text must not cut the line.
        If out.Length <> 4 Then
            po = 0
        End If
        text = text.Substring(po)

        Return text
    End Function
    ''' <summary>
    ''' Parses RichTextBox1 line by line. Good lines go into ListView1 and each line is echoed into
    ''' RichTextBox2 with a colour. Green means added and counted in i. Red means rejected with
    ''' Add_UP's message and counted in K. Blue means the line does not start with a digit and is
    ''' not counted.
    ''' </summary>
    Sub ReadFormcust()

        Dim i As Integer 'cout ok
        Dim K As Integer 'cout error
        Dim idcust As String
        Dim LL As String = ""
        Dim SSDD As String
        Dim LL2 As String
        Dim Tmp As String = ""

        ' With CheckBox1 checked, "_" becomes "/". The step below that turns "/" into "-" has
        ' already run, so that "/" later stops the digit scan. Unchecked, "_" is simply removed
        ' and the digits on each side join up.
        If CheckBox1.Checked Then
            LL = "/"
        End If

        ListView1.Items.Clear()
        RichTextBox1.Size = New Size(200, 473)
        RichTextBox2.Text = ""
        i = 0
        K = 0

        idcust = ""

        For g As Integer = 0 To RichTextBox1.Lines.Length - 1


            SSDD = SetNumขีดเป็นจุด(RichTextBox1.Lines(g))
            SSDD = ลบเวลา(SSDD)

            If SSDD <> "" Then ' อ่าน บรรทัดที่ g แล้ว
                SSDD = SSDD.Replace("#", "")
                SSDD = SSDD.Replace("#", "")
                SSDD = SSDD.Replace("/", "-")
                SSDD = SSDD.Replace("_", LL)
            End If

            If SSDD <> "" Then
                If IsNumeric(SSDD(0)) Then

                    ' Drops a short leading index ending in a dot at positions 1 to 4. For
                    ' example, "1.1234-50" becomes "1234-50".
                    If SSDD.IndexOf(".") > 0 And SSDD.IndexOf(".") <= 4 Then
                        SSDD = SSDD.Substring(SSDD.IndexOf(".") + 1)
                    End If

                    LL2 = ""

                    ' Keeps only the leading run of digits and dashes, so trailing text such as a
                    ' name or a note is discarded.
                    For e As Integer = 0 To SSDD.Length - 1
                        If (IsNumeric(SSDD(e))) Or (SSDD(e) = "-") Then

                            LL2 = LL2 & SSDD(e)

                        Else
                            Exit For
                        End If
                    Next

                    SSDD = LL2
                    Tmp = Add_UP(SSDD)

                    If Tmp = "" Then
                        ' SelectionColor set before AppendText applies to the text being appended.
                        RichTextBox2.SelectionColor = Color.Green

                        ' With no dash, Add_UP uses the first four digits and a price of 1. In
                        ' that case a fifth digit such as "12345" gets the first label. A dash at
                        ' index 4, as in "1234-50", gets the second label.
                        If SSDD.Length > 4 Then

                            If IsNumeric(SSDD(4)) Then
                                RichTextBox2.AppendText(InsertTab(SSDD, 10) & Chr(9) & "ยิงท้าย" & vbCrLf)
                            Else
                                RichTextBox2.AppendText(InsertTab(SSDD, 10) & Chr(9) & "ยิงหน้า" & vbCrLf)
                            End If

                        Else
                            RichTextBox2.AppendText(InsertTab(SSDD, 10) & Chr(9) & "ยิงหน้า" & vbCrLf)
                        End If
                        i = i + 1
                    Else
                        RichTextBox2.SelectionColor = Color.Red
                        RichTextBox2.AppendText(InsertTab(SSDD, 10) & Tmp & Chr(9) & vbCrLf)
                        K = K + 1
                    End If
                Else
                    RichTextBox2.SelectionColor = Color.Blue
                    RichTextBox2.AppendText(InsertTab(SSDD, 10) & Chr(9) & vbCrLf)
                End If
            Else
                ' Lines that clean to empty still produce an output line, which keeps RichTextBox2
                ' aligned with the input.
                RichTextBox2.AppendText(SSDD & Chr(9) & vbCrLf)
            End If


        Next

        SumAll(i, K)
    End Sub
    ''' <summary>
    ''' Replaces "/" with "." inside the first four characters only. For example, "1/1234-50"
    ''' becomes "1.1234-50", which lets the dot-prefix rule in ReadFormcust strip the index. Strings
    ''' of four characters or fewer are returned unchanged.
    ''' </summary>
    Function SetNumขีดเป็นจุด(ByVal SSST As String) As String
        Dim out As String = SSST
        If SSST.Length > 4 Then
            Dim Qw As String = SSST(0) & SSST(1) & SSST(2) & SSST(3)
            Dim Qww As String = Qw.Replace("/", ".")
            If Qw.IndexOf("/") <> -1 Then
                out = SSST.Replace(Qw, Qww)
            End If
        End If

        Return out
    End Function
    ''' <summary>
    ''' Totals columns 1 to 3 of non-red rows with CDec, so edits made through FrmImportEdit count.
    ''' A non-numeric edited value would make CDec throw.
    ''' </summary>
    Sub SumAll(ByVal CountOK As Integer, ByVal CountErr As Integer)
        Dim Sum1 As Decimal = 0

        For A1 As Integer = 0 To ListView1.Items.Count - 1
            ' .Text mean Baht
            If ListView1.Items(A1).ForeColor <> Color.Red Then
                If ListView1.Items(A1).SubItems(1).Text <> "" Then Sum1 += CDec(ListView1.Items(A1).SubItems(1).Text)
                If ListView1.Items(A1).SubItems(2).Text <> "" Then Sum1 += CDec(ListView1.Items(A1).SubItems(2).Text)
                If ListView1.Items(A1).SubItems(3).Text <> "" Then Sum1 += CDec(ListView1.Items(A1).SubItems(3).Text)
            Else

            End If
        Next
        Label3.Text = "สามารถอ่านได้ " & CountOK & " รายการ"
        Label7.Text = "ไม่สามารถอ่านได้ " & CountErr & " รายการ"
        Label6.Text = "ยอดทั้งหมด=" & Sum1 & " บาท"
    End Sub
    ''' <summary>
    ''' Returns an empty string when the text is accepted and added to ListView1; otherwise it
    ''' returns the reason for rejection. The number is the text before the first "-" and the price
    ''' is the rest. For example, "1234-50" gives number 1234 and price 50. With no dash, the first
    ''' four characters are the number and the price is 1.
    ''' </summary>
    Function Add_UP(ByVal text As String) As String
        If text = "" Then
            Return "ไม่มีข้อมูล"
        End If
        Dim Price As String
        Dim Number As String

        Number = ""
        Price = "1"

        If text.Length < 4 Then
            Return "ตัวเลขต้อง 4 ตัว"
        End If
        ' Replace removes every "Number-" occurrence. For "1234-" the price becomes empty and
        ' fails IsNumeric, and "1234-5-0" leaves "5-0", which also fails.
        If text.IndexOf("-") <> -1 Then
            Number = text.Substring(0, text.IndexOf("-"))
            Price = text.Replace(Number & "-", "")

        Else
            Number = text.Substring(0, 4)
        End If

        If Not IsNumeric(Number) Then
            Return "ตัวเลขแปลกๆ"
        End If
        If Number.Length <> 4 Then
            Return "ไม่ใช่ตัวเลข 4 ตัว"
        End If
        If Not IsNumeric(Price) Then
            Return "ราคาแปลกๆ"
        End If

        ' IsNumeric accepts a four-character decimal such as "12.3", so this check rejects it.
        If Number.IndexOf(".") <> -1 Then
            Return "ไม่ใช่เลขท้าย แต่ใส่จุด"
        End If

        Add_NUMBER(Number, Price)



        Return ""
    End Function
    ''' <summary>
    ''' Appends a row with columns for number, price, two empty price columns and a status. A
    ''' non-empty status makes the row red, and red rows are excluded from the total and the save.
    ''' </summary>
    Sub Add_NUMBER(ByVal Number1 As String, ByVal Price1 As String)
        Dim isOK As String = ""
        If Not Number1.Length = 4 Then isOK = "ตัวเลขต้อง 4 ตัว"
        If Price1 = "" Then isOK = "ราคาไม่ใส่"
        ListView1.Items.Add(Number1)
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Price1)
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(isOK)
        If isOK <> "" Then ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red

    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        PanelEx4.Visible = False
        rem เป็นการแบ่งข้อมูล ผ่าน เงื่อนไข ข้อมูลเดิม
        ReadFormcust()
        ' Parsing clears ListView1 but not the page number, so it is recalculated here.
        loadPage()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        RichTextBox1.Size = New Size(660, 473)
        ' Widens the input box back to full size; ReadFormcust shrinks it to make room for
        ' RichTextBox2.
        RichTextBox1.Text = My.Computer.Clipboard.GetText
        RichTextBox2.Text = ""
        PanelEx4.Visible = True
    End Sub

    Private Sub RichTextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox2.KeyPress
        ' Swallowing every key press keeps the echo box from being edited by typing.
        e.Handled = True
    End Sub

    Private Sub RichTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox2.TextChanged

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click, Label11.Click
        ' Late-bound sender.Text loads a label's sample text into the input box.
        RichTextBox1.Text = sender.Text
    End Sub

    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        RichTextBox1.Size = New Size(660, 473)
        RichTextBox1.Text = ""
        PanelEx4.Visible = True
        RichTextBox1.Focus()
        loadPage()
    End Sub

    Private Sub Label10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter, Label11.MouseEnter
        sender.backcolor = Color.Yellow
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave, Label11.MouseLeave
        sender.backcolor = Color.White
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' FrmImportEdit's default instance is filled with the selected row's four columns. Its
        ' three price boxes are copied back only when it reports IS_OK.
        FrmImportEdit.LabelNum.Text = ListView1.SelectedItems(0).SubItems(0).Text
        FrmImportEdit.TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
        FrmImportEdit.TextBox2.Text = ListView1.SelectedItems(0).SubItems(2).Text
        FrmImportEdit.TextBox3.Text = ListView1.SelectedItems(0).SubItems(3).Text
        FrmImportEdit.ShowDialog()
        If FrmImportEdit.IS_OK = True Then
            ListView1.SelectedItems(0).SubItems(1).Text = FrmImportEdit.TextBox1.Text
            ListView1.SelectedItems(0).SubItems(2).Text = FrmImportEdit.TextBox2.Text
            ListView1.SelectedItems(0).SubItems(3).Text = FrmImportEdit.TextBox3.Text
            ' Moves the selection to the next row for fast editing. On the last row, the index is
            ' out of range and the exception is swallowed.
            Try
                Dim ii As Integer = ListView1.SelectedItems(0).Index + 1
                ListView1.Items(ii).Selected = True
                ListView1.Items(ii).Focused = True
                ListView1.EnsureVisible(ii)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        ' The Enter key runs the same edit-and-advance flow as the double-click.
        If e.KeyData = Keys.Enter Then
            If ListView1.SelectedItems.Count = 0 Then Exit Sub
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
                    Dim ii As Integer = ListView1.SelectedItems(0).Index + 1
                    ListView1.Items(ii).Selected = True
                    ListView1.Items(ii).Focused = True
                    ListView1.EnsureVisible(ii)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Filled in the Load handler. Its rows must stay in the same order as the ComboBoxcust items.
    ''' </summary>
    Private A_CUST As DataSet = Nothing
    Private Sub ComboBoxcust_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxcust.SelectedIndexChanged
        loadPage()
    End Sub


    ''' <summary>
    ''' Sets TextBoxPage to one more than the highest whole page number already saved for the
    ''' selected customer, with decimals floored. For example, pages "3" and "4.5" give 4, so the
    ''' proposal is 5. No saved rows gives 1.
    ''' </summary>
    Sub loadPage()
        Try
            Dim C As String = A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex).Item("cust_nameCustomer")
            ' The query matches the customer name against cust_code, since ButtonX4_Click stores
            ' the name in that column.
            Dim DC As DataSet = connect("SELECT * FROM tbl_imexpot WHERE cust_code='" & SqlText(C) & "' ORDER BY ID_imexpot DESC ")
            Dim mox As Int32 = 0
            For i As Integer = 0 To DC.Tables(0).Rows.Count - 1
                mox = Math.Max(mox, Math.Floor(CDec(DC.Tables(0).Rows(i).Item("pageNOW"))))
            Next
            TextBoxPage.Text = mox + 1
        Catch ex As Exception
            ' Any failure falls back to page 1, such as no selection (index -1), A_CUST not yet
            ' loaded, or a pageNOW that CDec cannot convert.
            TextBoxPage.Text = 1
        End Try
    End Sub

    Private ISbusy As Boolean = False
End Class
