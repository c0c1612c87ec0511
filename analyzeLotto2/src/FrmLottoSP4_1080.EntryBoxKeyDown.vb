' Handles keyboard entry for a number box (Tnum) and three amount boxes (Tup, Tdown, Ttod). Enter
' moves focus forward through whichever amount boxes are enabled, and at the end calls DO_COMMAND
' (or clearbox from Tnum). Digit, decimal and divide keys are mapped through one shared table to
' strings stored in the form field n. The order of the amount boxes depends on
' LottoModule.โหมดกรอกอย่างง่าย and on whether the number has three characters. Tnum_KeyDown
' disables all three amount boxes before calling check_num, so the focus chain depends on which
' boxes check_num leaves enabled.
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Tnum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyDown

        ' All three amount boxes are disabled on every key press in Tnum, digits included. After
        ' Enter, only check_num can turn them back on, and every Enabled test below reads the
        ' state it leaves.
        Tup.Enabled = False
        Tdown.Enabled = False
        Ttod.Enabled = False

        If e.KeyData = Keys.Enter Then
            ' Enter on an empty number does nothing more and leaves all three amount boxes
            ' disabled.
            If Tnum.Text = "" Then Exit Sub

            ' check_num must run before the Enabled tests below, because it is the only step
            ' between the disabling above and those tests.
            check_num()
            ' When both money checkboxes are ticked and any one amount box still holds text, Enter
            ' commits at once through DO_COMMAND instead of walking focus. The boxes keep their
            ' text even though they were just disabled.
            If CheckBoxMoney.Checked Then
                If CheckBoxMoney2.Checked Then
                    If Tup.Text <> "" Or Ttod.Text <> "" Or Tdown.Text <> "" Then
                        DO_COMMAND()
                        Exit Sub
                    End If
                End If
            End If

            ' In the mode picked by this comparison, a three-character number tries Ttod before
            ' Tdown. Every other case in this handler tries Tup, then Tdown, then Ttod. If none is
            ' enabled, clearbox(True) runs instead of DO_COMMAND.
            If LottoModule.โหมดกรอกอย่างง่าย = StringProtection.StringDecoder.GetString(109746) Then
                ' This uses the untrimmed length, unlike the Trim calls in the other handlers, so
                ' surrounding spaces count toward the three characters.
                If Tnum.Text.Length = 3 Then
                    If Tup.Enabled = True Then
                        Tup.Focus()
                    ElseIf Ttod.Enabled = True Then
                        Ttod.Focus()
                    ElseIf Tdown.Enabled = True Then
                        Tdown.Focus()
                    Else
                        clearbox(True)
                    End If
                Else
                    If Tup.Enabled = True Then
                        Tup.Focus()
                    ElseIf Tdown.Enabled = True Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled = True Then
                        Ttod.Focus()
                    Else
                        clearbox(True)
                    End If
                End If

            Else

                ' Outside that mode, both branches of this length test use the same Tup, Tdown,
                ' Ttod order.
                If Tnum.Text.Length = 3 Then
                    If Tup.Enabled = True Then
                        Tup.Focus()
                    ElseIf Tdown.Enabled = True Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled = True Then
                        Ttod.Focus()
                    Else
                        clearbox(True)
                    End If
                Else

                    If Tup.Enabled = True Then
                        Tup.Focus()
                    ElseIf Tdown.Enabled = True Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled = True Then
                        Ttod.Focus()
                    Else
                        clearbox(True)
                    End If

                End If
            End If

        Else

            ' KeyData includes modifier flags, so a shifted digit, or any key not listed, matches
            ' no branch and n stays empty.
            Dim n As String = ""
            If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
                n = StringProtection.StringDecoder.GetString(109746)
            ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
                n = StringProtection.StringDecoder.GetString(118344)
            ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
                n = StringProtection.StringDecoder.GetString(118350)
            ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
                n = StringProtection.StringDecoder.GetString(118356)
            ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
                n = StringProtection.StringDecoder.GetString(118314)
            ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
                n = StringProtection.StringDecoder.GetString(118308)
            ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
                n = StringProtection.StringDecoder.GetString(118320)
            ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
                n = StringProtection.StringDecoder.GetString(118362)
            ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
                n = StringProtection.StringDecoder.GetString(118368)
            ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
                n = StringProtection.StringDecoder.GetString(118374)
            ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
                n = StringProtection.StringDecoder.GetString(118380)
            ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
                n = StringProtection.StringDecoder.GetString(115112)
            End If


            ' Here the field is assigned unconditionally, so an unmapped key replaces Me.n with
            ' the empty value. The other three handlers guard this with n <> "".
            Me.n = n

            ' For every non-Enter key, StartThreadSound is called whenever CheckBox1 is checked,
            ' whether or not the key was mapped.
            If CheckBox1.Checked Then StartThreadSound()

        End If
    End Sub

    ''' <summary>
    ''' Continues the Enter chain from Tup, and records mapped keys the same way as Tnum_KeyDown.
    ''' </summary>
    Private Sub Tup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tup.KeyDown

        If LottoModule.โหมดกรอกอย่างง่าย = StringProtection.StringDecoder.GetString(109746) Then


            If e.KeyData = Keys.Enter Then

                ' For example, in that mode Tnum "123" with Ttod enabled sends focus to Ttod. With
                ' "12" it goes to Tdown if that is enabled, otherwise to Ttod. DO_COMMAND runs
                ' only when neither later box is enabled.
                If Ttod.Enabled = True And Trim(Tnum.Text).Length = 3 Then
                    Ttod.Focus()
                ElseIf Tdown.Enabled = True Then
                    Tdown.Focus()
                ElseIf Ttod.Enabled = True Then
                    Ttod.Focus()
                Else
                    DO_COMMAND()
                End If

            End If

        Else

            If e.KeyData = Keys.Enter Then
                ' Both of the first two branches send focus to Tdown, so in this mode the length
                ' test does not change the outcome.
                If Tdown.Enabled = True And Trim(Tnum.Text).Length = 3 Then
                    Tdown.Focus()
                ElseIf Tdown.Enabled = True Then
                    Tdown.Focus()
                ElseIf Ttod.Enabled = True Then
                    Ttod.Focus()
                Else
                    DO_COMMAND()
                End If
            End If


        End If


        ' Enter has no entry in this table. After the focus moves above, n stays empty and the
        ' guard below skips both the assignment and StartThreadSound.
        Dim n As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            n = StringProtection.StringDecoder.GetString(109746)
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            n = StringProtection.StringDecoder.GetString(118344)
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            n = StringProtection.StringDecoder.GetString(118350)
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            n = StringProtection.StringDecoder.GetString(118356)
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            n = StringProtection.StringDecoder.GetString(118314)
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            n = StringProtection.StringDecoder.GetString(118308)
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            n = StringProtection.StringDecoder.GetString(118320)
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            n = StringProtection.StringDecoder.GetString(118362)
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            n = StringProtection.StringDecoder.GetString(118368)
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            n = StringProtection.StringDecoder.GetString(118374)
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            n = StringProtection.StringDecoder.GetString(118380)
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            n = StringProtection.StringDecoder.GetString(115112)
        End If

        If n <> "" Then
            Me.n = n
            If CheckBox1.Checked Then StartThreadSound()
        End If

    End Sub

    ''' <summary>
    ''' Handles Enter in Tdown, which sits second in the order for three-character numbers in that
    ''' mode and second in the order everywhere else.
    ''' </summary>
    Private Sub Tdown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tdown.KeyDown

        If LottoModule.โหมดกรอกอย่างง่าย = StringProtection.StringDecoder.GetString(109746) Then
            If e.KeyData = Keys.Enter Then
                ' In that mode a three-character number reaches Tdown only after Ttod, so Enter
                ' commits directly. Shorter numbers still pass on to Ttod when it is enabled,
                ' otherwise they commit.
                If Trim(Tnum.Text).Length = 3 Then
                    DO_COMMAND()
                ElseIf Ttod.Enabled = True Then
                    Ttod.Focus()
                Else
                    DO_COMMAND()
                End If
            End If
        Else

            ' Outside that mode Ttod comes after Tdown, so Enter goes there if it is enabled and
            ' commits otherwise.
            If e.KeyData = Keys.Enter Then
                If Ttod.Enabled = True Then
                    Ttod.Focus()
                Else
                    DO_COMMAND()
                End If
            End If
        End If

        Dim n As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            n = StringProtection.StringDecoder.GetString(109746)
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            n = StringProtection.StringDecoder.GetString(118344)
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            n = StringProtection.StringDecoder.GetString(118350)
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            n = StringProtection.StringDecoder.GetString(118356)
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            n = StringProtection.StringDecoder.GetString(118314)
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            n = StringProtection.StringDecoder.GetString(118308)
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            n = StringProtection.StringDecoder.GetString(118320)
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            n = StringProtection.StringDecoder.GetString(118362)
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            n = StringProtection.StringDecoder.GetString(118368)
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            n = StringProtection.StringDecoder.GetString(118374)
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            n = StringProtection.StringDecoder.GetString(118380)
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            n = StringProtection.StringDecoder.GetString(115112)
        End If

        If n <> "" Then
            Me.n = n
            If CheckBox1.Checked Then StartThreadSound()
        End If

    End Sub

    ''' <summary>
    ''' Handles Enter in Ttod, which is the last box in the order except for three-character numbers
    ''' in that mode.
    ''' </summary>
    Private Sub Ttod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod.KeyDown
        If LottoModule.โหมดกรอกอย่างง่าย = StringProtection.StringDecoder.GetString(109746) Then
            If e.KeyData = Keys.Enter Then
                ' Only a three-character number in that mode continues from Ttod to Tdown,
                ' matching the order set in Tnum_KeyDown and Tup_KeyDown. Every other number
                ' commits here.
                If Trim(Tnum.Text).Length = 3 Then

                    If Tdown.Enabled = True Then
                        Tdown.Focus()
                    Else
                        DO_COMMAND()
                    End If

                Else
                    DO_COMMAND()
                End If
            End If
        Else
            If e.KeyData = Keys.Enter Then
                ' Outside that mode Ttod is always last in the order, so Enter here always calls
                ' DO_COMMAND.
                DO_COMMAND()
            End If
        End If

        Dim n As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            n = StringProtection.StringDecoder.GetString(109746)
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            n = StringProtection.StringDecoder.GetString(118344)
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            n = StringProtection.StringDecoder.GetString(118350)
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            n = StringProtection.StringDecoder.GetString(118356)
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            n = StringProtection.StringDecoder.GetString(118314)
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            n = StringProtection.StringDecoder.GetString(118308)
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            n = StringProtection.StringDecoder.GetString(118320)
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            n = StringProtection.StringDecoder.GetString(118362)
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            n = StringProtection.StringDecoder.GetString(118368)
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            n = StringProtection.StringDecoder.GetString(118374)
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            n = StringProtection.StringDecoder.GetString(118380)
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            n = StringProtection.StringDecoder.GetString(115112)
        End If

        ' Same guard as in Tup_KeyDown and Tdown_KeyDown: Enter and unmapped keys leave Me.n
        ' unchanged and do not call StartThreadSound.
        If n <> "" Then
            Me.n = n
            If CheckBox1.Checked Then StartThreadSound()
        End If

    End Sub

End Class
