' Adds keyboard shortcuts, a button for inserting rows into DataGridView1, and checks that run
' when the form closes. ProcessCmdKey sends Escape and F1 to F8 to focus changes, totals, saving
' and printing, or existing button handlers. Closing checks each grid row and cancels at the first
' row whose columns 18 and 19 add up to more than columns 7 and 8. Otherwise it saves and clears
' F5_ID and F5_NAME. A non-empty isscreenShort skips all of this for one close, because it is
' reset to empty either way.
Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub สร้างปุ่มsearchในdg2()
        ' Checking the name makes setup run only once; a second run would add the button again and
        ' attach a second Click handler, so one click would insert two rows.
        If btnSelector.Name = "btnSearch" Then Exit Sub
        btnSelector.Name = "btnSearch"
        btnSelector.FlatAppearance.BorderSize = 0
        btnSelector.Size = New Point(20, 20)
        btnSelector.ImageAlign = ContentAlignment.MiddleCenter
        btnSelector.FlatAppearance.MouseDownBackColor = Color.Transparent
        btnSelector.FlatAppearance.MouseOverBackColor = Color.Transparent
        btnSelector.BackColor = Color.Transparent
        btnSelector.Image = My.Resources.Resources.textfield_add
        DataGridView1.Controls.Add(btnSelector)
        btnSelector.Hide()
        AddHandler btnSelector.Click, AddressOf SelectorClick

    End Sub
    Private Sub SelectorClick(ByVal sender As Object, ByVal e As EventArgs)
        DataGridView1.Rows.Insert(DataGridView1.CurrentCell.RowIndex)
        ' Inserting at the current index pushes the current row down one place, so RowIndex - 1
        ' points at the new blank row, and editing starts in its column 1.
        DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex - 1).Cells(1)
        DataGridView1.BeginEdit(True)
        ' Renumbers column 0 starting from 1 for every row, so the numbers stay in sequence after
        ' the insert.
        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).Cells(0).Value = I + 1
        Next

    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        ' Escape inside any of the listed fields only moves focus back to the grid; Escape
        ' anywhere else closes the form.
        If keyData = (Keys.Escape) And (จ่ายก่อน.Focused Or จ่ายพิเศษ.Focused Or ยอดตก.Focused Or ค้างเก่า.Focused Or รวมยอด.Focused Or ชำระ.Focused Or ผู้รับเงิน.Focused Or สูญเสีย.Focused Or คงเหลือ.Focused) Then
            DataGridView1.Focus()
        ElseIf keyData = (Keys.Escape) Then
            ButtonX1.Focus()
            Me.Close()
        ElseIf keyData = (Keys.F1) Then
            SUMGRID()
        ElseIf keyData = (Keys.F2) Then
            จ่ายก่อน.Focus()
        ElseIf keyData = (Keys.F3) Then
            จ่ายก่อน.Focus()
            DataGridView1.Focus()
            ' Pending edits are saved before printing, so the report for F5_ID, passed as a
            ' one-item list, includes them.
            If ISEDIT = True Then
                SAVE()
            End If

            Dim idList As New ArrayList

            idList.Add(F5_ID)

            PrintReport.Print_INV(idList, True, True, 0)
        ElseIf keyData = (Keys.F4) Then
            ' Each F-key handler is called with Nothing for sender and e, so those handlers cannot
            ' use either argument.
            ButtonX1.Focus()
            ButtonX4_Click(Nothing, Nothing)
        ElseIf keyData = (Keys.F5) Then
            ButtonX1.Focus()
            ButtonX5_Click(Nothing, Nothing)
        ElseIf keyData = (Keys.F6) Then
            ButtonX1.Focus()
            ButtonX6_Click(Nothing, Nothing)
        ElseIf keyData = (Keys.F7) Then
            ButtonX1.Focus()
            Button7_Click(Nothing, Nothing)
        ElseIf keyData = (Keys.F8) Then
            ButtonX1.Focus()
            Button8_Click(Nothing, Nothing)
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        ' Returning True marks the key as handled; keys not listed here fall through to the base
        ' class.
        Return True

    End Function
    Private Sub FrmLottoMainF5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim I As Integer
        Dim SUMPOLD As Decimal
        Dim SUMPNEW As Decimal
        If isscreenShort = "" Then
            For I = 0 To DataGridView1.Rows.Count - 1
                SUMPOLD = 0
                SUMPNEW = 0
                SUMPOLD = SUMPOLD + Cdec2(CStr(DataGridView1.Rows(I).Cells(7).Value), False) + Cdec2(CStr(DataGridView1.Rows(I).Cells(8).Value), False)
                SUMPNEW = SUMPNEW + Cdec2(CStr(DataGridView1.Rows(I).Cells(18).Value), False) + Cdec2(CStr(DataGridView1.Rows(I).Cells(19).Value), False)

                ' Example: columns 7 and 8 hold 100 and 50 (150), and columns 18 and 19 hold 120
                ' and 40 (160). Since 160 > 150, the close is cancelled, the row's number is shown
                ' and the cursor moves to column 2.
                If SUMPNEW > SUMPOLD Then
                    MessageBox.Show("ใบที่" + DataGridView1.Rows(I).Cells(0).Value.ToString, "Confirm", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataGridView1.CurrentCell = DataGridView1.Rows(I).Cells(2)
                    e.Cancel = True
                    Exit Sub
                End If
            Next
            ' ISEDIT together with ISEDIT2 calls SAVEupdate, ISEDIT alone calls SAVE, and no
            ' ISEDIT also calls SAVEupdate.
            If ISEDIT = True Then
                If ISEDIT2 = True Then
                    SAVEupdate()

                Else
                    SAVE()
                End If

            Else
                SAVEupdate()
            End If
            F5_ID = 0
            F5_NAME = ""
            isscreenShort = ""
        Else
            isscreenShort = ""
        End If

    End Sub

    Private Sub FrmLottoMainF5_NEW_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles Me.GiveFeedback

    End Sub

    Private Sub FrmLottoMainF5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

End Class
