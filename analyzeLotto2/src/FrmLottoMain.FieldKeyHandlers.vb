' Handles three kinds of work on the entry form: a batch pass that reopens every f5 record of the
' current branch in edit mode, key handlers that move focus between the entry fields, and a code
' rename plus customer-link lookup for the record shown. The batch pass and the rename both read
' the shared Mode and Branch_ID state. Both go to the database through connect and then refresh
' the form, through set_cust_doIT or through AllOnly, CHECKROW, ShowRow and Button3_Click. In the
' key handlers, Up moves to the previous field and Down or Enter moves to the next. Each handler
' names its two neighbours directly, so moving a field means editing the handlers on both sides of
' it.
Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        RESUMPAGE()
    End Sub
    ''' <summary>
    ''' Can be called from other code as well as from ButtonX11, and it runs the same guards either
    ''' way.
    ''' </summary>
    Public Sub RESUMPAGE()
        ' Any non-empty Mode blocks the pass and returns before chkADDEDIT or the confirmation
        ' prompt.
        If Not Mode = "" Then
            MessageBox.Show("ข้อมูลยังไม่ได้บันทึกในกรอบการคิดล่างสุด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Runs before the confirmation, so its effect happens even if the user then answers No.
        chkADDEDIT()

        Dim Q As DialogResult
        Q = MessageBox.Show("คุณต้องการแก้ไขเลขเจ้ามือทั้งหมดใช่หรือไม่ ?", "แก้ไขเลขเจ้ามือ", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk)
        ' Only Yes continues; No returns without touching the progress panel or the database.
        If Q = Windows.Forms.DialogResult.Yes Then
        Else
            Exit Sub
        End If
        ' The panel and TopMost are reset after the loop, so they stay up for the whole pass.
        PanelEx7.Visible = True
        ProgressBarX1.Value = 0
        frmMain1.TopMost = True
        Dim ds As DataSet
        ds = connect("select * from f5 where  f5.branch_id=" & Branch_ID)
        ' Value goes up by one at the start of each row, so it reaches Maximum on the last row;
        ' with 3 rows it reads 1, 2, 3. With no rows the loop body never runs and the panel is
        ' hidden again straight away.
        ProgressBarX1.Maximum = ds.Tables(0).Rows.Count
        Dim failedRows As String = ""
        For I = 0 To ds.Tables(0).Rows.Count - 1
            ' A row that throws is skipped and the loop moves on, so a partly failed run still
            ' finishes. The failed rows are listed once the run ends.
            Try
                ProgressBarX1.Value += 1
                LabelX16.Text = "กำลังแก้ไข" & ds.Tables(0).Rows(I)("id") & " " & ds.Tables(0).Rows(I)("NAME")
                LabelX17.Text = I + 1 & " จาก " & ds.Tables(0).Rows.Count
                ' These shared fields are set before the edit form is created for the row, so
                ' anything that reads them while the form shows sees the current row.
                F5_ID = ds.Tables(0).Rows(I)("id")
                F5_NAME = ds.Tables(0).Rows(I)("NAME")
                Dim Frm As New FrmLottoMainF5_NEW
                ' Both edit flags are set before Show, and the form is closed right after it, so
                ' it is never left open for the user to work in.
                Frm.ISEDIT = True
                Frm.ISEDIT2 = True
                Frm.Show()
                Frm.Close()
            Catch ex As Exception
                ' Adds one line per failed row in the form "id NAME : message", and the loop
                ' carries on with the next row.
                failedRows &= ds.Tables(0).Rows(I)("id") & " " & ds.Tables(0).Rows(I)("NAME") & " : " & ex.Message & vbCrLf
            End Try
        Next
        frmMain1.TopMost = False
        PanelEx7.Visible = False
        ' Failures are shown in a single box after the panel is hidden, not one box per row.
        If failedRows <> "" Then
            MessageBox.Show(failedRows, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Runs after every pass that gets past the prompt, whether or not some rows failed.
        set_cust_doIT()
    End Sub

    ''' <summary>
    ''' Up from the first field goes to TrunDown, near the end of the chain.
    ''' </summary>
    Private Sub Tcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tcode.KeyDown
        If e.KeyData = Keys.Up Then
            TrunDown.Focus()
        End If
        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Down do not match and leave focus
        ' where it is.
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tname.Focus()
        End If
    End Sub

    Private Sub Tname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tname.KeyDown
        If e.KeyData = Keys.Up Then
            Tcode.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Thouse.Focus()
        End If
    End Sub

    Private Sub Thouse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Thouse.KeyDown
        If e.KeyData = Keys.Up Then
            Tname.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Ttambon.Focus()
        End If
    End Sub

    Private Sub Ttambon_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttambon.KeyDown
        If e.KeyData = Keys.Up Then
            Thouse.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tamper.Focus()
        End If
    End Sub

    Private Sub Tamper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tamper.KeyDown
        If e.KeyData = Keys.Up Then
            Ttambon.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tprovince.Focus()
        End If
    End Sub

    Private Sub Tprovince_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tprovince.KeyDown
        If e.KeyData = Keys.Up Then
            Tamper.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Ttel.Focus()
        End If
    End Sub

    Private Sub Ttel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttel.KeyDown
        If e.KeyData = Keys.Up Then
            Tprovince.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tbank.Focus()
        End If
    End Sub

    Private Sub Tbank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tbank.KeyDown
        If e.KeyData = Keys.Up Then
            Ttel.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tbank_branch.Focus()
        End If
    End Sub

    Private Sub Tbank_branch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tbank_branch.KeyDown
        If e.KeyData = Keys.Up Then
            Tbank.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tbank_province.Focus()
        End If
    End Sub

    Private Sub Tbank_province_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tbank_province.KeyDown
        If e.KeyData = Keys.Up Then
            Tbank_branch.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tbank_name.Focus()
        End If
    End Sub

    Private Sub Tbank_name_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tbank_name.KeyDown
        If e.KeyData = Keys.Up Then
            Tbank_province.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tbank_type.Focus()
        End If
    End Sub

    Private Sub Tbank_type_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tbank_type.KeyDown
        If e.KeyData = Keys.Up Then
            Tbank_name.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tbank_no.Focus()
        End If
    End Sub

    Private Sub Tbank_no_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tbank_no.KeyDown
        If e.KeyData = Keys.Up Then
            Tbank_type.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tpay_sp.Focus()
        End If
    End Sub


    Private Sub Tpay_sp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tpay_sp.KeyDown
        If e.KeyData = Keys.Up Then
            Tbank_no.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Tpay_debt.Focus()
        End If
    End Sub

    Private Sub Tpay_debt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tpay_debt.KeyDown
        If e.KeyData = Keys.Up Then
            Tpay_sp.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            ' Down jumps from the payment fields to the T2UP_PER percentage field.
            T2UP_PER.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The handler name does not match its control; the Handles clause ties it to T2UP_PER.
    ''' </summary>
    Private Sub Tallper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2UP_PER.KeyDown
        If e.KeyData = Keys.Up Then
            Tpay_debt.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            T3UP_PER.Focus()
        End If
    End Sub


    Private Sub TokPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3UP_PER.KeyDown
        If e.KeyData = Keys.Up Then
            T2UP_PER.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            ' Down goes to T2DOwn_PER, which has no handler here, so the chain stops there.
            T2DOwn_PER.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shared by T2UP and T2UP_UN, but focus always goes to the controls without _UN, so arrow keys
    ''' in a _UN box move into the plain column.
    ''' </summary>
    Private Sub T2UP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2UP.KeyDown, T2UP_UN.KeyDown
        If e.KeyData = Keys.Up Then
            ' Up from T2UP goes to Tother_PER, not to the percentage field above it.
            Tother_PER.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            T3UP.Focus()
        End If
    End Sub

    Private Sub T3UP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3UP.KeyDown, T3UP_UN.KeyDown
        If e.KeyData = Keys.Up Then
            T2UP.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            T2DOwn.Focus()
        End If

    End Sub

    Private Sub T2DOwn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2DOwn.KeyDown, T2DOwn_UN.KeyDown
        If e.KeyData = Keys.Up Then
            T3UP.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            T3Down.Focus()
        End If
    End Sub

    Private Sub T3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3Down.KeyDown, T3Down_UN.KeyDown
        If e.KeyData = Keys.Up Then
            T2DOwn.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Ttod.Focus()
        End If
    End Sub

    Private Sub Ttod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod.KeyDown, Ttod_UN.KeyDown
        If e.KeyData = Keys.Up Then
            T3Down.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            TrunUP.Focus()
        End If
    End Sub

    Private Sub TrunUP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrunUP.KeyDown, TrunUP_UN.KeyDown
        If e.KeyData = Keys.Up Then
            Ttod.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            TrunDown.Focus()
        End If
    End Sub
    Private Sub TrunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrunDown.KeyDown, TrunDown_UN.KeyDown
        If e.KeyData = Keys.Up Then
            TrunUP.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            Ttod2.Focus()
        End If
    End Sub

    Private Sub Ttod2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod2.KeyDown, Ttod2_UN.KeyDown
        If e.KeyData = Keys.Up Then
            TrunDown.Focus()
        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Enter Then
            ' Down from the last amount field goes to Tother, which has no handler here.
            Tother.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The rename button is shown only while Tcode has text, because the rename uses that text as
    ''' the old code.
    ''' </summary>
    Private Sub Tcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tcode.TextChanged
        If Tcode.Text = "" Then
            Button5.Visible = False
        Else
            Button5.Visible = True
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim VARSTR, OK As String
        Dim DS As DataSet
        VARSTR = Me.Tcode.Text
        OK = InputBox("แก้ไข รหัสเดิม", "แก้ไขรหัส", VARSTR)
        ' Cancel in InputBox returns an empty string, so cancelling and keeping the same code both
        ' leave without any change.
        If OK = VARSTR Or OK = "" Then
            Exit Sub
        End If
        ' Only numeric text passes; "12a" is refused, while "0012" passes and is stored as the
        ' text "0012".
        If Not IsNumeric(OK) Then
            MessageBox.Show("เเก้ไขไม่ได้ เพราะรหัสที่เเก้ใหม่ ไม่ใช่ตัวเลข")
            Exit Sub
        End If
        ' Quotes are doubled before the values go into the SQL. If any row in the branch already
        ' has the new code, the rename stops there.
        DS = connect("select *  from f5  where m_code='" & Replace(OK, "'", "''") & "' and Branch_ID=" & Branch_ID)
        If DS.Tables(0).Rows.Count <> 0 Then
            MessageBox.Show("เเก้ไขไม่ได้ เพราะยอดรวมรหัสเดิมเเละรหัสที่เเก้ใหม่ไม่เท่ากัน")
            Exit Sub
        End If
        ' Changes m_code on every f5 row of the branch that has the old code, so all rows with
        ' code 105 become 210 in one statement.
        Dim SQLSTR As String = "update f5 set "
        SQLSTR = SQLSTR & "m_code='" & Replace(OK, "'", "''")
        SQLSTR = SQLSTR & "'  where m_code='" & Replace(VARSTR, "'", "''")
        SQLSTR = SQLSTR & "' and Branch_ID=" & Branch_ID
        connect(SQLSTR)
        frmMain1.Cursor = Cursors.Default
        ' After the update the form reloads its lists and shows the first row again, so the
        ' renamed code is picked up.
        AllOnly(True)
        CHECKROW(False)
        ShowRow(0)
        PanelEx1.Text = "กรอบเเก้ไข  รายการหลัก  " & groupname & "  เมนู F5"
        ' Called directly with Nothing for both arguments, so the handler must not use sender or
        ' e.
        Button3_Click(Nothing, Nothing)
    End Sub

    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        chkADDEDIT()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The current code goes to the selector before it opens as a modal dialog, and its
        ' selection fields are read once it closes.
        FormSelectCustAll.CID = Tcode.Text
        FormSelectCustAll.ShowDialog()
        ' An empty id means nothing was chosen and nothing changes. "NULL" clears only the link.
        ' Any other id fills the link and also overwrites the name and phone fields.
        If FormSelectCustAll.SELECT_CUST_ID = "" Then
        Else
            If FormSelectCustAll.SELECT_CUST_ID = "NULL" Then
                Tlink.Text = ""
            Else
                Tlink.Text = FormSelectCustAll.SELECT_CUST_ID
                Tname.Text = FormSelectCustAll.SELECT_CUST_NAME
                Ttel.Text = FormSelectCustAll.SELECT_CUST_TEL
            End If
        End If
    End Sub

End Class
