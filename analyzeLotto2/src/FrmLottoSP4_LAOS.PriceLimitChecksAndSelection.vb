' Holds the form's limit warnings, keyboard shortcuts and grid selection handling. Each chk_
' method compares an entered amount with its own limit field and, when the amount is higher, keeps
' showing a warning until the user answers Yes. Each pass also sets NotGOTO. ProcessCmdKey routes
' function keys and Alt shortcuts to the button handlers. Moving the selection in DG first runs
' CHKROW on the range being left. After the move it may restart TimerGoTORows, finds the section
' marker above the new row to set MODE and Label1, and calls SUM, which restarts the background
' thread only when keychange is set.
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1FlexGrid.Util
Imports System
Imports ADODB

Imports System.Threading

Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returns without a warning for an empty or non-numeric price. Otherwise the string price is
    ''' compared with Block2UP using Visual Basic's loose comparison. With Block2UP at 500, "600"
    ''' warns and "500" does not. The dialog's default button is No, so pressing Enter or choosing
    ''' No shows it again, and only Yes ends the loop.
    ''' </summary>
    Sub chk_2up(ByVal price As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If price > Block2UP Then
            Dim CANCEL As Boolean = False
            Do While CANCEL = False
                ' NotGOTO is set on every pass and never cleared here, so it is True whenever the
                ' method returns after a warning.
                NotGOTO = True
                If MessageBox.Show("ตัวเลขนี้มีการรับไว้เต็มจำนวน " & Block2UP & " ยิงซ้ำ", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    CANCEL = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rules as chk_2up, with Block3UP as the limit.
    ''' </summary>
    Sub chk_3up(ByVal price As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If price > Block3UP Then
            Dim CANCEL As Boolean = False
            Do While CANCEL = False
                NotGOTO = True
                If MessageBox.Show("ตัวเลขนี้มีการรับไว้เต็มจำนวน " & Block3UP & " พิจารณา", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    CANCEL = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rules as chk_2up, with Block2down as the limit.
    ''' </summary>
    Sub chk_2down(ByVal price As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If price > Block2down Then
            Dim CANCEL As Boolean = False
            Do While CANCEL = False
                NotGOTO = True
                If MessageBox.Show("ตัวเลขนี้มีการรับวิ่งไว้เต็มจำนวน " & Block2down & " พิจารณา", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    CANCEL = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rules as chk_2up, with Block3down as the limit.
    ''' </summary>
    Sub chk_3down(ByVal price As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If price > Block3down Then
            Dim CANCEL As Boolean = False
            Do While CANCEL = False
                NotGOTO = True
                If MessageBox.Show("ตัวเลขนี้มีการรับวิ่งไว้เต็มจำนวน " & Block3down & " พิจารณา", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    CANCEL = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rules as chk_2up, with Block2tod as the limit.
    ''' </summary>
    Sub chk_2tod(ByVal price As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If price > Block2tod Then
            Dim CANCEL As Boolean = False
            Do While CANCEL = False
                NotGOTO = True
                If MessageBox.Show("ตัวเลขนี้มีการรับกลับเต็มจำนวน " & Block2tod & " พิจารณา", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    CANCEL = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Takes no amount and warns every time it is called, so any condition for the group warning
    ''' lies with the caller; the Yes-only exit and NotGOTO behave as in the price checks.
    ''' </summary>
    Sub chk_group()
        Dim CANCEL As Boolean = False
        Do While CANCEL = False
            NotGOTO = True
            If MessageBox.Show("เลขนี้มีการแทง เข้าสู่ระบบกลุ่ม !", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                CANCEL = True
            End If
        Loop
    End Sub
    ''' <summary>
    ''' Follows the same rules as chk_2up, with Block3tod as the limit.
    ''' </summary>
    Sub chk_3tod(ByVal price As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If price > Block3tod Then
            Dim CANCEL As Boolean = False
            Do While CANCEL = False
                NotGOTO = True
                If MessageBox.Show("ตัวเลขนี้มีการรับกลับเต็มจำนวน " & Block3tod & " พิจารณา", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    CANCEL = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rules as chk_2up, with BlockRunUp as the limit.
    ''' </summary>
    Sub chk_runup(ByVal price As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If price > BlockRunUp Then
            Dim CANCEL As Boolean = False
            Do While CANCEL = False
                NotGOTO = True
                If MessageBox.Show("ตัวเลขนี้มีการรับบน เต็มจำนวน " & BlockRunUp & " พิจารณา", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    CANCEL = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rules as chk_2up, with BlockRunDown as the limit.
    ''' </summary>
    Sub chk_rundown(ByVal price As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If price > BlockRunDown Then
            Dim CANCEL As Boolean = False
            Do While CANCEL = False
                NotGOTO = True
                If MessageBox.Show("ตัวเลขนี้มีการรับล่าง เต็มจำนวน " & BlockRunDown & " พิจารณา", _
                                  "คำเตือน", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Error, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    CANCEL = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Function keys and shortcuts call the button handlers with Nothing, so those handlers must
    ''' not use sender or e. A shortcut is reported as handled after it runs; Home, Insert and Ctrl+F,
    ''' which move focus or start a timer, and every other key go on to the base handling.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' ISCLICK is cleared for every key before any handler runs, so handlers reached from a
        ' shortcut see it False.
        ISCLICK = False
        If keyData = Keys.F1 Then
            F1_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F2 Then
            F2_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F3 Then
            F3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F4 Then
            F4_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F5 Then
            F5_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F6 Then
            F6_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F7 Then
            F7_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F8 Then
            F8_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F10 Then
            F10_Click(Nothing, Nothing)
            Return True

        ElseIf keyData = (Keys.Alt Or Keys.X) Then
            Me.Close()
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.G) Then
            Button22_Click_1(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.Q) Then
            ' Alt+Q moves focus to TextBoxX1 before closing, while Alt+X closes directly.
            TextBoxX1.Focus()
            Me.Close()
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.F) Then
            Button20_Click(Nothing, Nothing)
            Return True
        End If


        If keyData = Keys.Home Then
            TextBoxX1.Focus()
            TextBoxX1.SelectAll()
        End If
        If keyData = Keys.Insert Then
            TextBoxX2.Focus()
            TextBoxX2.SelectAll()
        End If
        If keyData = (Keys.Control Or Keys.F) Then
            ' Ctrl+F only enables TimerFind, so whatever that timer does runs later on its tick
            ' and not inside this key handler.
            TimerFind.Enabled = True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Does nothing unless keychange is set, and clears the flag before restarting. Repeated calls
    ''' without a new change therefore leave the running thread alone. The current thread is
    ''' cancelled before a new one is started.
    ''' </summary>
    Sub SUM()
        If keychange = False Then Exit Sub

        keychange = False

        CancelThread()
        StartThread()
    End Sub


    Private Sub DG_AfterSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.AfterSelChange
        Try
            ' Turning TimerGoTORows off and on restarts its interval, so fast selection moves keep
            ' pushing its tick back. It restarts when column 1 of the row above the new selection
            ' is empty, or when the new row's column 1 is empty and the selection is not in column
            ' 1. Any exception from these lookups, such as a row index outside the grid, is
            ' ignored, and the rest of the handler still runs.
            If DG(e.NewRange.r1 - 1, 1) = "" Then
                TimerGoTORows.Enabled = False
                TimerGoTORows.Enabled = True
            ElseIf DG(e.NewRange.r1, 1) = "" And Not e.NewRange.c1 = 1 Then
                TimerGoTORows.Enabled = False
                TimerGoTORows.Enabled = True
            End If
        Catch ex As Exception

        End Try

        ตรวจสอบสถานะปัจจุบัน(e.NewRange)
        Label1.Text = MODE
        ' NEW_KEY is set True on every selection change, before SUM decides whether to restart the
        ' thread.
        NEW_KEY = True
        SUM() : Exit Sub
    End Sub

    Private Sub DG_BeforeSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.BeforeSelChange
        If ISbuSy Then Exit Sub
        ' CHKROW receives the range being left, before the selection actually moves; the check is
        ' skipped entirely while ISbuSy is set.
        CHKROW(e.OldRange)
    End Sub
    ''' <summary>
    ''' Walks upward through column 1, starting at and including the first selected row, until a
    ''' cell equals UP, DOWN, TOD or GROUP, and stores that marker in MODE. For example, selecting
    ''' row 5 below a marker in row 2 checks rows 5, 4, 3 and 2, and MODE becomes that marker. If no
    ''' marker lies above, the index runs past the top of the grid, the exception is swallowed, and
    ''' MODE keeps its previous value.
    ''' </summary>
    Sub ตรวจสอบสถานะปัจจุบัน(ByVal CC As CellRange)
        Try
            Dim isGROUP As String = ""
            Dim rrr As Integer = CC.r1
            Do While isGROUP = ""
                Dim value As String = DG(rrr, 1)
                If value = UP Or value = DOWN Or value = TOD Or value = GROUP Then
                    isGROUP = value
                End If
                rrr = rrr - 1

            Loop
            MODE = isGROUP
        Catch ex As Exception

        End Try
    End Sub
    End Class
