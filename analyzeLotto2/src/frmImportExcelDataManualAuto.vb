''' <summary>
''' Windows form that imports lottery bet rows pasted from a spreadsheet through the clipboard,
''' checks them and saves them to the lotteríes table for one customer and page. Loading fills the
''' customer list and pastes at once, and Ctrl+V or the paste button pastes again. Each paste parses
''' CSV text into DataGridView1, then ReadFromDataGrid copies rows into ListView1 and marks bad ones
''' red. SumAll and loadPage then set the total, the next page number and whether saving is allowed.
''' Saving reads only ListView1, skips red rows, runs the inserts through connect and closes the
''' form with IS_OK set.
''' </summary>
Public Class frmImportExcelDataManualAuto
    ''' <summary>
    ''' Reason text from the latest checkData call. ReadFromDataGrid copies it into each row's last
    ''' column, so it is empty for rows that passed.
    ''' </summary>
    Dim N_ERROR As String = ""
    Dim DATAType As DataSet
    ''' <summary>
    ''' Customer rows from the last load. Row k matches combo item k because the combo is filled in
    ''' row order, and ButtonX4 and loadPage both index this table by ComboBoxcust.SelectedIndex.
    ''' </summary>
    Dim A_CUST As DataSet = Nothing
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Ctrl+V pastes again and is reported as handled; other keys go on to the base handling.
        If keyData = (Keys.Control Or Keys.V) Then

            ButtonX5_Click(Nothing, Nothing)
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Checks one pasted row of number and amounts. It returns False with the reason in N_ERROR at
    ''' the first failure. Each value counts as valid when CInt converts it without throwing, and
    ''' empty amounts are allowed. An empty number fails, because CInt("") throws.
    ''' </summary>
    Public Function checkData(ByVal ตัวเลข As String, ByVal บน As String, ByVal ล่าง As String, ByVal โต๊ด As String) As Boolean
        N_ERROR = ""
        ' Length is tested before conversion, so "1234" fails here with the length message, not
        ' the conversion one.
        If ตัวเลข.Length > 3 Then
            N_ERROR = "ตัวเลขเกิน 3 หลัก"
            Return False
        End If
        Try
            Dim tmpNum As Integer = CInt(ตัวเลข)
        Catch ex As Exception
            N_ERROR = "ตัวเลขไม่ถูกต้อง"
            Return False
        End Try

        If Not บน = "" Then
            Try
                Dim tmpNum As Integer = CInt(บน)
            Catch ex As Exception
                N_ERROR = "ยอดบนไม่ถูกต้อง"
                Return False
            End Try
        End If

        If Not ล่าง = "" Then
            Try
                Dim tmpNum As Integer = CInt(ล่าง)
            Catch ex As Exception
                N_ERROR = "ยอดล่างไม่ถูกต้อง"
                Return False
            End Try
        End If

        If Not โต๊ด = "" Then
            Try
                Dim tmpNum As Integer = CInt(โต๊ด)
            Catch ex As Exception
                N_ERROR = "ยอดโต๊ดไม่ถูกต้อง"
                Return False
            End Try
        End If

        ' Only a one-digit number rejects the third amount. For example, "5" with values "", "",
        ' "10" fails, while "25" with the same amounts passes.
        If ตัวเลข.Length = 1 Then
            If Not โต๊ด = "" Then
                N_ERROR = "ไม่สามารถใส่โต๊ดกับเลขหลักเดียวได้"
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Doubles backslashes and then single quotes so a value can sit inside a quoted SQL literal. A
    ''' null input is returned unchanged.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Saving is blocked when Server_STATUS is "1" unless program_login_mode matches the fixed
        ' value.
        If Server_STATUS = "1" And Not (program_login_mode = "iloveoneman") Then
            MessageBox.Show("ขณะนี้อยู่ในโหมดลูกค้า ไม่สามารถบันทึกข้อมูลได้ กรุณาเปิดโปรแกรมจากเครื่องหลัก", "Stop!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If ListView1.Items.Count = 0 Then
            MessageBox.Show("ไม่พบข้อมูล Import เลย")
            Exit Sub
        End If
        If ComboBoxcust.Text = "" Then
            MessageBox.Show("กรุณาเลือกชื่อลูกค้า")
            Exit Sub
        End If


        If TextBoxPage.Text = "" Then
            MessageBox.Show("กรุณาระบุ งวดที่")
            Exit Sub
        End If
        If Not IsNumeric(TextBoxPage.Text) Then
            MessageBox.Show("ระบุ งวดที่ ไม่ถูกต้อง")
            Exit Sub

        End If

        frmMain1.Cursor = Cursors.WaitCursor

        PanelEx2.Visible = True
        Application.DoEvents()
        ProgressBarX1.Maximum = ListView1.Items.Count

        Dim tmpShopID As String = SqlText(ชื่อเครื่องหลัก)


        ' Assumes a customer is selected. An empty combo text was rejected above, but
        ' SelectedIndex is still used directly as the A_CUST row index.
        Dim txtcust As String = SqlText(CType(A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex).Item("custshow"), String))
        Dim pagenumber As String = SqlText(TextBoxPage.Text)


        Dim sql As String = ""
        Dim DateA As String = ""

        Dim native As String = ""

        ' Each item advances the progress bar, including skipped red ones, so the bar reaches the
        ' Maximum set above. Red rows failed checkData and are never inserted.
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).ForeColor = Color.Red Then
                'Nothing
            Else
                ' One-digit numbers get at most two separate inserts, one per amount. checkData
                ' already rejected a third amount for them.
                If ListView1.Items(i).SubItems(0).Text.Length = 1 Then

                    native = SqlText(ListView1.Items(i).SubItems(0).Text)


                    If Not ListView1.Items(i).SubItems(1).Text = "" Then
                        'ตัวบน
                        DateA = Format(Date.Now, "dd/MM/yyyy kk:mm:ss" & RANDOM_ALL())
                        sql = String.Format("INSERT INTO `lotteríes` (`number`,`pay`,`pay_tod`,`pay_down`,`custshow`,`created`,`shopname`,`admin`,`page_number`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", native, SqlText(ListView1.Items(i).SubItems(1).Text), "", "", "บน", tmpShopID, DateA, txtcust, pagenumber)
                        connect(sql)
                    End If
                    If Not ListView1.Items(i).SubItems(2).Text = "" Then
                        'ตัวล่าง
                        DateA = Format(Date.Now, "dd/MM/yyyy kk:mm:ss" & RANDOM_ALL())
                        sql = String.Format("INSERT INTO `lotteríes` (`number`,`pay`,`pay_tod`,`pay_down`,`custshow`,`created`,`shopname`,`admin`,`page_number`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", native, SqlText(ListView1.Items(i).SubItems(2).Text), "", "", "ล่าง", tmpShopID, DateA, txtcust, pagenumber)
                        connect(sql)
                    End If

                End If

                ' Numbers longer than three digits are red and skipped, so this branch only sees
                ' two- and three-digit numbers.
                If ListView1.Items(i).SubItems(0).Text.Length >= 2 Then
                    native = SqlText(ListView1.Items(i).SubItems(0).Text)

                    ' When both first and second amounts are present, a single combined insert
                    ' carries both. The marker is "-" for two digits and "- -" for three.
                    ' Otherwise each present amount gets its own insert. Example: "25" with
                    ' amounts 10 and 20 gives one insert, not two.
                    If native.Length = 2 And Not ListView1.Items(i).SubItems(1).Text = "" And Not ListView1.Items(i).SubItems(2).Text = "" Then
                        'ตัวบน + ล่าง
                        DateA = Format(Date.Now, "dd/MM/yyyy kk:mm:ss" & RANDOM_ALL())
                        sql = String.Format("INSERT INTO `lotteríes` (`number`,`pay`,`pay_tod`,`pay_down`,`custshow`,`created`,`shopname`,`admin`,`page_number`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", native, SqlText(ListView1.Items(i).SubItems(1).Text), "-", SqlText(ListView1.Items(i).SubItems(2).Text), "บน", tmpShopID, DateA, txtcust, pagenumber)
                        connect(sql)

                    ElseIf native.Length = 3 And Not ListView1.Items(i).SubItems(1).Text = "" And Not ListView1.Items(i).SubItems(2).Text = "" Then
                        'ตัวบน(เลข 3 ตัว) + ล่าง
                        DateA = Format(Date.Now, "dd/MM/yyyy kk:mm:ss" & RANDOM_ALL())
                        sql = String.Format("INSERT INTO `lotteríes` (`number`,`pay`,`pay_tod`,`pay_down`,`custshow`,`created`,`shopname`,`admin`,`page_number`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", native, SqlText(ListView1.Items(i).SubItems(1).Text), "- -", SqlText(ListView1.Items(i).SubItems(2).Text), "บน", tmpShopID, DateA, txtcust, pagenumber)
                        connect(sql)

                    Else
                        'นอกนั้น
                        If Not ListView1.Items(i).SubItems(1).Text = "" Then
                            'ตัวบน
                            DateA = Format(Date.Now, "dd/MM/yyyy kk:mm:ss" & RANDOM_ALL())
                            sql = String.Format("INSERT INTO `lotteríes` (`number`,`pay`,`pay_tod`,`pay_down`,`custshow`,`created`,`shopname`,`admin`,`page_number`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", native, SqlText(ListView1.Items(i).SubItems(1).Text), "", "", "บน", tmpShopID, DateA, txtcust, pagenumber)
                            connect(sql)
                        End If
                        If Not ListView1.Items(i).SubItems(2).Text = "" Then
                            'ตัวล่าง
                            DateA = Format(Date.Now, "dd/MM/yyyy kk:mm:ss" & RANDOM_ALL())
                            sql = String.Format("INSERT INTO `lotteríes` (`number`,`pay`,`pay_tod`,`pay_down`,`custshow`,`created`,`shopname`,`admin`,`page_number`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", native, SqlText(ListView1.Items(i).SubItems(2).Text), "", "", "ล่าง", tmpShopID, DateA, txtcust, pagenumber)
                            connect(sql)

                        End If

                    End If
                    ' The third amount adds one more insert after the ones above. For two-digit
                    ' numbers it uses the "โต๊ด" literal. Example: "25" with 10, 20 and 5 gives
                    ' two inserts in total.
                    If native.Length = 2 And Not ListView1.Items(i).SubItems(3).Text = "" Then
                        'ตัวโต๊ด(เลข 2 ตัว) 
                        DateA = Format(Date.Now, "dd/MM/yyyy kk:mm:ss" & RANDOM_ALL())
                        sql = String.Format("INSERT INTO `lotteríes` (`number`,`pay`,`pay_tod`,`pay_down`,`custshow`,`created`,`shopname`,`admin`,`page_number`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", native, SqlText(ListView1.Items(i).SubItems(3).Text), "", "", "โต๊ด", tmpShopID, DateA, txtcust, pagenumber)
                        connect(sql)

                    End If

                    ' For three-digit numbers the third amount goes in the same shape as the
                    ' combined row, with pay "0", marker "-" and the amount in the position the
                    ' second amount uses above. Example: "123" with 10, "", 5 gives the upper
                    ' insert plus this one.
                    If native.Length = 3 And Not ListView1.Items(i).SubItems(3).Text = "" Then
                        'ตัวโต๊ด(หลักร้อย) 
                        DateA = Format(Date.Now, "dd/MM/yyyy kk:mm:ss" & RANDOM_ALL())
                        sql = String.Format("INSERT INTO `lotteríes` (`number`,`pay`,`pay_tod`,`pay_down`,`custshow`,`created`,`shopname`,`admin`,`page_number`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", native, "0", "-", SqlText(ListView1.Items(i).SubItems(3).Text), "บน", tmpShopID, DateA, txtcust, pagenumber)
                        connect(sql)

                    End If

                End If

            End If
            ProgressBarX1.Value += 1
            ListView1.EnsureVisible(i)
            Application.DoEvents()
        Next
        ' After every statement has been sent, the list is emptied and IS_OK is set before
        ' closing, so a caller sees True only after a full pass.
        ListView1.Items.Clear()
        ProgressBarX1.Value = 0
        PanelEx2.Visible = False
        frmMain1.Cursor = Cursors.Default

        MessageBox.Show("กระบวนการทำงานสำเร็จ")
        IS_OK = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Public result flag. Load resets it to False, and only a completed save sets it to True.
    ''' </summary>
    Public IS_OK As Boolean = False

    Private Sub frmImportExcelDataManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        IS_OK = False
        ListView1.Items.Clear()
        ' Starts with every customer. When a person filter applies, the query below replaces this
        ' result.
        A_CUST = connect("SELECT * FROM  customers  ORDER BY id ASC")

        ' Builds an OR list over up to ten showperson values. A value equal to the fixed sentinel
        ' string is left out. Example: values A and B with the rest at the sentinel give "WHERE 1
        ' = 1  AND ( showperson = 'A' OR showperson = 'B' )". The parenthesis opened here is
        ' closed in the final query.
        If Not รหัสบุคคลแสดง = "None" Then
            Dim sqlw As String = " AND ( showperson = '" & SqlText(รหัสบุคคลแสดง) & "'"
            If Not รหัสบุคคลแสดง2 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง2) & "'"
            End If
            If Not รหัสบุคคลแสดง3 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง3) & "'"
            End If
            If Not รหัสบุคคลแสดง4 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง4) & "'"
            End If
            If Not รหัสบุคคลแสดง5 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง5) & "'"
            End If
            If Not รหัสบุคคลแสดง6 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง6) & "'"
            End If
            If Not รหัสบุคคลแสดง7 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง7) & "'"
            End If
            If Not รหัสบุคคลแสดง8 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง8) & "'"
            End If
            If Not รหัสบุคคลแสดง9 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง9) & "'"
            End If
            If Not รหัสบุคคลแสดง10 = "无所谓" Then
                sqlw = sqlw & " OR showperson = '" & SqlText(รหัสบุคคลแสดง10) & "'"
            End If

            A_CUST = connect("SELECT * FROM  customers WHERE 1 = 1 " & sqlw & " )")

        End If

        'load customer 
        ComboBoxcust.Items.Clear()
        For i As Integer = 0 To A_CUST.Tables(0).Rows.Count - 1
            ' Combo text is custshow, " <" and shopname. Code that needs the customer name reads
            ' it from A_CUST by index instead of parsing this text.
            ComboBoxcust.Items.Add(A_CUST.Tables(0).Rows(i).Item("custshow") & " <" & A_CUST.Tables(0).Rows(i).Item("shopname"))

        Next
        ' Pastes the current clipboard as soon as the form opens, so the list fills without a key
        ' press.
        ButtonX5_Click(Nothing, Nothing)

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Opens the sample spreadsheet stored under the folder in Path with the program the shell
        ' links to that file type.
        System.Diagnostics.Process.Start(Path & "\sampleEx1.xls")


    End Sub


    ''' <summary>
    ''' Turns clipboard CSV text into a DataTable. The first line fixes the column count, and each
    ''' later line fills its columns by position. Any exception here, including one from
    ''' ReadFromDataGrid, is caught and shown as a single paste-failure message.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Dim ColumnCount As Integer
        DataGridView1.DataSource = Nothing
        Try
            Dim clipBoardData As System.Windows.Forms.IDataObject = Clipboard.GetDataObject
            If Not clipBoardData Is Nothing Then
                If clipBoardData.GetDataPresent(DataFormats.CommaSeparatedValue) Then
                    Dim sReader As New System.IO.StreamReader(CType(clipBoardData.GetData(DataFormats.CommaSeparatedValue), IO.Stream))
                    Dim sText As String = ""

                    Dim DT As New DataTable
                    DT.TableName = "Excel1"
                    Dim tempDataTable As DataTable = DT
                    ' Reading stops when Peek returns 0 or -1, so end of stream ends the loop.
                    Do While sReader.Peek > 0
                        ColumnCount = 0
                        sText = sReader.ReadLine()
                        Dim aryTextSplit() As String = sText.Split(",".ToCharArray)

                        ' Columns are created only from the first line. A later line with more
                        ' fields throws on the extra index and is caught below. A shorter line
                        ' leaves its trailing cells empty.
                        If tempDataTable.Columns.Count <= 0 Then
                            For Dc As Integer = 0 To aryTextSplit.GetUpperBound(0)
                                tempDataTable.Columns.Add()
                            Next
                            ColumnCount = 0
                        End If
                        Dim tempDataRow As DataRow = tempDataTable.NewRow()

                        For Dr As Integer = 0 To aryTextSplit.GetUpperBound(0)
                            tempDataRow(ColumnCount) = aryTextSplit.GetValue(ColumnCount)
                            ColumnCount += 1
                        Next
                        ColumnCount = 0
                        tempDataTable.Rows.Add(tempDataRow)
                        tempDataRow = Nothing

                    Loop
                    sReader.Close()
                    DataGridView1.DataSource = tempDataTable
                    ReadFromDataGrid()
                Else
                    MessageBox.Show("ไม่พบข้อมูลในคลิปบอร์ดที่สามารถวางTextได้")
                End If
            Else
                MessageBox.Show("ไม่ข้อมูลในคลิปบอร์ด")

            End If

        Catch ex As Exception
            MessageBox.Show("ไม่สามารถวางข้อมูลจากCilpboardได้", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    ''' <summary>
    ''' Picks the column layout, copies grid rows into ListView1 with validation, then updates the
    ''' totals and the page.
    ''' </summary>
    Sub ReadFromDataGrid()
        Dim tmppingpong As String = ""
        If Not DataGridView1.Rows.Count = 0 Then

            ' Cell (2,0) of the first row is passed through Form_เข้ารหัส.Encrypt1 with an empty
            ' key and compared with two fixed results. A match selects the layout and treats that
            ' first row as a header.
            tmppingpong = DataGridView1.Item(2, 0).Value
        End If

        tmppingpong = Form_เข้ารหัส.Encrypt1(tmppingpong, "")
        If tmppingpong = "test001" Then
            RadioButton1.Checked = True
            RadioButton2.Checked = False

        ElseIf tmppingpong = "test002" Then
            RadioButton1.Checked = False
            RadioButton2.Checked = True

        Else
            tmppingpong = ""
            ' With no match, the user picks the layout. ReturnVAL -1 cancels before the list is
            ' cleared, so the earlier rows stay. A value other than -1, 1 or 2 keeps the current
            ' radio choice.
            FormSelectTypeExcel.ShowDialog()
            If FormSelectTypeExcel.ReturnVAL = -1 Then

                frmMain1.Cursor = Cursors.Default

                PanelEx2.Visible = False
                ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee

                Application.DoEvents()
                Exit Sub
            ElseIf FormSelectTypeExcel.ReturnVAL = 1 Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            ElseIf FormSelectTypeExcel.ReturnVAL = 2 Then
                RadioButton1.Checked = False
                RadioButton2.Checked = True

            End If

        End If

        ListView1.Items.Clear()

        Dim i As Integer
        Dim Ycount As Integer = 0
        Dim Ncount As Integer = 0
        Dim tmpint As Integer = 0

        ' A recognised marker row is skipped by starting at row 1. A dialog choice keeps
        ' tmppingpong empty, so row 0 is imported.
        If Not tmppingpong = "" Then
            tmpint = 1
        End If

        For i = tmpint To DataGridView1.Rows.Count - 1


            Dim tmpStr0 As String = ""
            Dim tmpStr1 As String = ""
            Dim tmpStr2 As String = ""
            Dim tmpStr3 As String = ""

            ' The first layout reads columns 0 to 3 as number, first, second and third amount. The
            ' other layout swaps columns 2 and 3. A grid with fewer than four columns throws here.
            If RadioButton1.Checked Then
                tmpStr0 = CType(DataGridView1.Item(0, i).Value, String)
                tmpStr1 = CType(DataGridView1.Item(1, i).Value, String)
                tmpStr2 = CType(DataGridView1.Item(2, i).Value, String)
                tmpStr3 = CType(DataGridView1.Item(3, i).Value, String)

            Else
                tmpStr0 = CType(DataGridView1.Item(0, i).Value, String)
                tmpStr1 = CType(DataGridView1.Item(1, i).Value, String)
                tmpStr3 = CType(DataGridView1.Item(2, i).Value, String)
                tmpStr2 = CType(DataGridView1.Item(3, i).Value, String)

            End If

            If tmpStr0 = "" Then
                Continue For
            End If
            With ListView1
                Dim tmpI As Integer = .Items.Count
                ' Spaces are removed from the number only. Amounts keep their text, and checkData
                ' judges them as they are.
                .Items.Add(tmpStr0.Replace(" ", ""))

                .Items(tmpI).SubItems.Add(tmpStr1)

                .Items(tmpI).SubItems.Add(tmpStr2)
                .Items(tmpI).SubItems.Add(tmpStr3)
                If checkData(tmpStr0.Replace(" ", ""), tmpStr1, tmpStr2, tmpStr3) Then
                    Ycount += 1

                Else
                    Ncount += 1
                    ' Red is the only invalid marker. SumAll and ButtonX4 both skip rows by this
                    ' colour.
                    .Items(tmpI).ForeColor = Color.Red

                End If
                ' Sub-item 4 holds the reason text, which is empty for valid rows.
                .Items(tmpI).SubItems.Add(N_ERROR)
            End With

        Next

        Label3.Text = "ถูกต้อง " & CType(Ycount, String) & " รายการ"
        Label7.Text = "ไม่ถูกต้อง " & CType(Ncount, String) & " รายการ"
        SumAll()
        If ComboBoxcust.SelectedIndex >= 0 Then
            loadPage()
        End If
    End Sub
    ''' <summary>
    ''' Adds every amount of the non-red rows. Example: one row with 10 and 20 and another with 5
    ''' gives "รวมยอด : 35 บาท". loadPage parses this label back, so its prefix and suffix must stay
    ''' in step with the Replace calls there.
    ''' </summary>
    Sub SumAll()

        Dim All As Decimal = 0

        For i As Integer = 0 To ListView1.Items.Count - 1
            If Not ListView1.Items(i).ForeColor = Color.Red Then

                If Not ListView1.Items(i).SubItems(1).Text = "" Then
                    All += CDec(ListView1.Items(i).SubItems(1).Text)
                End If
                If Not ListView1.Items(i).SubItems(2).Text = "" Then
                    All += CDec(ListView1.Items(i).SubItems(2).Text)
                End If
                If Not ListView1.Items(i).SubItems(3).Text = "" Then
                    All += CDec(ListView1.Items(i).SubItems(3).Text)
                End If

            End If

        Next

        Label9.Text = "รวมยอด : " & CType(All, String) & " บาท"
    End Sub

    Private Sub ComboBoxcust_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxcust.SelectedIndexChanged

        loadPage()
    End Sub
    ''' <summary>
    ''' Sets the next page number and enables or disables saving against the customer's limit. If
    ''' anything throws, such as no selection or an unparsable total, the page becomes "1" and the
    ''' save button keeps its state.
    ''' </summary>
    Sub loadPage()
        Try
            Dim txtcust As String = CType(A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex).Item("custshow"), String)
            Dim dascf As DataSet = connect("SELECT * FROM  lotteríes Where qrun like '" & SqlText(txtcust) & "'")
            Dim TMPV As Integer = 0

            For i As Integer = 0 To dascf.Tables(0).Rows.Count - 1
                ' Takes the largest floored page_number among the customer's rows. Example: 1, 2.5
                ' and 3 give 3, so the box shows "4". With no rows it shows "1".
                TMPV = Math.Max(TMPV, Math.Floor(CDec(dascf.Tables(0).Rows(i).Item("page_number"))))

            Next
            TextBoxPage.Text = CType(TMPV + 1, String)


            Dim TMP As Decimal = 0

            TMP = CheckPriceAmountThai_Cust(txtcust)


            ' The total is read back from Label9 by stripping its prefix, suffix, commas and
            ' spaces. If it exceeds the amount from CheckPriceAmountThai_Cust, the save button
            ' stays disabled until a later call finds it within the limit.
            If (CType(Label9.Text.Replace("รวมยอด : ", "").Replace(" บาท", "").Replace(",", "").Replace(" ", ""), Decimal) > TMP) Then
                MessageBox.Show("ยอดรวมแทง เกิน ยอดที่กำหนดไว้", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonX4.Enabled = False
                Exit Sub
            Else
                ButtonX4.Enabled = True
            End If
        Catch
            TextBoxPage.Text = CType(1, String)

        End Try

    End Sub
End Class
