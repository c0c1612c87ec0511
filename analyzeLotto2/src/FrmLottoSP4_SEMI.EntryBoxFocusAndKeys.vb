' Drives keyboard entry for a number box (Tnum) and three amount boxes (Tup, Tdown, Ttod). A key
' in Tnum disables all three boxes, and Enter runs check_num and then focuses the first box left
' enabled, or clears the entry when none is. Enter in each amount box moves to the next enabled
' box, in an order that changes when Tnum holds three characters, and ends by calling DO_COMMAND.
' Most handlers set the shared field n and then call StartThreadSound only when CheckBox1 is
' checked.
Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Picks the grid's empty-area colour from the mode text, only when SHOW_COLOR is true; text
    ''' matching none of UP, DOWN, TOD or GROUP leaves the colour as it was.
    ''' </summary>
    Private Sub Label1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        If Label1.Text = UP Then '--- ขึ้น
            If SHOW_COLOR = True Then DG.Styles.EmptyArea.BackColor = Color.FromArgb(255, 255, 128)
        ElseIf Label1.Text = DOWN Then '-- ลง
            If SHOW_COLOR = True Then DG.Styles.EmptyArea.BackColor = Color.LightGreen
        ElseIf Label1.Text = TOD Then '--- โต๊ด
            If SHOW_COLOR = True Then DG.Styles.EmptyArea.BackColor = Color.Pink
        ElseIf Label1.Text = GROUP Then '-- รูด ควงดำ 
            If SHOW_COLOR = True Then DG.Styles.EmptyArea.BackColor = Color.Blue
        End If
    End Sub

    Sub CHK_ROW_BEFORE()

    End Sub

    Private Sub TextBoxX1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' A disabled box passes focus along the chain Tup, Tdown, Ttod, and past Ttod it runs
    ''' DO_COMMAND; SelectAll lets a new amount overwrite the old one.
    ''' </summary>
    Private Sub Tup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tup.GotFocus
        n = "LOY"
        If CheckBox1.Checked = True Then Call StartThreadSound()
        If Tup.Enabled = False Then Tdown.Focus()
        Tup.SelectAll()

    End Sub

    Private Sub Tdown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdown.GotFocus
        n = "YUANLANG"


        If CheckBox1.Checked = True Then Call StartThreadSound()
        If Tdown.Enabled = False Then Ttod.Focus()
        Tdown.SelectAll()
    End Sub

    Private Sub Ttod_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ttod.GotFocus
        n = "LANG"


        If CheckBox1.Checked = True Then Call StartThreadSound()
        If Ttod.Enabled = False Then Call DO_COMMAND()
        Ttod.SelectAll()
    End Sub

    ''' <summary>
    ''' Shared KeyPress filter for the three amount boxes: only digits and backspace (8) reach the
    ''' box; minus, space and plus are swallowed after toggling their check boxes.
    ''' </summary>
    Private Sub numtext(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Ttod.KeyPress, Tdown.KeyPress, Tup.KeyPress
        If Asc(e.KeyChar) = 45 Then '--- เลข -
            If CheckBoxMoney.Checked = False Then
                CheckBoxMoney.Checked = True
            Else
                CheckBoxMoney.Checked = False
            End If
            e.Handled = True
        ElseIf Asc(e.KeyChar) = 32 Or Asc(e.KeyChar) = 43 Then
            ' A disabled CheckBoxกลับ is forced off instead of toggled, and the sound plays only
            ' when it is switched on.
            If CheckBoxกลับ.Enabled = False Then
                CheckBoxกลับ.Checked = False
            Else
                If CheckBoxกลับ.Checked = True Then
                    CheckBoxกลับ.Checked = False
                Else
                    CheckBoxกลับ.Checked = True
                    n = "SPACE"
                    If CheckBox1.Checked = True Then
                        Call StartThreadSound()
                    End If
                End If
            End If
            e.Handled = True
        End If
        ' Any other character outside 48 to 57, the digits 0 to 9, is swallowed.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Tnum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.GotFocus
    End Sub

    ''' <summary>
    ''' The boxes are disabled on every key, so after Enter only what check_num leaves enabled can
    ''' take focus; Enter on an empty Tnum exits and leaves all three disabled.
    ''' </summary>
    Private Sub Tnum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyDown
        Tup.Enabled = False
        Tdown.Enabled = False
        Ttod.Enabled = False
        If e.KeyData = Keys.Enter Then
            If Tnum.Text = "" Then Exit Sub
            check_num()

            If Tup.Enabled = True Then
                Tup.Focus()
            ElseIf Tdown.Enabled = True Then
                Tdown.Focus()
            ElseIf Ttod.Enabled = True Then
                Ttod.Focus()
            Else
                clearbox(True)
            End If
            Exit Sub
        End If
        ' KeyData carries modifiers, so Shift+1 matches no branch and n becomes empty; 0 maps to
        ' T10.
        Dim neu As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            neu = "T1"


        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            neu = "T2"


        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            neu = "T3"

        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            neu = "T4"

        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            neu = "T5"

        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            neu = "T6"

        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            neu = "T7"

        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            neu = "T8"

        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            neu = "T9"

        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            neu = "T10"

        End If
        n = neu
        If CheckBox1.Checked = True Then
            Call StartThreadSound()
        End If
    End Sub

    Private Sub Tup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tup.KeyDown
        If e.KeyData = Keys.Enter Then
            ' For a three-character Tnum such as "123", Enter goes Tup to Ttod, then Ttod to
            ' Tdown, then Tdown to DO_COMMAND; for "12" it goes Tup to Tdown to Ttod.
            If Ttod.Enabled = True And Trim(Tnum.Text).Length = 3 Then
                Ttod.Focus()
            ElseIf Tdown.Enabled = True Then
                Tdown.Focus()
            ElseIf Ttod.Enabled = True Then
                Ttod.Focus()
            Else
                Call DO_COMMAND()
            End If
        End If
    End Sub

    Private Sub Tdown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tdown.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Here a three-character Tnum is already at the end of its order, so it submits
            ' without visiting Ttod.
            If Trim(Tnum.Text).Length = 3 Then
                Call DO_COMMAND()
            ElseIf (Ttod.Enabled = True) Then
                Ttod.Focus()
            Else
                Call DO_COMMAND()
            End If
        End If
    End Sub

    Private Sub Ttod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod.KeyDown
        If e.KeyData = Keys.Enter Then
            ' For three characters Tdown still follows; otherwise Ttod is the last box.
            If Trim(Tnum.Text).Length = 3 Then
                If Tdown.Enabled = True Then
                    Tdown.Focus()
                Else
                    Call DO_COMMAND()
                End If
            Else
                Call DO_COMMAND()
            End If
        End If
    End Sub

    Sub CHK_S()


        ' Any value other than "MAIN", including an empty one, is shown as the backup server.
        If Server_STATUS <> "MAIN" Then
            Label_status.Text = "Backup Server"
            Label_status.BackColor = Color.Red
        Else
            Label_status.Text = "Main Server"
            Label_status.BackColor = Color.Green
        End If
    End Sub


End Class
