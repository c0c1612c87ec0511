' Handles keyboard shortcuts, ends an edit by confirming and saving it, handles form closing, and
' recolours the list from the branch's stored payments. ProcessCmdKey sends function keys to
' actions and arrow keys to row navigation, and gates most of them on the shared Mode string being
' empty. Escape while Mode is set goes to chkADDEDIT instead of closing the form. chkADDEDIT
' normalizes the entry fields through NUMR, asks for confirmation, saves, and then calls
' set_cust_doIT. set_cust_doIT repaints ListView1 from Data_Lotto, resets lastrefresh and
' re-enables Timer1, which closing the form turns off again.
Imports MySql.Data.MySqlClient
Imports System.Threading
Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' A shortcut is reported as handled after it runs; the arrow keys and every other key go on to
    ''' the base handling. Only Escape and F1 are handled while Mode is set; every other shortcut
    ''' needs Mode to be "".
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape with any non-empty Mode is consumed even when Mode is neither "EDIT" nor "ALL",
        ' in which case chkADDEDIT does nothing, so the form cannot be closed by Escape in the
        ' middle of an edit.
        If keyData = Keys.Escape And Mode <> "" Then
            chkADDEDIT()
            Return True
        ElseIf keyData = Keys.Escape And Mode = "" Then
            Me.Close()
            Return True
        ElseIf keyData = Keys.F2 And Mode = "" Then
            DoEdit()
            Return True
        ElseIf keyData = Keys.F3 And Mode = "" Then
            DoDel()
            Return True

        ElseIf keyData = Keys.F4 And Mode = "" Then
            DoSearch()
            Return True
        ElseIf keyData = Keys.F5 And Mode = "" Then
            F5()
            Return True


        ElseIf keyData = Keys.F6 And Mode = "" Then
            F6()
            Return True


        ElseIf keyData = Keys.F7 And Mode = "" Then
            Dim winForm As New FrmWin
            winForm.ShowDialog()
            Return True
        ElseIf keyData = Keys.F8 And Mode = "" Then
            Dim accountForm As New FrmAccount
            accountForm.ShowDialog()
            Return True

        ElseIf keyData = Keys.F9 And Mode = "" Then
            F9()
            Return True
        ElseIf keyData = Keys.F10 And Mode = "" Then
            AUTOGET()
            Return True
        ElseIf keyData = Keys.F11 And Mode = "" Then
            RESUMPAGE()
            Return True
        ElseIf keyData = Keys.F12 And Mode = "" Then
            ' F12 calls the button's click handler directly, passing Nothing for both sender and
            ' event args.
            ButtonX13_Click(Nothing, Nothing)
            Return True
        ElseIf (keyData = Keys.Left Or keyData = Keys.Up) And Mode = "" Then
            ' CurrentRows of 0 means no row is shown, so the key goes straight to the base
            ' handling. At row 1, Left/Up does nothing; otherwise the previous row is shown.
            ' Either way control falls past End If to the base call at the end.
            If CurrentRows = 0 Then Return MyBase.ProcessCmdKey(msg, keyData)
            If CurrentRows = 1 Then
            Else
                CurrentRows = CurrentRows - 1
                ShowRow(CurrentRows)
            End If

        ElseIf (keyData = Keys.Right Or keyData = Keys.Down) And Mode = "" Then
            If CurrentRows = 0 Then Return MyBase.ProcessCmdKey(msg, keyData)
            ' The upper bound is the number shown in Labelof2. For example, with CurrentRows 5 and
            ' Labelof2 showing 5, Right/Down leaves the row unchanged, while at row 4 it moves to
            ' row 5.
            If CurrentRows = CDec(Labelof2.Text) Then
            Else
                CurrentRows = CurrentRows + 1
                ShowRow(CurrentRows)
            End If
        ElseIf keyData = Keys.F1 Then

            DoAdd()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    ''' <summary>
    ''' Each branch first rewrites the listed text boxes through NUMR, so they already show the
    ''' normalized values when the confirmation box appears, and only then asks before saving.
    ''' </summary>
    Sub chkADDEDIT()
        If Mode = "EDIT" Then


            Tpay_debt.Text = NUMR(Tpay_debt.Text)

            Tpay_sp.Text = NUMR(Tpay_sp.Text)


            T2UP_PER.Text = NUMR(T2UP_PER.Text)

            T3UP_PER.Text = NUMR(T3UP_PER.Text)

            T2DOwn_PER.Text = NUMR(T2DOwn_PER.Text)

            T3Down_PER.Text = NUMR(T3Down_PER.Text)

            Ttod_PER.Text = NUMR(Ttod_PER.Text)


            TrunDown_PER.Text = NUMR(TrunDown_PER.Text)


            TrunUP_PER.Text = NUMR(TrunUP_PER.Text)


            Ttod2_PER.Text = NUMR(Ttod2_PER.Text)

            Tother_PER.Text = NUMR(Tother_PER.Text)

            T4tod_PER.Text = NUMR(T4tod_PER.Text)

            T5tod_PER.Text = NUMR(T5tod_PER.Text)



            T2UP.Text = NUMR(T2UP.Text)

            T3UP.Text = NUMR(T3UP.Text)


            T2DOwn.Text = NUMR(T2DOwn.Text)


            T3Down.Text = NUMR(T3Down.Text)


            Ttod.Text = NUMR(Ttod.Text)


            TrunDown.Text = NUMR(TrunDown.Text)

            TrunUP.Text = NUMR(TrunUP.Text)


            Ttod2.Text = NUMR(Ttod2.Text)

            Tother.Text = NUMR(Tother.Text)

            T4tod.Text = NUMR(T4tod.Text)
            T5tod.Text = NUMR(T5tod.Text)
            T2UP_UN.Text = NUMR(T2UP_UN.Text)

            T3UP_UN.Text = NUMR(T3UP_UN.Text)


            T2DOwn_UN.Text = NUMR(T2DOwn_UN.Text)


            T3Down_UN.Text = NUMR(T3Down_UN.Text)


            Ttod_UN.Text = NUMR(Ttod_UN.Text)


            TrunDown_UN.Text = NUMR(TrunDown_UN.Text)

            TrunUP_UN.Text = NUMR(TrunUP_UN.Text)


            Ttod2_UN.Text = NUMR(Ttod2_UN.Text)

            ' Answering No exits before set_cust_doIT runs and before ListView1 is re-enabled. The
            ' list therefore stays disabled, this method leaves Mode as it was, and the text boxes
            ' keep their NUMR-normalized values.
            If MessageBox.Show("ยืนยันการบันทั่กแก้ไขถูก/แพ้", "ถาม", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                SvaeADD()
                ButtonX1.Checked = False
                PanelEx4.Enabled = False
            Else
                Exit Sub
            End If


            ' This runs only after a confirmed save: it repaints the list from the database and
            ' restarts Timer1.
            set_cust_doIT()

            ListView1.Enabled = True
        End If

        ' The ALL branch repeats the same field normalization but saves through SvaeEDIT and
        ' clears ButtonX2. Unlike the EDIT branch, it leaves PanelEx4 enabled or disabled as it
        ' was.
        If Mode = "ALL" Then


            Tpay_debt.Text = NUMR(Tpay_debt.Text)

            Tpay_sp.Text = NUMR(Tpay_sp.Text)


            T2UP_PER.Text = NUMR(T2UP_PER.Text)

            T3UP_PER.Text = NUMR(T3UP_PER.Text)

            T2DOwn_PER.Text = NUMR(T2DOwn_PER.Text)

            T3Down_PER.Text = NUMR(T3Down_PER.Text)

            Ttod_PER.Text = NUMR(Ttod_PER.Text)


            TrunDown_PER.Text = NUMR(TrunDown_PER.Text)


            TrunUP_PER.Text = NUMR(TrunUP_PER.Text)


            Ttod2_PER.Text = NUMR(Ttod2_PER.Text)

            Tother_PER.Text = NUMR(Tother_PER.Text)

            T4tod_PER.Text = NUMR(T4tod_PER.Text)

            T5tod_PER.Text = NUMR(T5tod_PER.Text)



            T2UP.Text = NUMR(T2UP.Text)

            T3UP.Text = NUMR(T3UP.Text)


            T2DOwn.Text = NUMR(T2DOwn.Text)


            T3Down.Text = NUMR(T3Down.Text)


            Ttod.Text = NUMR(Ttod.Text)


            TrunDown.Text = NUMR(TrunDown.Text)

            TrunUP.Text = NUMR(TrunUP.Text)


            Ttod2.Text = NUMR(Ttod2.Text)

            Tother.Text = NUMR(Tother.Text)

            T4tod.Text = NUMR(T4tod.Text)
            T5tod.Text = NUMR(T5tod.Text)
            T2UP_UN.Text = NUMR(T2UP_UN.Text)

            T3UP_UN.Text = NUMR(T3UP_UN.Text)


            T2DOwn_UN.Text = NUMR(T2DOwn_UN.Text)


            T3Down_UN.Text = NUMR(T3Down_UN.Text)


            Ttod_UN.Text = NUMR(Ttod_UN.Text)


            TrunDown_UN.Text = NUMR(TrunDown_UN.Text)

            TrunUP_UN.Text = NUMR(TrunUP_UN.Text)


            Ttod2_UN.Text = NUMR(Ttod2_UN.Text)

            If MessageBox.Show("ยืนยันการลงผลแพ้ของหวยทั้งหมด", "ถาม", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                SvaeEDIT()
                ButtonX2.Checked = False

            Else
                Exit Sub
            End If


            set_cust_doIT()

            ListView1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Turning off Timer1 stops its ticks once the form closes, since set_cust_doIT re-enables it
    ''' after every refresh. The frmMain1 menu items are reset here as well.
    ''' </summary>
    Private Sub FrmLottoMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain1.m1.Checked = False
        frmMain1.m2.Enabled = True


        Timer1.Enabled = False
    End Sub

    Sub set_cust_doIT()
        ' Every Data_Lotto row for the current Branch_ID is loaded once and matched against the
        ' list in memory. The work grows with the number of list items times the number of rows.
        Dim DS As DataSet = connect("select * from Data_Lotto  where Branch_ID=" & Branch_ID)
        For i As Integer = 0 To ListView1.Items.Count - 1
            ' Each item is reset first, so an item with no matching row, or whose matching row has
            ' an empty sPAY, ends up black with an empty third column.
            ListView1.Items(i).ForeColor = Color.Black
            ListView1.Items(i).SubItems(2).Text = ""
            For j As Integer = 0 To DS.Tables(0).Rows.Count - 1
                ' Numbers are compared after Cdec2 on both sides rather than as raw text. The
                ' first matching row ends the inner loop, even when its sPAY is empty and a later
                ' row with the same number has one.
                If Cdec2(ListView1.Items(i).SubItems(0).Text, False) = Cdec2(DS.Tables(0).Rows(j)("sLottoNo"), False) Then
                    If DS.Tables(0).Rows(j)("sPAY").ToString <> "" Then
                        ' A phone_cust containing "ตัด" colours the item red and puts that same
                        ' text in front of the formatted pay. Any other value colours it blue with
                        ' the formatted pay alone.
                        If DS.Tables(0).Rows(j)("phone_cust").ToString.IndexOf("ตัด") = -1 Then
                            ListView1.Items(i).ForeColor = Color.Blue
                            ListView1.Items(i).SubItems(2).Text = Cdec3(DS.Tables(0).Rows(j)("sPAY").ToString, True)
                        Else
                            ListView1.Items(i).ForeColor = Color.Red
                            ListView1.Items(i).SubItems(2).Text = "ตัด" & Cdec3(DS.Tables(0).Rows(j)("sPAY").ToString, True)
                        End If

                    End If
                    Exit For
                End If

            Next


        Next
        ' lastrefresh is reset to 0 before Timer1 is enabled again.
        lastrefresh = 0
        Timer1.Enabled = True
    End Sub

End Class
