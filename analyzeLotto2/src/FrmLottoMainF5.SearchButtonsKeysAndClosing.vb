' Adds a row-insert button to DataGridView1, maps Escape and F1–F8 to form actions, and checks and
' saves the grid when the form closes. An empty isscreenShort turns on two things: column 0 is
' renumbered after an insert, and the close-time check and save run. ISEDIT and ISEDIT2 decide
' which save routine runs, both from F3 and on close. Closing then resets F5_ID, F5_NAME and
' isscreenShort.
Imports DevComponents.DotNetBar


Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub สร้างปุ่มsearchในdg2()

        ' The Name check makes repeated calls set up the button, add it to the grid and attach the
        ' Click handler only once; without it each call would add another handler.
        If btnSelector.Name <> "RowSelector" Then
            btnSelector.Name = "RowSelector"
            btnSelector.FlatAppearance.BorderSize = 0
            btnSelector.Size = New Point(20, 20)
            btnSelector.ImageAlign = ContentAlignment.MiddleCenter
            btnSelector.FlatAppearance.MouseDownBackColor = Color.Transparent
            btnSelector.FlatAppearance.MouseOverBackColor = Color.Transparent
            btnSelector.BackColor = Color.Transparent
            btnSelector.Image = My.Resources.textfield_add
            DataGridView1.Controls.Add(btnSelector)
            btnSelector.Hide()
            AddHandler btnSelector.Click, AddressOf SelectorClick
        End If
    End Sub
    Private Sub SelectorClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Inserting at the current index pushes the current row down one, and the current cell
        ' moves with it. For example, with the cursor on row 3 the new blank row becomes 3, so
        ' RowIndex - 1 below lands on it.
        DataGridView1.Rows.Insert(DataGridView1.CurrentCell.RowIndex)
        DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex - 1).Cells(1)
        DataGridView1.BeginEdit(True)
        If isscreenShort = "" Then
            ' Column 0 is rewritten as 1-based positions so the numbers stay in order after the
            ' insert.
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next

        End If
    End Sub
    ''' <summary>
    ''' Each handled key ends with Exit Function, which returns True.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Handled keys leave through Exit Function, so this value is what they return.
        ProcessCmdKey = True
        ' Escape inside any PTT box only moves focus back to the grid; Escape anywhere else closes
        ' the form.
        If keyData = Keys.Escape And (PTT1.Focused Or PTT2.Focused Or PTT3.Focused _
            Or PTT4.Focused Or PTT5.Focused Or PTT6.Focused Or PTT7.Focused _
            Or PTT8.Focused Or PTT9.Focused) Then
            DataGridView1.Focus()
            Exit Function
        ElseIf keyData = Keys.Escape Then
            ButtonX1.Focus()
            Me.Close()
            Exit Function
        End If
        If keyData = Keys.F1 Then
            SUMGRID()
            Exit Function
        ElseIf keyData = Keys.F2 Then
            PTT1.Focus()
            Exit Function
        ElseIf keyData = Keys.F3 Then
            ' F3 saves first when ISEDIT is set, then prints the current F5_ID as a one-item list.
            PTT1.Focus()
            DataGridView1.Focus()
            If ISEDIT = True Then
                SAVE()
            End If

            Dim arrayID As New ArrayList()

            arrayID.Add(F5_ID)

            PrintReport.Print_INV(arrayID, True, True, 0)

            Exit Function
        ElseIf keyData = Keys.F4 Then
            ButtonX1.Focus()
            ButtonX4_Click(Nothing, Nothing)
            Exit Function
        ElseIf keyData = Keys.F5 Then
            ButtonX1.Focus()
            ButtonX5_Click(Nothing, Nothing)
            Exit Function
        ElseIf keyData = Keys.F6 Then
            ButtonX1.Focus()
            ButtonX6_Click(Nothing, Nothing)
            Exit Function
        ElseIf keyData = Keys.F7 Then
            ButtonX1.Focus()
            Button7_Click(Nothing, Nothing)
            Exit Function
        ElseIf keyData = Keys.F8 Then
            ButtonX1.Focus()
            Button8_Click(Nothing, Nothing)
            Exit Function
        End If

        ' Keys not handled above go to the base form's handling.
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub FrmLottoMainF5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If isscreenShort = "" Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' The totals are reset for each row, so each row is checked on its own. For
                ' example, column 2 = 100, column 9 = 60 and column 10 = 50 gives 110 > 100, so
                ' the close is cancelled with the cursor on column 2.
                Dim totin As Decimal = 0
                Dim totout As Decimal = 0
                ' Blank cells are skipped; the other values are added to Decimal through late
                ' binding.
                If DataGridView1.Rows(i).Cells(2).Value <> "" Then
                    totin += DataGridView1.Rows(i).Cells(2).Value
                End If
                If DataGridView1.Rows(i).Cells(9).Value <> "" Then
                    totout += DataGridView1.Rows(i).Cells(9).Value
                End If
                If DataGridView1.Rows(i).Cells(10).Value <> "" Then
                    totout += DataGridView1.Rows(i).Cells(10).Value
                End If
                If totout > totin Then
                    MessageBox.Show("ยอดวิ่งเกินกำหนด", "ไม่สามารถบันทึกข้อมูลในกรุ๊ป F5 ได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(2)
                    e.Cancel = True
                    Exit Sub
                End If
            Next

            ' ISEDIT with ISEDIT2 calls SAVEupdate, ISEDIT alone calls SAVE, and no ISEDIT calls
            ' SAVEupdate.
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
            ' A non-empty isscreenShort skips the check and the save, and is only cleared.
            isscreenShort = ""

        End If
    End Sub

    Private Sub FrmLottoMainF5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
End Class
