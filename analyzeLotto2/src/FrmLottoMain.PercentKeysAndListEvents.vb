' Handles keyboard navigation, list selection, context-menu printing and saving, and bulk
' processing for the lottery entry form. Arrow and Enter keys move focus through a fixed chain of
' percentage text boxes, and Tother moves focus on to Tcode. Selecting a ListView1 row sets
' CurrentRows and calls ShowRow. Each print, save and fetch action uses the first selected row.
' The F5 forms read the shared fields F5_ID, F5_NAME and ดึงข้อมูล, so those fields are set before
' a form opens. Afterwards set_cust_doIT and loadอั้น run again to refresh the form.
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub T2UP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2UP.TextChanged, T2UP_UN.TextChanged
    End Sub

    Private Sub T2UP_PER_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2UP_PER.TextChanged
    End Sub

    ''' <summary>
    ''' Focus chain for the percentage boxes: Down or Enter goes T2DOwn_PER, T3Down_PER, Ttod_PER,
    ''' TrunUP_PER, TrunDown_PER, Ttod2_PER, Tother_PER and then T2UP, and Up walks back one step.
    ''' KeyData includes modifier keys, so Shift+Enter or Ctrl+Down does not match and focus stays
    ''' put. Up here goes to T3UP_PER, which is not in the Down chain.
    ''' </summary>
    Private Sub T2DOwn_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2DOwn_PER.KeyDown
        If e.KeyData() = Keys.Up Then
            T3UP_PER.Focus()
        End If
        If e.KeyData() = Keys.Down Or e.KeyData() = Keys.Enter Then
            T3Down_PER.Focus()
        End If
    End Sub

    Private Sub T3Down_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3Down_PER.KeyDown
        If e.KeyData() = Keys.Up Then
            T2DOwn_PER.Focus()
        End If
        If e.KeyData() = Keys.Down Or e.KeyData() = Keys.Enter Then
            Ttod_PER.Focus()
        End If
    End Sub

    Private Sub Ttod_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod_PER.KeyDown
        If e.KeyData() = Keys.Up Then
            T3Down_PER.Focus()
        End If
        If e.KeyData() = Keys.Down Or e.KeyData() = Keys.Enter Then
            TrunUP_PER.Focus()
        End If
    End Sub

    Private Sub TrunUP_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrunUP_PER.KeyDown
        If e.KeyData() = Keys.Up Then
            Ttod_PER.Focus()
        End If
        If e.KeyData() = Keys.Down Or e.KeyData() = Keys.Enter Then
            TrunDown_PER.Focus()
        End If
    End Sub

    Private Sub TrunDown_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrunDown_PER.KeyDown
        If e.KeyData() = Keys.Up Then
            TrunUP_PER.Focus()
        End If
        If e.KeyData() = Keys.Down Or e.KeyData() = Keys.Enter Then
            Ttod2_PER.Focus()
        End If
    End Sub

    Private Sub Ttod2_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod2_PER.KeyDown
        If e.KeyData() = Keys.Up Then
            TrunDown_PER.Focus()
        End If
        If e.KeyData() = Keys.Down Or e.KeyData() = Keys.Enter Then
            Tother_PER.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last box in the percentage chain. Down or Enter leaves the chain and moves to T2UP.
    ''' </summary>
    Private Sub Tother_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tother_PER.KeyDown
        If e.KeyData() = Keys.Up Then
            Ttod2_PER.Focus()
        End If
        If e.KeyData() = Keys.Down Or e.KeyData() = Keys.Enter Then
            T2UP.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Down or Enter moves from Tother to Tcode, and Up moves back to Ttod2.
    ''' </summary>
    Private Sub Tother_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tother.KeyDown
        If e.KeyData() = Keys.Up Then
            Ttod2.Focus()
        End If
        If e.KeyData() = Keys.Down Or e.KeyData() = Keys.Enter Then
            Tcode.Focus()
        End If
    End Sub
    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        F5()
    End Sub

    ''' <summary>
    ''' CurrentRows is 1-based: selecting the third row (Index 2) gives CurrentRows = 3. The event
    ''' also fires when the selection is cleared. SelectedItems(0) then throws, the exception is
    ''' swallowed, and CurrentRows and the shown row stay as they were.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try

            CurrentRows = ListView1.SelectedItems(0).Index + 1
            ShowRow(CurrentRows)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ButtonX16 always follows ButtonX12's visibility, and LabelX19 takes the opposite state.
    ''' Hiding ButtonX12 elsewhere, as ButtonX16_Click does, therefore also hides ButtonX16 and
    ''' shows LabelX19.
    ''' </summary>
    Private Sub ButtonX12_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.VisibleChanged
        ButtonX16.Visible = ButtonX12.Visible
        If ButtonX12.Visible = True Then
            LabelX19.Visible = False
        Else
            LabelX19.Visible = True
        End If
    End Sub

    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ' Passes Nothing for sender and e, so ButtonX13_Click must not read its arguments.
        ButtonX13_Click(Nothing, Nothing)
    End Sub

    Private Sub ButtonX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX15.Click
        FrmSettingsReport.ShowDialog()
    End Sub

    ''' <summary>
    ''' Counts ticks in lastrefresh and calls set_cust_doIT on the first tick after the count
    ''' reaches 30. Starting from 0, ticks 1 to 30 raise it to 30 and tick 31 fires. The timer then
    ''' stops, and this handler neither restarts it nor resets lastrefresh.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If lastrefresh < 30 Then

            lastrefresh = lastrefresh + 1
        Else
            Timer1.Enabled = False
            set_cust_doIT()

        End If
    End Sub

    Private Sub พมพใบปะหนาToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพใบปะหนาToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then
            Dim arraylist As ArrayList = New ArrayList

            ' The selected row's Text (its first column) is the only key passed to the report. The
            ' last argument, 0 here, is 1 and 2 in the two other Print_INV menu handlers.
            arraylist.Add(ListView1.SelectedItems(0).Text)
            If arraylist.Count <> 0 Then PrintReport.Print_INV(arraylist, True, False, 0)
        End If
    End Sub

    Private Sub พมพใบปะหนาสำเนาToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพใบปะหนาสำเนาToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then
            Dim arraylist As ArrayList = New ArrayList

            arraylist.Add(ListView1.SelectedItems(0).Text)
            ' Same call as the menu item above, with the third argument True instead of False.
            If arraylist.Count <> 0 Then PrintReport.Print_INV(arraylist, True, True, 0)
        End If
    End Sub

    Private Sub พมพใบสรปToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพใบสรปToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 0 Then Return

        Dim arraylist As ArrayList = New ArrayList
        arraylist.Add(ListView1.SelectedItems(0).Text)

        ' Print_INV2 gets the selected row's key. The second handler below sets the third flag,
        ' and the save handler sets the last two flags.
        PrintReport.Print_INV2(arraylist, True, False, False, False)

    End Sub

    Private Sub พมพใบสรปมสำเนาToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพใบสรปมสำเนาToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 0 Then Return

        Dim arraylist As ArrayList = New ArrayList
        arraylist.Add(ListView1.SelectedItems(0).Text)

        PrintReport.Print_INV2(arraylist, True, True, False, False)
    End Sub

    ''' <summary>
    ''' With no selection the strip is disabled rather than cancelled, so it still opens but its
    ''' items cannot be clicked. The menu-item handlers below can therefore rely on a selected row.
    ''' The fetch item's caption includes the second column of the selected row.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

        If ListView1.SelectedItems.Count = 0 Then
            ContextMenuStrip1.Enabled = False

            ดงขอมลจากโปรแกรมคดToolStripMenuItem.Text = "คลิ๊กข้อมูลด้านซ้ายก่อน"
        Else
            ContextMenuStrip1.Enabled = True
            ดงขอมลจากโปรแกรมคดToolStripMenuItem.Text = "ดึงข้อมูลของ เลขเด " & ListView1.SelectedItems(0).SubItems(1).Text & " จากโปรแกรมคิด"

        End If
    End Sub

    Private Sub ทำใบปะหนาF5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ทำใบปะหนาF5ToolStripMenuItem.Click
        F5()
    End Sub

    Private Sub แกไขToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles แกไขToolStripMenuItem.Click
        DoEdit()
    End Sub

    Private Sub ลบToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบToolStripMenuItem.Click
        DoDel()
    End Sub

    Private Sub ดงขอมลจากโปรแกรมคดToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ดงขอมลจากโปรแกรมคดToolStripMenuItem.Click
        ' FrmWin is shown modally and must close before the batch starts. Nothing it returns is
        ' read here.
        Dim FrmWin As FrmWin = New FrmWin()

        FrmWin.ShowDialog()

        ' Maps the radio buttons to the shared ดึงข้อมูล value. If none is checked, the previous
        ' value is kept.
        If Me.RadioButton3.Checked = True Then
            ดึงข้อมูล = "คำนวณยอดออเดอร์ทันที"
        ElseIf Me.RadioButton1.Checked = True Then
            ดึงข้อมูล = "ปกติ"
        ElseIf Me.RadioButton2.Checked = True Then
            ดึงข้อมูล = "ยอดหลังคำนวณใบสรุป"
        End If

        connect("SELECT * from  acc_adddetail where Branch_ID=" & Branch_ID & " and acc_add_ID=" & CInt(ListView1.SelectedItems(0).SubItems(0).Text) & " ")


        connect("update  acc_add  SET TXTid='' where Branch_ID=" & Branch_ID & " and acc_add_ID=" & CInt(ListView1.SelectedItems(0).SubItems(0).Text))

        PanelEx7.Visible = True
        ProgressBarX1.Value = 0
        Dim ticket As DataSet
        frmMain1.TopMost = True

        ' Loads every acc_add record of this branch with TFrom=1 whose TXTfromID is the selected
        ' row's ID. The ID column must be numeric, or CInt throws.
        ticket = connect("SELECT * FROM acc_add WHERE Branch_ID=" & Branch_ID & " and   TFrom=1 AND TXTfromID=" & CInt(ListView1.SelectedItems(0).SubItems(0).Text))

        ' With zero rows the maximum is 0, the loop body is skipped, and the method goes straight
        ' to the refresh.
        ProgressBarX1.Maximum = ticket.Tables(0).Rows.Count
        For i = 0 To ticket.Tables(0).Rows.Count - 1

            ProgressBarX1.Value += 1
            ' The "000" format pads the ID to three digits, so ID 7 shows as 007.
            LabelX16.Text = "ลูกค้าชื่อ" & Format(ticket.Tables(0).Rows(i)("acc_add_ID"), "000") & "." & ticket.Tables(0).Rows(i)("TXTName")
            LabelX17.Text = i + 1 & " / " & ticket.Tables(0).Rows.Count
            ' A row with empty DetailLotto shows an error, and the loop then goes on to the next
            ' row instead of stopping the batch.
            If ticket.Tables(0).Rows(i)("DetailLotto").ToString = "" Then
                MessageBox.Show("ต้องทำการใส่รายการก่อน จึงจะกดดึงข้อมูลจากโปรแกรมคิดได้ครับ", "พบผิดพลาดนะครับ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' F5_ID and F5_NAME are set before the form is created so that it can see the
                ' current customer.
                F5_ID = CInt(ticket.Tables(0).Rows(i)("acc_add_ID"))
                F5_NAME = ticket.Tables(0).Rows(i)("TXTName")

                ' Formถามปะหน้า.แบบเก่า picks between the two form classes. Each one is shown
                ' without a dialog and given DoEvents so it can load and paint, then fed
                ' DetailLotto through AUTOIN, then closed and disposed before the next row.
                If Formถามปะหน้า.แบบเก่า.Checked = True Then
                    Dim f5Form As FrmLottoMainF5 = New FrmLottoMainF5()
                    f5Form.Show()
                    f5Form.TopMost = True
                    Application.DoEvents()
                    f5Form.AUTOIN(ticket.Tables(0).Rows(i)("DetailLotto"))
                    f5Form.Close()

                    f5Form.Dispose()
                Else
                    Dim f5FormNew As FrmLottoMainF5_NEW = New FrmLottoMainF5_NEW()
                    f5FormNew.other_Name = Me.LabelX22.Text
                    f5FormNew.Show()
                    f5FormNew.TopMost = True
                    Application.DoEvents()
                    f5FormNew.AUTOIN(ticket.Tables(0).Rows(i)("DetailLotto"))
                    f5FormNew.Close()

                    f5FormNew.Dispose()


                End If


            End If

        Next
        ' Restores frmMain1, which was kept topmost for the batch, then hides the progress panel
        ' and reloads the data.
        frmMain1.TopMost = False
        Me.PanelEx7.Visible = False
        set_cust_doIT()
        loadอั้น()
    End Sub


    Private Sub UNUNUN(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checktod2_UN.CheckedChanged, CheckBoxtod_UN.CheckedChanged, CheckBox3UP_UN.CheckedChanged, CheckBox3Down_UN.CheckedChanged, CheckBox2UP_UN.CheckedChanged, CheckBox2DOwn_UN.CheckedChanged, CheckrunUP_UN.CheckedChanged, CheckrunDown_UN.CheckedChanged


    End Sub

    ''' <summary>
    ''' Leaves the current mode: clears Mode, restores the controls through AllOnly, re-checks and
    ''' shows the current row, releases ButtonX1 and ButtonX2 and unlocks the list. Hiding ButtonX12
    ''' also hides this button through ButtonX12_VisibleChanged.
    ''' </summary>
    Private Sub ButtonX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        Mode = ""
        AllOnly(True)

        CHECKROW(CurrentRows <> 0)
        ShowRow(CurrentRows)
        ButtonX1.Checked = False
        ButtonX2.Checked = False
        ButtonX12.Visible = False
        set_cust_doIT()
        ListView1.Enabled = True

    End Sub

    Private Sub เซฟรปใบปะหนาToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เซฟรปใบปะหนาToolStripMenuItem.Click
        ' Saving is refused while Mode is non-empty, that is, while an add or edit is still open.
        If Mode <> "" Then
            MessageBox.Show("ยังไม่เสร็จ ไม่สามารถทำใบสรุปได้ครับ", "พบผิดพลาดนะครับ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If


        chkADDEDIT()
        ' Tcode must hold the record ID, because it is converted with CInt below.
        If Tcode.Text = "" Then Return
        SaveFileDialog1.FileName = SanitizeFileName("ใบปะหน้าของ" & Tcode.Text & "เที่ยวที่" & Tname.Text, ".pdf")
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Return

        If Me.RadioButton3.Checked = True Then
            ดึงข้อมูล = "คำนวณยอดออเดอร์ทันที"
        ElseIf Me.RadioButton1.Checked = True Then
            ดึงข้อมูล = "ปกติ"
        ElseIf Me.RadioButton2.Checked = True Then
            ดึงข้อมูล = "ยอดหลังคำนวณใบสรุป"
        End If


        F5_ID = CInt(Tcode.Text)
        F5_NAME = Tname.Text

        If Formถามปะหน้า.แบบเก่า.Checked Then
            Dim FrmLottoMainF5 As FrmLottoMainF5 = New FrmLottoMainF5()

            ' isscreenShort carries the chosen file path into the form. ShowDialog blocks until
            ' the form closes, and only then is the form disposed and the current row redrawn.
            FrmLottoMainF5.isscreenShort = SaveFileDialog1.FileName
            FrmLottoMainF5.ShowDialog()


            FrmLottoMainF5.Dispose()

            ShowRow(CurrentRows)
        Else

            Dim f5FormNew As FrmLottoMainF5_NEW = New FrmLottoMainF5_NEW()
            f5FormNew.isscreenShort = SaveFileDialog1.FileName
            f5FormNew.other_Name = Me.LabelX22.Text
            f5FormNew.ShowDialog()


            f5FormNew.Dispose()

            ShowRow(CurrentRows)

        End If

        set_cust_doIT()
        loadอั้น()
    End Sub

    Private Sub เซฟรปใบสรปToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เซฟรปใบสรปToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then
            ' The default file name comes from Tcode and Tname, which show the current row and not
            ' necessarily the selected list item.
            SaveFileDialog1.FileName = SanitizeFileName("ใบสรุปของ" & Tcode.Text & "เที่ยวที่" & Tname.Text, ".pdf")
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Return
            สรุปisscreenShort = SaveFileDialog1.FileName
            Dim arraylist As ArrayList = New ArrayList
            arraylist.Add(ListView1.SelectedItems(0).Text)
            PrintReport.Print_INV2(arraylist, True, False, True, True)
        End If

    End Sub

    Private Sub พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพใบปะหนาเฉพาะยอดซอToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then
            Dim arraylist As ArrayList = New ArrayList

            arraylist.Add(ListView1.SelectedItems(0).Text)
            If arraylist.Count <> 0 Then PrintReport.Print_INV(arraylist, True, False, 1)
        End If
    End Sub

    Private Sub พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles พมพใบปะหนาเฉพาะยอดถกToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then
            Dim arraylist As ArrayList = New ArrayList

            arraylist.Add(ListView1.SelectedItems(0).Text)
            If arraylist.Count <> 0 Then PrintReport.Print_INV(arraylist, True, False, 2)
        End If
    End Sub
End Class
