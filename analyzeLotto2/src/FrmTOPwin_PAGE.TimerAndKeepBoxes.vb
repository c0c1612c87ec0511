' Runs a one-shot calculation when the form's timer fires, copies the resulting totals into shared
' fields, then closes the form; it also handles the eight keep boxes. Timer1_Tick freezes the
' eight lists with BginEditALL, then runs Run and the Load routines. It reads the totals after
' SumALL1 and again after SumALL, and only then calls EndEditALL so the lists repaint once. The
' keep boxes form a keyboard ring walked with the arrow keys, and leaving any of them writes all
' eight values to the welcome table before colours and sums are refreshed.
Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turned off first so the tick runs only once; the form closes at the end of this handler.
        Timer1.Enabled = False

        ' With an empty winMode the label keeps its existing text.
        If winMode <> "" Then
            Label1.Text = "รายการ " & winMode
        End If

        ดึง_เงิน_สองตัวบน = ""
        ดึง_เงิน_สามตัวบน = ""
        ดึง_เงิน_สองตัวล่าง = ""
        ดึง_เงิน_สามตัวล่าง = ""
        ดึง_เงิน_สองโต๊ด = ""
        ดึง_เงิน_โต๊ด = ""
        ดึง_เงิน_วิ่งบน = ""
        ดึง_เงิน_วิ่งล่าง = ""

        ดึง_สองตัวบน = ""
        ดึง_สามตัวบน = ""
        ดึง_สองตัวล่าง = ""
        ดึง_สามตัวล่าง = ""
        ดึง_สองโต๊ด = ""
        ดึง_โต๊ด = ""
        ดึง_วิ่งบน = ""
        ดึง_วิ่งล่าง = ""

        ' The sixteen shared fields above were just reset to an empty string, so a category whose
        ' total is not above zero stays empty instead of keeping a value from an earlier run.
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังคำนวณยอด"

        BginEditALL()
        ' Lets the status panel paint before the long calculation holds the UI thread; BeginUpdate
        ' is already holding the lists back from redrawing.
        Application.DoEvents()
        ' Run goes first, then each Load routine fills its list, and SumALL1 totals them before
        ' the first capture below.
        Call Run()
        Call LOAD2UP()
        Call Load2Down()
        Call Load3UP()
        Call Load3Down()
        Call Load2Tod()

        Call Load3Tod()

        Call LoadRunUp()
        Call LoadRunDown()

        Call SumALL1()
        ' Only a total above zero is stored. For example, T2Up showing 150 sets the field to 150,
        ' while 0 leaves it empty.
        If Cdec2(T2Up.Text, False) > 0 Then
            ดึง_เงิน_สองตัวบน = Cdec2(T2Up.Text, False)
        End If
        If Cdec2(T3Up.Text, False) > 0 Then
            ดึง_เงิน_สามตัวบน = Cdec2(T3Up.Text, False)
        End If
        If Cdec2(T2Down.Text, False) > 0 Then
            ดึง_เงิน_สองตัวล่าง = Cdec2(T2Down.Text, False)
        End If
        If Cdec2(T3Down.Text, False) > 0 Then
            ดึง_เงิน_สามตัวล่าง = Cdec2(T3Down.Text, False)
        End If
        If Cdec2(T2tod.Text, False) > 0 Then
            ดึง_เงิน_สองโต๊ด = Cdec2(T2tod.Text, False)
        End If
        If Cdec2(T3tod.Text, False) > 0 Then
            ดึง_เงิน_โต๊ด = Cdec2(T3tod.Text, False)
        End If
        If Cdec2(TrunUp.Text, False) > 0 Then
            ดึง_เงิน_วิ่งบน = Cdec2(TrunUp.Text, False)
        End If
        If Cdec2(TrunDown.Text, False) > 0 Then
            ดึง_เงิน_วิ่งล่าง = Cdec2(TrunDown.Text, False)
        End If

        ' SumALL runs after the first capture, so the same text boxes may now show different
        ' totals, and the second set of fields below receives those.
        Call SumALL()
        ' The lists repaint once here, and the panel is hidden only after all the work ends.
        EndEditALL()
        PanelEx1.Visible = False

        ' This second capture uses CDec rather than Cdec2, so the box text must convert to Decimal
        ' at this point.
        If CDec(T2Up.Text) > 0 Then
            ดึง_สองตัวบน = CDec(T2Up.Text)
        End If
        If CDec(T3Up.Text) > 0 Then
            ดึง_สามตัวบน = CDec(T3Up.Text)
        End If
        If CDec(T2Down.Text) > 0 Then
            ดึง_สองตัวล่าง = CDec(T2Down.Text)
        End If
        If CDec(T3Down.Text) > 0 Then
            ดึง_สามตัวล่าง = CDec(T3Down.Text)
        End If
        If CDec(T2tod.Text) > 0 Then
            ดึง_สองโต๊ด = CDec(T2tod.Text)
        End If
        If CDec(T3tod.Text) > 0 Then
            ดึง_โต๊ด = CDec(T3tod.Text)
        End If
        If CDec(TrunUp.Text) > 0 Then
            ดึง_วิ่งบน = CDec(TrunUp.Text)
        End If
        If CDec(TrunDown.Text) > 0 Then
            ดึง_วิ่งล่าง = CDec(TrunDown.Text)
        End If

        ' Both sets of shared fields are filled before the form closes.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Must be paired with EndEditALL. Between the two calls the eight lists hold off repainting,
    ''' so rows added by the Load routines do not redraw one by one.
    ''' </summary>
    Sub BginEditALL()
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()
    End Sub

    Sub EndEditALL()
        L2up.EndUpdate()
        L3up.EndUpdate()
        L2down.EndUpdate()
        L3down.EndUpdate()
        L2tod.EndUpdate()
        L3tod.EndUpdate()
        LrunDown.EndUpdate()
        LrunUp.EndUpdate()
    End Sub

    Private Sub Keep2Up_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Keep2Up.KeyDown
        ' The eight keep boxes form a ring in the order 2Up, 3Up, 2Down, 3Down, 2tod, 3tod, RunUp,
        ' RunDown. Right moves to the next box, Left to the previous one, and Enter sends focus to
        ' Lno. Moving focus away fires lost, which saves the values.
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            ' Left from the first box wraps round to KeepRunDown.
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3Up_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep2Down_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3Down_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep2tod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3tod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub KeepRunUp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub KeepRunDown_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            ' Right from the last box wraps back to Keep2Up, closing the ring.
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub lost(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles KeepRunDown.LostFocus, _
      KeepRunUp.LostFocus, _
      Keep3Up.LostFocus, _
      Keep2Up.LostFocus, _
      Keep3tod.LostFocus, _
      Keep2tod.LostFocus, _
      Keep3Down.LostFocus, _
      Keep2Down.LostFocus


        Dim strsql As String
        ' sender is used late-bound. An empty or non-numeric entry is replaced with 0 before
        ' saving, so abc becomes 0.
        If sender.Text = "" Then sender.Text = 0
        If Not IsNumeric(sender.Text) Then sender.Text = 0

        ' Writes all eight keep values in one statement, whichever box lost focus, so every column
        ' takes the boxes' current text.
        strsql = "UPDATE welcome SET "
        strsql = strsql & "dd_keep_2up = '" & SqlText(Keep2Up.Text) & "', "
        strsql = strsql & "dd_keep_3up = '" & SqlText(Keep3Up.Text) & "', "
        strsql = strsql & "dd_keep_2down = '" & SqlText(Keep2Down.Text) & "', "
        strsql = strsql & "dd_keep_3down = '" & SqlText(Keep3Down.Text) & "', "
        strsql = strsql & "dd_keep_2tod = '" & SqlText(Keep2tod.Text) & "', "
        strsql = strsql & "dd_keep_3tod = '" & SqlText(Keep3tod.Text) & "', "
        strsql = strsql & "dd_keep_run_up = '" & SqlText(KeepRunUp.Text) & "', "
        strsql = strsql & "dd_keep_run_down = '" & SqlText(KeepRunDown.Text) & "'"
        connect(strsql)

        ' After saving, colours and totals are refreshed so they take in the new keep values.
        Call ResetColor()
        Call SumALL()
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles each backslash and single quote so the value stays inside its quoted literal.
        ' For example, 1'5 becomes 1''5.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

End Class
