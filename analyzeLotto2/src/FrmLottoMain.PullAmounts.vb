Imports MySql.Data.MySqlClient

Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Asks for confirmation, then rebuilds this branch's unpay2set rows: one row per customer.
    ''' Each row starts with zeroed counters and copies the same figures from the first row of
    ''' unpay.vresult. The view is refreshed afterwards.
    ''' </summary>
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        ' Pulling is only allowed when Mode is empty. Any other mode shows a message and leaves
        ' before any table is changed.
        If Mode <> "" Then
            MessageBox.Show("ขณะนี้เป็นโหมด " & Mode & vbCrLf & "คุณจะไม่สามารถดึงยอดได้" & vbCrLf & "กรุณา เลือกไตรมาส To Rec ก่อน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The default button is No, so pressing Enter cancels the recalculation.
        If MessageBox.Show("คุณต้องการคำนวนยอดใหม่ หรือไม่?", "ตรวจสอบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Formถามดึงยอด.ShowDialog()
            ' IS_ok is read after the dialog closes. When it isn't True, nothing below runs and no
            ' data changes.
            If Formถามดึงยอด.IS_ok = True Then
                FrmSettings.ShowDialog()
                Me.Cursor = Cursors.WaitCursor
                ' There is no WHERE clause here, so Branch_ID is written into paytype on every row
                ' of set_total.
                connect("UPDATE unpay.set_total SET    paytype='" & Branch_ID & "' ")
                ' This branch's earlier set and summary rows are cleared first, so the loop below
                ' rebuilds them from empty rather than adding duplicates.
                connect("delete from unpay2set  WHERE   unpay2set.Branch2_ID=" & Branch_ID)
                connect("delete from unpay2summary  WHERE   unpay2summary.Branch2_ID=" & Branch_ID)
                ' RadioButton1 chooses the full rebuild. It deletes this branch's members here,
                ' and at the next choice reads customers from every branch, ordered by agent_name.
                ' Otherwise only this branch's customers are read and its members are kept.
                If Formถามดึงยอด.RadioButton1.Checked = True Then
                    connect("delete from member  WHERE   member.Branch_ID=" & Branch_ID)
                End If
                ' Only Rows(0) of this result is used, so every inserted row gets the same money,
                ' tx, limit and number values. The code reads that row without checking, so
                ' vresult needs at least one row.
                Dim dd As DataSet = connect("SELECT * FROM  unpay.vresult ")

                Dim dd_list As DataSet = Nothing

                If Formถามดึงยอด.RadioButton1.Checked Then
                    dd_list = connect("SELECT Member_ID,agent_name,percent ,id,sub,lottery_type_id,pay_mode   From customer  Order by agent_name ")
                Else
                    dd_list = connect("SELECT Member_ID,agent_name,percent ,id,sub,lottery_type_id,pay_mode  From customer Where  Branch_ID='" & Branch_ID & "'  ")
                End If

                Dim FoundId As String
                ' One unpay2set row is inserted for each customer row read above.
                For i = 0 To dd_list.Tables(0).Rows.Count - 1
                    FoundId = ""
                    ' A numeric Member_ID is reused as the member id, so "15" gives FoundId "15".
                    ' CInt rounds, so "15.6" becomes 16. A blank or non-numeric Member_ID leaves
                    ' FoundId empty and falls back to get_id.
                    If IsNumeric(dd_list.Tables(0).Rows(i)("Member_ID")) Then
                        FoundId = CInt(dd_list.Tables(0).Rows(i)("Member_ID"))
                    End If
                    If FoundId = "" Then FoundId = get_id("VoteSetTop", "member")

                    ' If a member already has this ID, a new value from get_id replaces it. After
                    ' the full rebuild's delete, only members of other branches can still match
                    ' here.
                    Dim dd2 As DataSet = connect("SELECT *   From member WHERE ID=" & FoundId)
                    If dd2.Tables(0).Rows.Count <> 0 Then
                        FoundId = get_id("VoteSetTop", "member")
                    End If
                    ' The column list and the VALUES part below are built in the same order. A new
                    ' column needs its value added at the matching position, or every later value
                    ' lands in the wrong column.
                    Dim insert As String = "INSERT INTO `unpay2set`(`ID`,"
                    insert += "`agent_name`,"
                    insert += "`total`,"
                    insert += "`num1_in`,"
                    insert += "`num2_in`,"
                    insert += "`num3_in`,"
                    insert += "`percent`,"
                    insert += "`num21_in`,"
                    insert += "`num22_in`,"
                    insert += "`num23_in`,"
                    insert += "`num24_in`,"
                    insert += "`b2_1`,"
                    insert += "`n2_1`,"
                    insert += "`num25_in`, `num26_in`,"
                    insert += "`money`,"
                    insert += "`tx`,"
                    insert += "`u6`,"
                    insert += "`u7`,"
                    insert += "`u8`,"
                    insert += "`2u`,"
                    insert += "`3bn`,"
                    insert += "`b2`,"
                    insert += "`n2`,"
                    insert += "`id_people`,"
                    insert += "`Branch2_ID`,"
                    insert += "`b3`,"
                    insert += "`m_num`,"
                    insert += "`num1`,"
                    insert += "`num2`,"
                    insert += "`num3`,"
                    insert += "`num4`,"
                    insert += "`num5`,"
                    insert += "`num6`,"
                    insert += "`num7`,"
                    insert += "`num8`,"
                    insert += "`num9`,"
                    insert += "`num10`,"
                    insert += "`num11`,"
                    insert += "`num12`,"
                    insert += "`num13`,"
                    insert += "`num14`,"
                    insert += "`u6_in`,"
                    insert += "`u7_in`,"
                    insert += "`u8_in`,"
                    insert += "`2u_in`,"
                    insert += "`3bn_in`,"
                    insert += "`b3_in`,"
                    insert += "`b2_in`,"
                    insert += "`n2_in`"
                    insert += ")"
                    insert += " VALUES "
                    insert += "("
                    ' The row ID comes from its own get_id call and is separate from FoundId,
                    ' which is stored in id_people.
                    insert &= get_id("VoteSetTop", "id") 'ID
                    ' Text taken from customer goes through EscapeString and is wrapped in double
                    ' quotes inside the statement.
                    insert &= ",""" & MySqlHelper.EscapeString(dd_list.Tables(0).Rows(i)("agent_name").ToString) & """" 'agent_name
                    ' Totals and the _in counters before num25_in start at zero on every rebuild.
                    insert += ",""0""" 'total
                    insert += ",""0""" 'num1_in
                    insert += ",""0""" 'num2_in
                    insert += ",""0""" 'num3_in
                    insert &= ",""" & MySqlHelper.EscapeString(dd_list.Tables(0).Rows(i)("percent").ToString) & """" 'percent
                    insert += ",""0""" 'num21_in
                    insert += ",""0""" 'num22_in
                    insert += ",""0""" 'num23_in
                    insert += ",""0""" 'num24_in
                    insert += ",""0""" 'b2_1
                    insert += ",""0""" 'n2_1
                    insert += "," & 0 'num25_in
                    insert += "," & 0 'num26_in
                    ' These vresult values are appended as they come, without quotes, so they
                    ' reach MySQL exactly as ToString renders them.
                    insert &= "," & dd.Tables(0).Rows(0)("money") 'money
                    insert &= "," & dd.Tables(0).Rows(0)("tx") 'tx
                    insert &= "," & dd.Tables(0).Rows(0)("u6") 'u6
                    insert &= "," & dd.Tables(0).Rows(0)("u7") 'u7
                    insert &= "," & dd.Tables(0).Rows(0)("u8") 'u8
                    insert &= "," & dd.Tables(0).Rows(0)("2u") '2u
                    insert &= "," & dd.Tables(0).Rows(0)("3bn") '3bn
                    insert &= "," & dd.Tables(0).Rows(0)("b2") 'b2
                    insert &= "," & dd.Tables(0).Rows(0)("n2") 'n2
                    ' id_people takes FoundId, which is either the customer's own Member_ID or the
                    ' replacement from get_id.
                    insert += "," & FoundId 'id_people
                    insert += "," & Branch_ID 'Branch2_ID
                    insert &= "," & dd.Tables(0).Rows(0)("b3") 'b3
                    ' m_num keeps the customer's original Member_ID text, even when FoundId was
                    ' replaced, so the two can differ.
                    insert &= ",""" & MySqlHelper.EscapeString(dd_list.Tables(0).Rows(i)("Member_ID").ToString) & """" 'm_num
                    ' num1 to num14 are copied as escaped, quoted text from the same first vresult
                    ' row.
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num1").ToString) & """" 'num1
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num2").ToString) & """" 'num2
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num3").ToString) & """" 'num3
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num4").ToString) & """" 'num4
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num5").ToString) & """" 'num5
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num6").ToString) & """" 'num6
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num7").ToString) & """" 'num7
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num8").ToString) & """" 'num8
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num9").ToString) & """" 'num9
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num10").ToString) & """" 'num10
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num11").ToString) & """" 'num11
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num12").ToString) & """" 'num12
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num13").ToString) & """" 'num13
                    insert += ",""" & MySqlHelper.EscapeString(dd.Tables(0).Rows(0)("num14").ToString) & """" 'num14
                    ' Each _in field holds half of its limit. VB's / operator returns a Double, so
                    ' a u6 of 90 stores "45" and 75 stores "37.5".
                    insert &= ",""" & dd.Tables(0).Rows(0)("u6") / 2 & """" ' u6_in
                    insert &= ",""" & dd.Tables(0).Rows(0)("u7") / 2 & """" ' u7_in
                    insert &= ",""" & dd.Tables(0).Rows(0)("u8") / 2 & """" ' u8_in
                    insert &= ",""" & dd.Tables(0).Rows(0)("2u") / 2 & """" ' 2u_in
                    insert &= ",""" & dd.Tables(0).Rows(0)("3bn") / 2 & """" ' 3bn_in
                    insert &= ",""" & dd.Tables(0).Rows(0)("b3") / 2 & """" ' b3_in
                    insert &= ",""" & dd.Tables(0).Rows(0)("b2") / 2 & """" ' b2_in
                    insert &= ",""" & dd.Tables(0).Rows(0)("n2") / 2 & """" ' n2_in
                    insert += ")"
                    connect(insert)
                Next

                ' The display is refreshed only after every insert has run; ShowRow is given
                ' CurrentRows.
                AllOnly(True)
                CHECKROW(False)
                ShowRow(CurrentRows)

                PanelEx1.Text = "ยอดค้างของกลุ่ม : " & groupname & ""
                ' The wait cursor is reset only on this path. set_cust_doIT runs after the user
                ' closes the completion message.
                Me.Cursor = Cursors.Default
                MessageBox.Show("คำนวนเสร็จแล้ว..ฝากเบอร์ในหน้า ยอดฝาก และ ยอดขาย เรียบร้อยแล้ว", "ตรวจสอบ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                set_cust_doIT()
            End If
        End If
    End Sub
End Class
