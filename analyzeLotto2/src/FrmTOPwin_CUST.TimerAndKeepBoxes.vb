' When its timer fires, the form does a single load pass: it clears two sets of result fields,
' shows a wait panel, freezes the eight lists, loads each category, then records the eight total
' boxes and closes itself. The ดึง_เงิน_ fields are read after SumALL1 through LottoModule.Cdec2,
' and the ดึง_ fields after SumALL through CDec, so the two sets come from different summing
' passes. The eight Keep boxes form a ring moved through with the arrow keys. Leaving any of them
' writes all eight to mansud and re-sums.
Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is switched off first so the pass runs only once, even though DoEvents below
        ' can let further messages through.
        Timer1.Enabled = False
        ' An empty winMode leaves Label1 unchanged.
        If winMode <> "" Then
            Label1.Text = "ราคา " & winMode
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

        PanelEx1.Visible = True
        PanelEx1.Text = "กรุณารอสักครู่"

        ' Begun before the loads and ended after SumALL, so the lists fill without repainting item
        ' by item.
        BginEditALL()
        ' DoEvents lets the panel paint its text before the blocking load sequence starts.
        Application.DoEvents()

        Run()


        LOAD2UP()
        Load2Down()
        Load3UP()
        Load3Down()

        Load2Tod()
        Load3Tod()

        LoadRunUp()
        LoadRunDown()

        SumALL1()
        ' A field stays "" when its box holds zero or less, so "" marks a category with no total.
        If LottoModule.Cdec2(T2Up.Text, False) > 0 Then
            ดึง_เงิน_สองตัวบน = LottoModule.Cdec2(Me.T2Up.Text, False)
        End If
        If LottoModule.Cdec2(T3Up.Text, False) > 0 Then
            ดึง_เงิน_สามตัวบน = LottoModule.Cdec2(Me.T3Up.Text, False)
        End If

        If LottoModule.Cdec2(T2Down.Text, False) > 0 Then
            ดึง_เงิน_สองตัวล่าง = LottoModule.Cdec2(Me.T2Down.Text, False)
        End If
        If LottoModule.Cdec2(T3Down.Text, False) > 0 Then
            ดึง_เงิน_สามตัวล่าง = LottoModule.Cdec2(Me.T3Down.Text, False)
        End If

        If LottoModule.Cdec2(T2tod.Text, False) > 0 Then
            ดึง_เงิน_สองโต๊ด = LottoModule.Cdec2(Me.T2tod.Text, False)
        End If
        If LottoModule.Cdec2(T3tod.Text, False) > 0 Then
            ดึง_เงิน_โต๊ด = LottoModule.Cdec2(Me.T3tod.Text, False)
        End If

        If LottoModule.Cdec2(TrunUp.Text, False) > 0 Then
            ดึง_เงิน_วิ่งบน = LottoModule.Cdec2(Me.TrunUp.Text, False)
        End If
        If LottoModule.Cdec2(TrunDown.Text, False) > 0 Then
            ดึง_เงิน_วิ่งล่าง = LottoModule.Cdec2(Me.TrunDown.Text, False)
        End If

        SumALL()
        EndEditALL()
        PanelEx1.Visible = False

        ' This second capture runs after SumALL and after the lists are unfrozen. It uses plain
        ' CDec, which raises an exception on text that is not a number, including an empty box.
        If CDec(T2Up.Text) > 0 Then
            ดึง_สองตัวบน = CDec(Me.T2Up.Text)
        End If
        If CDec(T3Up.Text) > 0 Then
            ดึง_สามตัวบน = CDec(Me.T3Up.Text)
        End If

        If CDec(T2Down.Text) > 0 Then
            ดึง_สองตัวล่าง = CDec(Me.T2Down.Text)
        End If
        If CDec(T3Down.Text) > 0 Then
            ดึง_สามตัวล่าง = CDec(Me.T3Down.Text)
        End If

        If CDec(T2tod.Text) > 0 Then
            ดึง_สองโต๊ด = CDec(Me.T2tod.Text)
        End If
        If CDec(T3tod.Text) > 0 Then
            ดึง_โต๊ด = CDec(Me.T3tod.Text)
        End If

        If CDec(TrunUp.Text) > 0 Then
            ดึง_วิ่งบน = CDec(Me.TrunUp.Text)
        End If
        If CDec(Me.TrunDown.Text) > 0 Then
            ดึง_วิ่งล่าง = CDec(Me.TrunDown.Text)
        End If
        Me.Close()

    End Sub
    ''' <summary>
    ''' Must be paired with EndEditALL, because each BeginUpdate suspends a list's redrawing until
    ''' the matching EndUpdate.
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

    ''' <summary>
    ''' Right and Left move around a ring in the order 2Up, 3Up, 2Down, 3Down, 2tod, 3tod, RunUp,
    ''' RunDown, and Enter jumps to Lno. Left here wraps to KeepRunDown.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3Up_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2Down_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep2Down.KeyDown

        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3Down_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep2tod_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3tod_KeyDown(sender As Object, e As KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub KeepRunUp_KeyDown(sender As Object, e As KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    ''' <summary>
    ''' This is the last box of the ring, so Right wraps back to Keep2Up.
    ''' </summary>
    Private Sub KeepRunDown_KeyDown(sender As Object, e As KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all eight Keep boxes. sender is used late-bound, so its Text is read and
    ''' set without a cast.
    ''' </summary>
    Private Sub lost(sender As Object, e As EventArgs) Handles KeepRunUp.LostFocus, KeepRunDown.LostFocus, Keep3tod.LostFocus, Keep2tod.LostFocus, Keep3Down.LostFocus, Keep2Down.LostFocus, Keep3Up.LostFocus, Keep2Up.LostFocus

        ' Blank or non-numeric entries become 0. For example, "abc" is replaced, so each column
        ' written below holds a number.
        If sender.Text = "" Then
            sender.Text = 0
        End If
        If IsNumeric(sender.Text) = False Then
            sender.Text = 0
        End If

        ' All eight boxes are written, not only the one that lost focus, each as a quoted string.
        Dim mysql As String
        mysql = "UPDATE mansud SET "
        mysql = mysql & "" & "no2up = '" & SqlText(Keep2Up.Text) & "',"
        mysql = mysql & "no3up = '" & SqlText(Keep3Up.Text) & "',"
        mysql = mysql & "no2down = '" & SqlText(Keep2Down.Text) & "',"
        mysql = mysql & "no3down = '" & SqlText(Keep3Down.Text) & "',"
        mysql = mysql & "no2tod = '" & SqlText(Keep2tod.Text) & "',"
        mysql = mysql & "no3tod = '" & SqlText(Keep3tod.Text) & "',"
        mysql = mysql & "norunup = '" & SqlText(KeepRunUp.Text) & "',"
        mysql = mysql & "norundown = '" & SqlText(KeepRunDown.Text) & "'"
        ' connect receives the finished statement before ResetColor and SumALL run.
        connect(mysql)
        ResetColor()
        SumALL()

    End Sub

    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal. Nothing gives "", and every backslash and
    ''' single quote is doubled, so a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function


End Class
