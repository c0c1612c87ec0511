' Loads the lists and totals once when Timer1 fires, copies each positive total into string fields
' declared elsewhere, and links the eight keep boxes for arrow-key movement and saving.
' Timer1_Tick does all loading between BginEditALL and EndEditALL while a wait panel is shown. The
' keep boxes form a ring that Left and Right walk through, and Enter sends focus to Lno. Leaving
' any keep box fixes up its text, writes all eight keep values in one REPLACE statement, then
' recolors and re-totals.
Imports analyze_Lotto2.LottoModule
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf returns the identifier's own text, so this holds the string betTableName, which the
    ''' REPLACE in lost uses as the table name.
    ''' </summary>
    Private ReadOnly betTableName As String = NameOf(betTableName)

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes each enable give one load pass, even if the work below
        ' outlasts the interval. The fields cleared below end this pass empty for any category
        ' whose total is not above zero.
        Timer1.Enabled = False
        If winMode <> "" Then Label1.Text = "WinMode = " & winMode & "  winPage = " & winPage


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

        ' The wait panel is shown and DoEvents is called so the panel can paint before the long
        ' load runs on the UI thread.
        PanelEx1.Visible = True
        PanelEx1.Text = "กรุณารอสักครู่....."
        BginEditALL()
        Application.DoEvents()

        ' Run comes first, then the eight Load calls, then SumALL1. The first captures below read
        ' the text boxes only after this sequence.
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


        ' Each field was cleared above, so it stays empty unless the total is above zero. For
        ' example, T2Up.Text "150" stores "150", while "0" leaves it empty.
        If Cdec2(T2Up.Text, False) > 0 Then ดึง_เงิน_สองตัวบน = CStr(Cdec2(T2Up.Text, False))
        If Cdec2(T3Up.Text, False) > 0 Then ดึง_เงิน_สามตัวบน = CStr(Cdec2(T3Up.Text, False))
        If Cdec2(T2Down.Text, False) > 0 Then ดึง_เงิน_สองตัวล่าง = CStr(Cdec2(T2Down.Text, False))
        If Cdec2(T3Down.Text, False) > 0 Then ดึง_เงิน_สามตัวล่าง = CStr(Cdec2(T3Down.Text, False))
        If Cdec2(T2tod.Text, False) > 0 Then ดึง_เงิน_สองโต๊ด = CStr(Cdec2(T2tod.Text, False))
        If Cdec2(T3tod.Text, False) > 0 Then ดึง_เงิน_โต๊ด = CStr(Cdec2(T3tod.Text, False))

        If Cdec2(TrunUp.Text, False) > 0 Then ดึง_เงิน_วิ่งบน = CStr(Cdec2(TrunUp.Text, False))
        If Cdec2(TrunDown.Text, False) > 0 Then ดึง_เงิน_วิ่งล่าง = CStr(Cdec2(TrunDown.Text, False))

        SumALL()


        ' Balances BginEditALL; without it the eight lists stay in update mode.
        EndEditALL()
        PanelEx1.Visible = False

        ' This second group is read after SumALL and EndEditALL, where the first group was read
        ' before them. CDec raises an exception unless each text parses as a number.
        If CDec(T2Up.Text) > 0 Then ดึง_สองตัวบน = CStr(CDec(T2Up.Text))
        If CDec(T3Up.Text) > 0 Then ดึง_สามตัวบน = CStr(CDec(T3Up.Text))
        If CDec(T2Down.Text) > 0 Then ดึง_สองตัวล่าง = CStr(CDec(T2Down.Text))
        If CDec(T3Down.Text) > 0 Then ดึง_สามตัวล่าง = CStr(CDec(T3Down.Text))
        If CDec(T2tod.Text) > 0 Then ดึง_สองโต๊ด = CStr(CDec(T2tod.Text))
        If CDec(T3tod.Text) > 0 Then ดึง_โต๊ด = CStr(CDec(T3tod.Text))

        If CDec(TrunUp.Text) > 0 Then ดึง_วิ่งบน = CStr(CDec(TrunUp.Text))
        If CDec(TrunDown.Text) > 0 Then ดึง_วิ่งล่าง = CStr(CDec(TrunDown.Text))

    End Sub
    ''' <summary>
    ''' Calls BeginUpdate on all eight lists. EndEditALL calls EndUpdate on the same eight, so the
    ''' two must be called in pairs.
    ''' </summary>
    Public Sub BginEditALL()
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()
    End Sub
    Public Sub EndEditALL()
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
    ''' Right moves to the next keep box and Left to the previous one, in the order 2Up, 3Up, 2Down,
    ''' 3Down, 2tod, 3tod, RunUp, RunDown. Enter always goes to Lno.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub


    Private Sub KeepRunUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            ' Right from the last box wraps to Keep2Up, and Left from Keep2Up wraps here, closing
            ' the ring.
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    ''' <summary>
    ''' One LostFocus handler serves all eight keep boxes, so leaving any of them saves the full
    ''' set.
    ''' </summary>
    Private Sub lost(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    KeepRunDown.LostFocus, KeepRunUp.LostFocus, _
    Keep3Down.LostFocus, Keep3Up.LostFocus, _
    Keep3tod.LostFocus, Keep2Up.LostFocus, _
    Keep2tod.LostFocus, Keep2Down.LostFocus


        Dim sql As String

        ' sender is Object, so Text is reached by late binding. An empty or non-numeric box is set
        ' to 0, but only the box being left is checked; the other seven are written as they stand.
        If (sender.Text = "") Then
            sender.Text = 0
        End If

        If Not (IsNumeric(sender.Text)) Then
            sender.Text = 0
        End If

        ' For example, with Keep2Up "500" and the rest "0", this builds REPLACE betTableName SET
        ' keep2Up="500",keep3Up="0",… ending with keepRunDown="0".
        sql = "REPLACE " & betTableName & " SET "

        ' Each value passes through MySqlHelper.EscapeString before being wrapped in double
        ' quotes.
        sql = sql & "keep2Up=" & """" & MySqlHelper.EscapeString(Keep2Up.Text) & """" & "," & "keep3Up=" & """" & MySqlHelper.EscapeString(Keep3Up.Text) & """" & "," & _
        "keep2Down=" & """" & MySqlHelper.EscapeString(Keep2Down.Text) & """" & "," & "keep3Down=" & """" & MySqlHelper.EscapeString(Keep3Down.Text) & """" & "," & _
         "keep2tod=" & """" & MySqlHelper.EscapeString(Keep2tod.Text) & """" & "," & "keep3tod=" & """" & MySqlHelper.EscapeString(Keep3tod.Text) & """" & "," & _
        "keepRunUp=" & """" & MySqlHelper.EscapeString(KeepRunUp.Text) & """" & "," & _
         "keepRunDown=" & """" & MySqlHelper.EscapeString(KeepRunDown.Text) & """"

        connect(sql)

        ' Recoloring and re-totaling come after the save, so they run on the values just written.
        ResetColor()
        SumALL()

    End Sub

End Class
