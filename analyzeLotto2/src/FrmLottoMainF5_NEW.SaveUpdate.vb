' Saves the form's figures to MySQL, but only when at least one of nine key text boxes holds text.
' When one does, it counts the filled grid rows, inserts a header row into f5 with two amounts
' parsed from the form, then rewrites the matching f5_detail row with nearly every field on the
' form. SAVEupdate drives the whole path, and SqlText escapes each text value before it is joined
' into the SQL strings passed to connect. The insert must run before the update because the
' update's key uses F5_ID, read after the insert, together with Branch_ID. A busy panel and wait
' cursor frame the work and are reset at the end.
Imports MySql.Data.MySqlClient

Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub SAVEupdate()
        ' Moving focus to ButtonX1 and then to the grid makes the previously focused control lose
        ' focus, so its Leave and validation events run before any value is read.
        ButtonX1.Focus()
        DataGridView1.Focus()
        ' The panel is shown and DoEvents lets the form repaint it before the blocking database
        ' work starts; it is hidden again at the end.
        PanelEx3.Visible = True
        System.Windows.Forms.Application.DoEvents()

        Cursor = Cursors.WaitCursor
        ' SUMGRID runs before anything is read, so the values saved below are those on the form
        ' after it returns.
        Call SUMGRID()
        Dim _F5_ID As Integer
        Dim senddetail As String


        ' This gate controls the whole save: at least one of these nine boxes must be non-empty.
        ' Other boxes such as TextB3 or TextW5 do not count here. If all nine are empty, nothing
        ' is written and the method only undoes the busy state.
        Dim flag_product As Boolean = TextB1.Text <> "" Or TextB2.Text <> "" Or TextW1.Text <> "" Or TextW2.Text <> "" _
        Or TextW3.Text <> "" Or TextW4.Text <> "" Or TextW6.Text <> "" Or TextW7.Text <> "" Or TextW8.Text <> ""

        If flag_product = True Then
            Dim i As Integer, num As Integer = 0
            ' Counts grid rows that have any value in columns 1 to 18; column 0 is not checked.
            ' CStr of a Nothing cell gives an empty string, so empty cells count as blank.
            ' Example: 10 rows where only rows 0, 2 and 5 hold data give num = 3, which is saved
            ' as F5_DETAIL_COUNT. flag_product is reused as scratch from here on and gates nothing
            ' more.
            For i = 0 To DataGridView1.Rows.Count - 1
                flag_product = CStr(DataGridView1.Rows(i).Cells(1).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(2).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(3).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(4).Value) <> "" _
                  Or CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(7).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(8).Value) <> "" _
                  Or CStr(DataGridView1.Rows(i).Cells(9).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(10).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(11).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(12).Value) <> "" _
                  Or CStr(DataGridView1.Rows(i).Cells(13).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(14).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(15).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(16).Value) <> "" _
                  Or CStr(DataGridView1.Rows(i).Cells(17).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(18).Value) <> ""

                If flag_product = True Then
                    num = num + 1
                End If

            Next

            ' Both amounts default to 0 and are converted only when IsNumeric accepts the text, so
            ' a blank or non-numeric entry stores 0 in f5 rather than failing; for example '250'
            ' becomes 250 and 'abc' stays 0.
            Dim pay1, debt_old As Decimal
            pay1 = 0
            debt_old = 0

            flag_product = IsNumeric(จ่ายก่อน.Text)
            If flag_product Then
                pay1 = จ่ายก่อน.Text
            End If

            flag_product = IsNumeric(ค้างเก่า.Text)
            If flag_product Then
                debt_old = ค้างเก่า.Text
            End If

            ' The header row is written first: pay1 and debt_old go into f5, linked to F5_ID. The
            ' numbers are quoted and joined into the SQL text directly.
            connect("insert into f5(F5_pay1,F5_debt_old,F5_F3_ID) values('" & pay1 & "','" & debt_old & "','" & F5_ID & "')")
            ' The update below keys on this copy of F5_ID together with Branch_ID, and it is taken
            ' after the insert has run.
            _F5_ID = F5_ID


            ' Builds one UPDATE that overwrites every listed column of the matching f5_detail row.
            ' Each form text passes through SqlText so any quote in it stays inside its literal.
            senddetail = "update f5_detail set "
            senddetail = senddetail & "F5_TEXT_BELOW1='" & SqlText(TextB1.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW2='" & SqlText(TextB2.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW3='" & SqlText(TextB3.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW4='" & SqlText(TextB4.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW5='" & SqlText(TextB5.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW6='" & SqlText(TextB6.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW7='" & SqlText(TextB7.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW8='" & SqlText(TextB8.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW9='" & SqlText(TextB9.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW10='" & SqlText(TextB10.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_BELOW11='" & SqlText(TextB11.Text) & "'"

            senddetail = senddetail & ",F5_TEXT_TOP1='" & SqlText(TextW1.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP2='" & SqlText(TextW2.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP3='" & SqlText(TextW3.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP4='" & SqlText(TextW4.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP5='" & SqlText(TextW5.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP6='" & SqlText(TextW6.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP7='" & SqlText(TextW7.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP8='" & SqlText(TextW8.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP9='" & SqlText(TextW9.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP10='" & SqlText(TextW10.Text) & "'"
            senddetail = senddetail & ",F5_TEXT_TOP11='" & SqlText(TextW11.Text) & "'"
            ' F5_TEXT_ID takes the F5_NAME value, not a text box.
            senddetail = senddetail & ",F5_TEXT_ID='" & SqlText(F5_NAME) & "'"


            ' P1 to P11 and W1 to W11 columns take the p1..p11 and W1..W11 boxes, index for index.
            senddetail = senddetail & ",P1='" & SqlText(p1.Text) & "'"
            senddetail = senddetail & ",P2='" & SqlText(p2.Text) & "'"
            senddetail = senddetail & ",P3='" & SqlText(p3.Text) & "'"
            senddetail = senddetail & ",P4='" & SqlText(p4.Text) & "'"
            senddetail = senddetail & ",P5='" & SqlText(p5.Text) & "'"
            senddetail = senddetail & ",P6='" & SqlText(p6.Text) & "'"
            senddetail = senddetail & ",P7='" & SqlText(p7.Text) & "'"
            senddetail = senddetail & ",P8='" & SqlText(p8.Text) & "'"
            senddetail = senddetail & ",P9='" & SqlText(p9.Text) & "'"
            senddetail = senddetail & ",P10='" & SqlText(p10.Text) & "'"
            senddetail = senddetail & ",P11='" & SqlText(p11.Text) & "'"

            senddetail = senddetail & ",W1='" & SqlText(W1.Text) & "'"
            senddetail = senddetail & ",W2='" & SqlText(W2.Text) & "'"
            senddetail = senddetail & ",W3='" & SqlText(W3.Text) & "'"
            senddetail = senddetail & ",W4='" & SqlText(W4.Text) & "'"
            senddetail = senddetail & ",W5='" & SqlText(W5.Text) & "'"
            senddetail = senddetail & ",W6='" & SqlText(W6.Text) & "'"
            senddetail = senddetail & ",W7='" & SqlText(W7.Text) & "'"
            senddetail = senddetail & ",W8='" & SqlText(W8.Text) & "'"
            senddetail = senddetail & ",W9='" & SqlText(W9.Text) & "'"
            senddetail = senddetail & ",W10='" & SqlText(W10.Text) & "'"
            senddetail = senddetail & ",W11='" & SqlText(W11.Text) & "'"


            ' P*_AMT boxes feed the sale amounts and W*_AMT boxes feed the pay amounts, matched by
            ' index.
            senddetail = senddetail & ",F5_AMT_SALE1='" & SqlText(P1_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE2='" & SqlText(P2_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE3='" & SqlText(P3_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE4='" & SqlText(P4_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE5='" & SqlText(P5_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE6='" & SqlText(P6_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE7='" & SqlText(P7_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE8='" & SqlText(P8_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE9='" & SqlText(P9_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE10='" & SqlText(P10_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_SALE11='" & SqlText(P11_AMT.Text) & "'"

            senddetail = senddetail & ",F5_AMT_PAY1='" & SqlText(W1_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY2='" & SqlText(W2_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY3='" & SqlText(W3_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY4='" & SqlText(W4_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY5='" & SqlText(W5_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY6='" & SqlText(W6_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY7='" & SqlText(W7_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY8='" & SqlText(W8_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY9='" & SqlText(W9_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY10='" & SqlText(W10_AMT.Text) & "'"
            senddetail = senddetail & ",F5_AMT_PAY11='" & SqlText(W11_AMT.Text) & "'"

            senddetail = senddetail & ",F5_DETAIL_SALE='" & SqlText(ยอดซื้อ.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY='" & SqlText(ยอดถูก.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_END='" & SqlText(เก็บหรือจ่ายข้อความ.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_END_BAHT='" & SqlText(เก็บจ่ายบาท.Text) & "'"

            ' จ่ายก่อน and ค้างเก่า are stored here again as raw text, alongside the parsed
            ' numbers written to f5 above.
            senddetail = senddetail & ",F5_DETAIL_PAY1='" & SqlText(จ่ายก่อน.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY2='" & SqlText(จ่ายพิเศษ.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY_LOST='" & SqlText(ยอดตก.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY_DEBT_OLD='" & SqlText(ค้างเก่า.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY_TOTAL='" & SqlText(รวมยอด.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY_PAY_FOR='" & SqlText(ชำระ.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY_PAY_USR='" & SqlText(ผู้รับเงิน.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY_LOST_NEW='" & SqlText(สูญเสีย.Text) & "'"
            senddetail = senddetail & ",F5_DETAIL_PAY_REMAIN='" & SqlText(คงเหลือ.Text) & "'"
            ' num is an Integer, so it is joined without SqlText; the closing quote is added on
            ' the next line, giving for example F5_DETAIL_COUNT='3'.
            senddetail = senddetail & ",F5_DETAIL_COUNT='" & num
            senddetail = senddetail & "'"


            ' Branch_ID and _F5_ID are joined unquoted. If no row has both values, the UPDATE
            ' changes nothing and no detail row is created here.
            senddetail = senddetail & " where F5_DETAIL_BILL =" & Branch_ID & " and F5_DETAIL_F5_ID =" & _F5_ID


            Call connect(senddetail)
        End If


        ' Runs whether or not the save happened, undoing the busy state set at the top; DoEvents
        ' lets the panel disappear at once.
        PanelEx3.Visible = False
        Cursor = Cursors.Default
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing, otherwise the text with MySqlHelper escaping applied,
    ''' so a quote or backslash in the input is escaped and cannot end the surrounding single-quoted
    ''' literal.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

End Class
