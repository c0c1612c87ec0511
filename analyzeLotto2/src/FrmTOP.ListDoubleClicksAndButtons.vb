' Handles double-clicks on the form's number lists and clicks on its toolbar buttons. A
' double-click takes the first column of the selected row and strips two marker strings from it.
' It passes that value, with a type string chosen per list, to the FormFindNumber dialog, and
' TimerRefresh stays paused while the dialog is open. ButtonX7 searches all eight lists for a
' typed number and recolours every row. ButtonItem1 and ButtonItem2 store a choice in returnตัดยอด
' and close the form, after a confirmation when LottoModule reports something. IS_CUST, chk and
' returnตัดยอด are state this class shares with its other parts.
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub L3down_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L3down.DoubleClick

        ' An empty selection does nothing, and the timer is never touched on that path.
        If L3down.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            ' The refresh timer is stopped before the modal dialog opens so no refresh runs behind
            ' it; it is switched back on only after ShowDialog returns.
            TimerRefresh.Enabled = False
            ' BeforeReport is called with three empty strings before any of the dialog's fields
            ' are assigned.
            Call BeforeReport("", "", "")
            FormFindNumber.cust_no = GET_CUST_ID
            FormFindNumber.comno = ""
            FormFindNumber.Text = GETString(448232)
            ' Both marker strings are removed wherever they occur in the first column, and only
            ' the remaining text is handed over as เลขจาก.
            FormFindNumber.เลขจาก = L3down.SelectedItems.Item(0).SubItems(0).Text.Replace(GETString(311206), "").Replace(GETString(99250), "")
            ' The type key differs per list: L3down and LrunDown send 158684, L2tod and L3tod send
            ' 158696, and LrunUp sends 158676.
            FormFindNumber.ประเภทจาก = GETString(158684)
            ' ShowDialog blocks this handler until the dialog is closed.
            FormFindNumber.ShowDialog()

            TimerRefresh.Enabled = True
        End If

    End Sub

    Private Sub L2tod_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2tod.DoubleClick
        If L2tod.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            TimerRefresh.Enabled = False
            Call BeforeReport("", "", "")
            FormFindNumber.cust_no = GET_CUST_ID
            FormFindNumber.comno = ""
            FormFindNumber.Text = GETString(448232)
            FormFindNumber.เลขจาก = L2tod.SelectedItems.Item(0).SubItems(0).Text.Replace(GETString(311206), "").Replace(GETString(99250), "")
            ' L2tod sends the same type key as L3tod, so the dialog receives no value that tells
            ' these two lists apart.
            FormFindNumber.ประเภทจาก = GETString(158696)
            FormFindNumber.ShowDialog()

            TimerRefresh.Enabled = True
        End If

    End Sub

    Private Sub L3tod_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L3tod.DoubleClick

        If L3tod.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            TimerRefresh.Enabled = False
            Call BeforeReport("", "", "")
            FormFindNumber.cust_no = GET_CUST_ID
            FormFindNumber.comno = ""
            FormFindNumber.Text = GETString(448232)
            FormFindNumber.เลขจาก = L3tod.SelectedItems.Item(0).SubItems(0).Text.Replace(GETString(311206), "").Replace(GETString(99250), "")
            ' L3tod shares its type key with L2tod.
            FormFindNumber.ประเภทจาก = GETString(158696)
            FormFindNumber.ShowDialog()

            TimerRefresh.Enabled = True
        End If

    End Sub

    Private Sub LrunUp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LrunUp.DoubleClick
        If LrunUp.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            TimerRefresh.Enabled = False
            Call BeforeReport("", "", "")
            FormFindNumber.cust_no = GET_CUST_ID
            FormFindNumber.comno = ""
            FormFindNumber.Text = GETString(448232)
            FormFindNumber.เลขจาก = LrunUp.SelectedItems.Item(0).SubItems(0).Text.Replace(GETString(311206), "").Replace(GETString(99250), "")
            ' LrunUp is the only list here that sends key 158676.
            FormFindNumber.ประเภทจาก = GETString(158676)
            FormFindNumber.ShowDialog()

            TimerRefresh.Enabled = True
        End If

    End Sub

    Private Sub Lrundown_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LrunDown.DoubleClick
        If LrunDown.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            TimerRefresh.Enabled = False
            Call BeforeReport("", "", "")
            FormFindNumber.cust_no = GET_CUST_ID
            FormFindNumber.comno = ""
            FormFindNumber.Text = GETString(448232)
            FormFindNumber.เลขจาก = LrunDown.SelectedItems.Item(0).SubItems(0).Text.Replace(GETString(311206), "").Replace(GETString(99250), "")
            ' LrunDown shares its type key with L3down.
            FormFindNumber.ประเภทจาก = GETString(158684)
            FormFindNumber.ShowDialog()

            TimerRefresh.Enabled = True
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' IS_CUST makes the connect call run at most once per session of this flag; once it is
        ' True, later clicks skip straight to opening the form.
        If Not IS_CUST Then
            ' The connection string is assembled from ten GETString pieces concatenated in this
            ' order.
            connect(GETString(483158) & GETString(483204) & GETString(483228) & GETString(483256) & GETString(124478) & GETString(124494) & GETString(483284) & GETString(483298) & GETString(151272) & GETString(2258))
            IS_CUST = True
        End If
        ' A new FrmLottoSP4_SEMI_NEW instance is created on each click and shown modally.
        Dim formaddnum As New FrmLottoSP4_SEMI_NEW
        formaddnum.ShowDialog()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' SendKeys delivers the keystroke string to whichever control has focus at the moment of
        ' the click.
        SendKeys.Send(GETString(483314))
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        SendKeys.Send(GETString(483326))
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Me.Close()
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ButtonX6.Expanded = True

    End Sub

    Private Sub ButtonX7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        ' InputBox returns an empty string both for Cancel and for an empty entry, and both cases
        ' fall into the first branch, which does nothing.
        Dim num = InputBox(GETString(483338), GETString(483338))
        If num = "" Then

        ElseIf IsNumeric(num) = False Then
            MessageBox.Show(GETString(483394), GETString(101322), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf num.ToString.Length > 3 Then
            ' The length check runs on the untrimmed input, so " 123" (four characters) is
            ' rejected even though it trims to three digits.
            MessageBox.Show(GETString(483434), GETString(101322), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The same pass is repeated for each of the eight lists. Every row is either
            ' highlighted or reset to black, so the highlights from an earlier search are cleared.
            For i = 0 To L2up.Items.Count - 1
                ' A row matches when its first column equals the trimmed input followed by the
                ' suffix string. For example, input " 12" passes both checks and is compared as
                ' "12" plus the suffix.
                If L2up.Items.Item(i).SubItems.Item(0).Text = Trim(num) & GETString(375104) Then
                    Try
                        L2up.Items.Item(i).BackColor = Color.DarkBlue
                        L2up.EnsureVisible(i)
                        ' Scrolling five rows past the match brings a few following rows into
                        ' view. Near the end of the list, for example a match at row 17 of 20,
                        ' index 22 is out of range and EnsureVisible throws. The empty Catch
                        ' absorbs this after the colour and the first EnsureVisible have already
                        ' taken effect.
                        L2up.EnsureVisible(i + 5)
                    Catch ex As Exception

                    End Try
                Else
                    ' Non-matching rows are always set to black, whatever colour they had before.
                    L2up.Items.Item(i).BackColor = Color.Black
                End If
            Next
            For i = 0 To L3up.Items.Count - 1
                If L3up.Items.Item(i).SubItems.Item(0).Text = Trim(num) & GETString(375104) Then
                    Try
                        L3up.Items.Item(i).BackColor = Color.DarkBlue
                        L3up.EnsureVisible(i)
                        L3up.EnsureVisible(i + 5)
                    Catch ex As Exception

                    End Try
                Else
                    L3up.Items.Item(i).BackColor = Color.Black
                End If
            Next
            For i = 0 To L2down.Items.Count - 1
                If L2down.Items.Item(i).SubItems.Item(0).Text = Trim(num) & GETString(375104) Then
                    Try
                        L2down.Items.Item(i).BackColor = Color.DarkBlue
                        L2down.EnsureVisible(i)
                        L2down.EnsureVisible(i + 5)
                    Catch ex As Exception

                    End Try
                Else
                    L2down.Items.Item(i).BackColor = Color.Black
                End If
            Next
            For i = 0 To L3down.Items.Count - 1
                If L3down.Items.Item(i).SubItems.Item(0).Text = Trim(num) & GETString(375104) Then
                    Try
                        L3down.Items.Item(i).BackColor = Color.DarkBlue
                        L3down.EnsureVisible(i)
                        L3down.EnsureVisible(i + 5)
                    Catch ex As Exception

                    End Try
                Else
                    L3down.Items.Item(i).BackColor = Color.Black
                End If
            Next
            For i = 0 To L2tod.Items.Count - 1
                If L2tod.Items.Item(i).SubItems.Item(0).Text = Trim(num) & GETString(375104) Then
                    Try
                        L2tod.Items.Item(i).BackColor = Color.DarkBlue
                        L2tod.EnsureVisible(i)
                        L2tod.EnsureVisible(i + 5)
                    Catch ex As Exception

                    End Try
                Else
                    L2tod.Items.Item(i).BackColor = Color.Black
                End If
            Next
            For i = 0 To L3tod.Items.Count - 1
                If L3tod.Items.Item(i).SubItems.Item(0).Text = Trim(num) & GETString(375104) Then
                    Try
                        L3tod.Items.Item(i).BackColor = Color.DarkBlue
                        L3tod.EnsureVisible(i)
                        L3tod.EnsureVisible(i + 5)
                    Catch ex As Exception

                    End Try
                Else
                    L3tod.Items.Item(i).BackColor = Color.Black
                End If
            Next
            For i = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items.Item(i).SubItems.Item(0).Text = Trim(num) & GETString(375104) Then
                    Try
                        LrunUp.Items.Item(i).BackColor = Color.DarkBlue
                        LrunUp.EnsureVisible(i)
                        LrunUp.EnsureVisible(i + 5)
                    Catch ex As Exception

                    End Try
                Else
                    LrunUp.Items.Item(i).BackColor = Color.Black
                End If
            Next
            For i = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items.Item(i).SubItems.Item(0).Text = Trim(num) & GETString(375104) Then
                    Try
                        LrunDown.Items.Item(i).BackColor = Color.DarkBlue
                        LrunDown.EnsureVisible(i)
                        LrunDown.EnsureVisible(i + 5)

                    Catch ex As Exception

                    End Try
                Else
                    LrunDown.Items.Item(i).BackColor = Color.Black
                End If
            Next

            ' This message is shown whether or not any row matched.
            MessageBox.Show(GETString(483478))
        End If
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Dim num As String
        ' A non-empty result from LottoModule is inserted into the warning text, and the user must
        ' confirm before the form closes.
        num = LottoModule.ตรวจสอบยอดตัดงวดเก่า
        If num <> "" Then
            ' The default button is No, so pressing Enter cancels and leaves the form open with
            ' its timer still running.
            If MessageBox.Show(GETString(433212) & num & GETString(433296), GETString(108640), MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        ' The timer is stopped before Close so no refresh fires while the form is closing.
        TimerRefresh.Enabled = False
        ' ButtonItem1 and ButtonItem2 differ only in the value left in returnตัดยอด: 1 here, 2 in
        ' ButtonItem2.
        returnตัดยอด = 1
        Me.Close()
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Dim num As String
        num = LottoModule.ตรวจสอบยอดตัดงวดเก่า
        If num <> "" Then
            If MessageBox.Show(GETString(433212) & num & GETString(433296), GETString(108640), MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        TimerRefresh.Enabled = False
        ' Same check and confirmation as ButtonItem1, but this path records 2.
        returnตัดยอด = 2
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' chk is set on every change, checking and unchecking alike, and nothing in these handlers
        ' resets it to False.
        chk = True
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        TimerRefresh.Enabled = False
        ' Only the caption is set here. cust_no, comno, เลขจาก and ประเภทจาก keep whatever values
        ' the double-click handlers last assigned to the same FormFindNumber object.
        FormFindNumber.Text = GETString(448232)
        FormFindNumber.ShowDialog()
        TimerRefresh.Enabled = True
    End Sub
End Class
