' Computes per-category totals and hands them to shared variables, then closes itself at the end
' of its own Load handler, so the form acts as a one-shot calculation step. Loading resets both
' groups of ดึง_ variables to empty, runs Run and the eight Load routines, sums the text boxes,
' and copies the results out. It also gives F1 and Escape shortcuts and turns wheel motion over
' Lno into arrow keys.
Imports MySql.Data.Common
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' F1 prints and Escape closes; both are reported as handled. Other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.F1) Then
            Call PrintALL()
            Return True
        ElseIf keyData = (Keys.Escape) Then
            Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' The cast assumes the event arrives as HandledMouseEventArgs; setting Handled keeps Lno
        ' from also scrolling in its own way, so only the sent keys move it.
        Dim realE = CType(e, HandledMouseEventArgs)
        realE.Handled = True
        ' SendKeys goes to whichever control has focus, so Lno must take focus first or the arrows
        ' would land elsewhere.
        Lno.Focus()

        ' Each wheel event moves ten rows. Rolling toward the user (negative Delta) sends Down,
        ' and rolling away from the user sends Up.
        If e.Delta < 0 Then
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
        Else
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
        End If

    End Sub
    Private Sub FrmTOPwin_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub FrmTOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        LoadSettings()

        ' An empty winMode leaves Label1 with its designer text.
        If winMode <> "" Then
            Label1.Text = "TOPwin  ประเภท  " & winMode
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
        PanelEx1.Text = "กำลังคำนวณยอดแบ่งรับ..."
        BginEditALL()
        ' Lets the panel paint its message before the loads below run on the UI thread.
        Application.DoEvents()
        Call Run()
        Call LOAD2UP()
        Call Load2Down()
        Call Load3UP()
        Call Load3Down()
        Call Load2Tod()
        Call Load3Tod()
        Call LoadRunUp()
        Call LoadRunDown()
        SumALL1()

        ' A category at zero or below is not copied, so its variable keeps the empty string set
        ' above.
        If Cdec2(T2Up.Text, False) > 0 Then ดึง_เงิน_สองตัวบน = CStr(Cdec2(T2Up.Text, False))
        If Cdec2(T3Up.Text, False) > 0 Then ดึง_เงิน_สามตัวบน = CStr(Cdec2(T3Up.Text, False))
        If Cdec2(T2Down.Text, False) > 0 Then ดึง_เงิน_สองตัวล่าง = CStr(Cdec2(T2Down.Text, False))
        If Cdec2(T3Down.Text, False) > 0 Then ดึง_เงิน_สามตัวล่าง = CStr(Cdec2(T3Down.Text, False))
        If Cdec2(T2tod.Text, False) > 0 Then ดึง_เงิน_สองโต๊ด = CStr(Cdec2(T2tod.Text, False))
        If Cdec2(T3tod.Text, False) > 0 Then ดึง_เงิน_โต๊ด = CStr(Cdec2(T3tod.Text, False))
        If Cdec2(TrunUp.Text, False) > 0 Then ดึง_เงิน_วิ่งบน = CStr(Cdec2(TrunUp.Text, False))
        If Cdec2(TrunDown.Text, False) > 0 Then ดึง_เงิน_วิ่งล่าง = CStr(Cdec2(TrunDown.Text, False))

        ' Re-totals after the positive amounts have been captured from the SumALL1 results.
        SumALL()
        EndEditALL()
        PanelEx1.Visible = False

        ดึง_สองตัวบน = Cdec3(T2Up.Text, False)
        ดึง_สามตัวบน = Cdec3(T3Up.Text, False)
        ดึง_สองตัวล่าง = Cdec3(T2Down.Text, False)
        ดึง_สามตัวล่าง = Cdec3(T3Down.Text, False)
        ดึง_สองโต๊ด = Cdec3(T2tod.Text, False)
        ดึง_โต๊ด = Cdec3(T3tod.Text, False)
        ดึง_วิ่งบน = Cdec3(TrunUp.Text, False)
        ดึง_วิ่งล่าง = Cdec3(TrunDown.Text, False)
        ' Closing here ends the form before the user can interact with it; the variables set above
        ' carry the results out.
        Close()
    End Sub
End Class
