' Saves the form's current entry back to the database, with every statement built as a string and
' run through connect. SAVE deletes the F5_Lotto_DETAIL and F5_Lotto_DETAIL_A rows filed under the
' previous EditID and updates two amounts on the F5_Lotto header row. It then takes a fresh id
' from get_id and inserts one F5_Lotto_DETAIL row from the form's text boxes. After that it
' inserts one F5_Lotto_DETAIL_A row per grid row, all linked by that new id. EditID is the state
' shared across saves: it is replaced by the new id, so the next SAVE deletes exactly what this
' one wrote. EscapeSqlText prepares every text value placed between quotes in these statements.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Runtime.InteropServices
Imports ADODB
Imports System.Data.OleDb

Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Makes a string fit to sit between single quotes in the concatenated SQL. A Nothing input
    ''' becomes an empty string, so the caller's quotes still produce '' and not a broken literal.
    ''' Backslashes are doubled as well as quotes because the statements use MySQL-style syntax
    ''' (backtick identifiers, sysdate()), where a backslash inside a literal starts an escape.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' Example: It's becomes It''s and a\b becomes a\\b, so each reads back as the original
        ' text once the server parses the literal.
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds the saved entry from scratch rather than updating it in place. Old detail rows are
    ''' removed, then new ones are written under a new id, and the grid is read twice: once to count
    ''' rows, once to insert them.
    ''' </summary>
    Public Sub SAVE()
        ' Moving focus to the button and back takes it off the grid, and DataGridView commits a
        ' cell that is still being edited when it loses focus. Without this, the last typed value
        ' would not be in the cell when it is read below.
        ButtonX1.Focus()        'กันเบิ้ล
        DataGridView1.Focus()
        ' The progress panel and wait cursor are shown first, and DoEvents lets the panel paint
        ' before the long run of statements blocks the UI thread.
        PanelEx3.Visible = True
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        ' SUMGRID runs before any text box or grid cell is read, so whatever it refreshes is
        ' already in place when the statements are built.
        SUMGRID()


        ' Both detail tables are cleared by the id of the previous save, not by F5_ID. EditID must
        ' therefore still hold the id written last time, or the old rows stay in the tables next
        ' to the new ones.
        connect("delete from F5_Lotto_DETAIL where F5_Lotto_DETAIL_ref= " & EditID)
        connect("delete from F5_Lotto_DETAIL_A where F5_Lotto_DETAIL_ref= " & EditID)
        ' The bar's maximum is the full row count, because the insert loop below steps it once per
        ' row, skipped or not, and so ends exactly at Maximum.
        ProgressBarX1.Maximum = DataGridView1.Rows.Count
        ProgressBarX1.Value = 0

        Dim Count_Row_F5 As Integer = 0
        ' Counts rows with text in any of cells 1 to 18; CStr turns an unset cell (Nothing) into
        ' "", so such cells count as empty. VB's Or does not short-circuit, so all 18 cells are
        ' read for every row.
        For index As Integer = 0 To DataGridView1.Rows.Count - 1


            If CStr(DataGridView1.Rows(index).Cells(1).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(2).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(3).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(4).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(5).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(6).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(7).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(8).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(9).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(10).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(11).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(12).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(13).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(14).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(15).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(16).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(17).Value) <> "" _
                Or CStr(DataGridView1.Rows(index).Cells(18).Value) <> "" Then

            Else
                Continue For
            End If
            ' The count is stored in cntr and need not equal the number of F5_Lotto_DETAIL_A rows.
            ' Example: in five rows where row 2 is blank and row 5 is the empty last row, the
            ' count is 3 but the insert loop writes 4 rows, because only the last row is ever
            ' skipped there.
            Count_Row_F5 += 1
        Next



        Dim paybefore As Decimal = 0
        Dim expect As Decimal = 0


        ' Text that IsNumeric rejects, such as an empty box or letters, leaves the amount at 0, so
        ' the header update below always gets a number.
        If IsNumeric(จ่ายก่อน.Text) Then paybefore = CDec(จ่ายก่อน.Text)

        If IsNumeric(ค้างเก่า.Text) Then expect = CDec(ค้างเก่า.Text)
        ' The two decimals are concatenated unquoted, so they go to the header row as numeric
        ' literals keyed by F5_ID.
        connect("update F5_Lotto set amt_bf=" & paybefore & ",TOTAL_AMT_OVER=" & expect & " where F5_Lotto_ref= " & F5_ID)

        Dim tempid As Integer
        ' A new detail id is taken for this save, and EditID is moved onto it so that the deletes
        ' at the top of the next SAVE target these rows.
        tempid = get_id("F5_Lotto_DETAIL", "F5_Lotto_DETAIL_ref")
        EditID = tempid

        Dim SQLDetail As String
        ' The detail statement lists its columns first and then its values. Every value drawn from
        ' a text box is escaped and quoted as text, whatever the column's type.
        SQLDetail = "INSERT INTO F5_Lotto_DETAIL"
        SQLDetail = SQLDetail & " ("
        SQLDetail = SQLDetail & "F5_Lotto_DETAIL_ref"
        SQLDetail = SQLDetail & ",F5_Lotto_ref"
        SQLDetail = SQLDetail & ",F5_lotto_name"

        SQLDetail = SQLDetail & ",W1"
        SQLDetail = SQLDetail & ",W2"
        SQLDetail = SQLDetail & ",W3"
        SQLDetail = SQLDetail & ",W4"
        SQLDetail = SQLDetail & ",W6"
        SQLDetail = SQLDetail & ",W7"
        SQLDetail = SQLDetail & ",W8"
        SQLDetail = SQLDetail & ",W5"
        SQLDetail = SQLDetail & ",W9"
        SQLDetail = SQLDetail & ",W10"
        SQLDetail = SQLDetail & ",W11"


        SQLDetail = SQLDetail & ",B1"
        SQLDetail = SQLDetail & ",B2"
        SQLDetail = SQLDetail & ",B3"
        SQLDetail = SQLDetail & ",B4"
        SQLDetail = SQLDetail & ",B6"
        SQLDetail = SQLDetail & ",B7"
        SQLDetail = SQLDetail & ",B8"
        SQLDetail = SQLDetail & ",B5"
        SQLDetail = SQLDetail & ",B9"
        SQLDetail = SQLDetail & ",B10"
        SQLDetail = SQLDetail & ",B11"

        SQLDetail = SQLDetail & ",W1_num"
        SQLDetail = SQLDetail & ",W2_num"
        SQLDetail = SQLDetail & ",W3_num"
        SQLDetail = SQLDetail & ",W4_num"
        SQLDetail = SQLDetail & ",W6_num"
        SQLDetail = SQLDetail & ",W7_num"
        SQLDetail = SQLDetail & ",W8_num"
        SQLDetail = SQLDetail & ",W5_num"
        SQLDetail = SQLDetail & ",W9_num"
        SQLDetail = SQLDetail & ",W10_num"
        SQLDetail = SQLDetail & ",W11_num"


        SQLDetail = SQLDetail & ",P1_num"
        SQLDetail = SQLDetail & ",P2_num"
        SQLDetail = SQLDetail & ",P3_num"
        SQLDetail = SQLDetail & ",P4_num"
        SQLDetail = SQLDetail & ",P6_num"
        SQLDetail = SQLDetail & ",P7_num"
        SQLDetail = SQLDetail & ",P8_num"
        SQLDetail = SQLDetail & ",P5_num"
        SQLDetail = SQLDetail & ",P9_num"
        SQLDetail = SQLDetail & ",P10_num"
        SQLDetail = SQLDetail & ",P11_num"


        SQLDetail = SQLDetail & ",sum_price"
        SQLDetail = SQLDetail & ",sum_win"
        SQLDetail = SQLDetail & ",remark"
        SQLDetail = SQLDetail & ",F5_type"
        SQLDetail = SQLDetail & ",L1"
        SQLDetail = SQLDetail & ",CarLoss"
        SQLDetail = SQLDetail & ",BuyBefore"
        SQLDetail = SQLDetail & ",L2"
        SQLDetail = SQLDetail & ",SumGrid"
        ' over is wrapped in backticks so the server reads it as a column name and not as the
        ' keyword.
        SQLDetail = SQLDetail & ",`over`"
        SQLDetail = SQLDetail & ",TOTAL_AMT"
        SQLDetail = SQLDetail & ",PAY"
        SQLDetail = SQLDetail & ",F5_Reciever"
        SQLDetail = SQLDetail & ",LOSS"
        SQLDetail = SQLDetail & ",last_amt"

        ' cntr receives Count_Row_F5, the number of grid rows with data in cells 1 to 18.
        SQLDetail = SQLDetail & ",cntr"  'จำนวนแถวข้อมูล
        SQLDetail = SQLDetail & ",Branch_ID"

        SQLDetail = SQLDetail & ",save_date"
        SQLDetail = SQLDetail & ",update_date"
        SQLDetail = SQLDetail & ")"
        SQLDetail = SQLDetail & " Values "
        SQLDetail = SQLDetail & "("
        SQLDetail = SQLDetail & tempid
        SQLDetail = SQLDetail & "," & F5_ID
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(F5_NAME) & "'"


        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW1.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW2.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW3.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW4.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW6.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW7.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW8.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW5.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW9.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW10.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextW11.Text) & "'"

        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB1.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB2.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB3.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB4.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB6.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB7.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB8.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB5.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB9.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB10.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(TextB11.Text) & "'"

        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W1.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W2.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W3.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W4.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W6.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W7.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W8.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W5.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W9.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W10.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W11.Text) & "'"

        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p1.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p2.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p3.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p4.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p6.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p7.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p8.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p5.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p9.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p10.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(p11.Text) & "'"

        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W1_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W2_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W3_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W4_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W6_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W7_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W8_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W5_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W9_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W10_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(W11_AMT.Text) & "'"

        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P1_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P2_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P3_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P4_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P6_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P7_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P8_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P5_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P9_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P10_AMT.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(P11_AMT.Text) & "'"

        SQLDetail = SQLDetail & ",'" & EscapeSqlText(ยอดซื้อ.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(ยอดถูก.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(เก็บหรือจ่ายข้อความ.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(เก็บจ่ายบาท.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(จ่ายก่อน.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(จ่ายพิเศษ.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(ยอดตก.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(ค้างเก่า.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(รวมยอด.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(ชำระ.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(ผู้รับเงิน.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(สูญเสีย.Text) & "'"
        SQLDetail = SQLDetail & ",'" & EscapeSqlText(คงเหลือ.Text) & "'"

        ' The row count and Branch_ID go in unquoted as numbers, and sysdate() is evaluated by the
        ' server when the statement runs, filling both save_date and update_date.
        SQLDetail = SQLDetail & "," & Count_Row_F5
        SQLDetail = SQLDetail & "," & Branch_ID
        SQLDetail = SQLDetail & ",sysdate(),sysdate()"
        SQLDetail = SQLDetail & ")"
        connect(SQLDetail)

        ' Writes one F5_Lotto_DETAIL_A row per grid row, each tied to the detail row just inserted
        ' through tempid.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            Dim bExitLoop As Boolean = False
            ' Only the last row can be skipped, and only when cells 1 to 11 are all empty. Blank
            ' rows earlier in the grid are still inserted. A last row whose only data sits in
            ' cells 12 to 22 is still skipped.
            If i = DataGridView1.Rows.Count - 1 Then
                If CStr(DataGridView1.Rows(i).Cells(1).Value) = "" And CStr(DataGridView1.Rows(i).Cells(2).Value) = "" And CStr(DataGridView1.Rows(i).Cells(3).Value) = "" And CStr(DataGridView1.Rows(i).Cells(4).Value) = "" And CStr(DataGridView1.Rows(i).Cells(5).Value) = "" And CStr(DataGridView1.Rows(i).Cells(6).Value) = "" And CStr(DataGridView1.Rows(i).Cells(7).Value) = "" And CStr(DataGridView1.Rows(i).Cells(8).Value) = "" And CStr(DataGridView1.Rows(i).Cells(9).Value) = "" And CStr(DataGridView1.Rows(i).Cells(10).Value) = "" And CStr(DataGridView1.Rows(i).Cells(11).Value) = "" Then
                    bExitLoop = True
                End If

            End If

            If Not bExitLoop Then

                Dim SQLDetail_A As String
                SQLDetail_A = "INSERT INTO F5_Lotto_DETAIL_A"
                SQLDetail_A += " ("
                SQLDetail_A += "F5_Lotto_DETAIL_ref"
                SQLDetail_A += ",W1"
                SQLDetail_A += ",B1"
                SQLDetail_A += ",W2"
                SQLDetail_A += ",B2"
                SQLDetail_A += ",W3"
                SQLDetail_A += ",B3"
                SQLDetail_A += ",W4"
                SQLDetail_A += ",B4"
                SQLDetail_A += ",W6"
                SQLDetail_A += ",B6"
                SQLDetail_A += ",W7"
                SQLDetail_A += ",B7"
                SQLDetail_A += ",W8"
                SQLDetail_A += ",B8"
                SQLDetail_A += ",W5"
                SQLDetail_A += ",B5"
                SQLDetail_A += ",W9"
                SQLDetail_A += ",B9"
                SQLDetail_A += ",W10"
                SQLDetail_A += ",B10"
                SQLDetail_A += ",W11"
                SQLDetail_A += ",B11,Branch_ID"
                SQLDetail_A += ")"
                SQLDetail_A += " Values "
                SQLDetail_A += "("
                ' tempid is the same id used for the detail row above, which is what links these
                ' rows to it and what the next save's delete matches.
                SQLDetail_A = SQLDetail_A & tempid
                ' Cells 1 to 22 fill the W/B pairs in column order. Cell 1 goes to W1 and cell 2
                ' to B1, while cells 9 and 10 land in W6 and B6 and cells 15 and 16 in W5 and B5,
                ' following the W6, W7, W8, W5 order of the column list.
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(1).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(2).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(3).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(4).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(5).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(6).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(7).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(8).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(9).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(10).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(11).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(12).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(13).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(14).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(15).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(16).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(17).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(18).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(19).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(20).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(21).Value)) & "'"
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(22).Value)) & "'"

                ' Cell 0 is appended last, so it fills the Branch_ID column that ends the column
                ' list.
                SQLDetail_A = SQLDetail_A & ",'" & EscapeSqlText(CStr(DataGridView1.Rows(i).Cells(0).Value)) & "'"

                SQLDetail_A = SQLDetail_A & ")"
                connect(SQLDetail_A)
            End If
            ' The bar advances for every row, including a skipped last row, and DoEvents keeps the
            ' panel repainting between inserts.
            ProgressBarX1.Value += 1
            Application.DoEvents()
        Next
        ' With everything written, the edit flag is cleared and the progress panel and normal
        ' cursor are restored.
        ISEDIT = False
        PanelEx3.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

End Class
