' Computes a set of summary figures when the form loads and then closes itself, while also mapping
' a few keys and the mouse wheel on Lno. Load resets the TT counters and the ดึง_ fields, then
' shows PanelEx1. It runs a fixed sequence of loaders and the two sums between BginEditALL and
' EndEditALL, and copies each positive text-box figure into its field. The text boxes are read
' twice into two separate field sets: once through Cdec2 after SumALL1, and once through CDec
' after EndEditALL. TT1, TT2 and TTpage are copied last, just before Close.
Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs before the focused control sees the key, so F1 and Escape work from any control.
    ''' Returning True stops further handling, and every other key falls through to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F1 Then
            PrintALL()
            Return True
        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#Region "event"

#Region "ฟอร์ม"

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel

        ' Wheel events arrive as HandledMouseEventArgs, and setting Handled suppresses the
        ' control's own scrolling, so only the simulated arrow keys move it.
        Dim mouse As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
        mouse.Handled = True
        ' SendKeys goes to the focused control, so Lno must take focus first. Each wheel event
        ' then moves ten rows, and a Delta of zero counts as downward.
        Lno.Focus()
        If e.Delta > 0 Then
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
        Else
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
        End If
    End Sub
    Private Sub FrmTOPwin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


    End Sub
    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadSettings()
        If winMode <> "" Then Me.Label1.Text = "บิลติดบน : " & winMode

        ' The counters are zeroed and the fields emptied here, so values left from an earlier load
        ' never carry into this one.
        TT1 = 0 : TT2 = 0
        TTpage = 0
        ดึง_เงินรวม_ตรง = ""
        ดึง_เงินรวม_วิ่ง = ""
        ดึง_เงินรวม_ทั้งหมด = ""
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

        Me.PanelEx1.Visible = True
        Me.PanelEx1.Text = "S"

        BginEditALL()
        ' Lets pending messages, such as painting the newly shown PanelEx1, run before the long
        ' load sequence holds the UI thread.
        Application.DoEvents()
        ''--เปิดเลข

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
        ' A field is set only for a positive amount, and otherwise it keeps the empty string
        ' assigned above. For example, T2Up "0" leaves the field "", while "150" stores 150.
        If Cdec2(Me.T2Up.Text, False) > 0 Then
            ดึง_เงิน_สองตัวบน = Cdec2(Me.T2Up.Text, False)
        End If
        If Cdec2(Me.T3Up.Text, False) > 0 Then
            ดึง_เงิน_สามตัวบน = Cdec2(Me.T3Up.Text, False)
        End If

        If Cdec2(Me.T2Down.Text, False) > 0 Then
            ดึง_เงิน_สองตัวล่าง = Cdec2(Me.T2Down.Text, False)
        End If
        If Cdec2(Me.T3Down.Text, False) > 0 Then
            ดึง_เงิน_สามตัวล่าง = Cdec2(Me.T3Down.Text, False)
        End If

        If Cdec2(Me.T2tod.Text, False) > 0 Then
            ดึง_เงิน_สองโต๊ด = Cdec2(Me.T2tod.Text, False)
        End If
        If Cdec2(Me.T3tod.Text, False) > 0 Then
            ดึง_เงิน_โต๊ด = Cdec2(Me.T3tod.Text, False)
        End If

        If Cdec2(Me.TrunUp.Text, False) > 0 Then
            ดึง_เงิน_วิ่งบน = Cdec2(Me.TrunUp.Text, False)
        End If
        If Cdec2(Me.TrunDown.Text, False) > 0 Then
            ดึง_เงิน_วิ่งล่าง = Cdec2(Me.TrunDown.Text, False)
        End If
        SumALL()
        ''-------ปิดเลข
        EndEditALL()
        Me.PanelEx1.Visible = False
        ' CDec raises InvalidCastException on empty or non-numeric text, so each box must hold a
        ' number by this point.
        If CDec(Me.T2Up.Text) > 0 Then
            ดึง_สองตัวบน = CDec(Me.T2Up.Text)
        End If
        If CDec(Me.T3Up.Text) > 0 Then
            ดึง_สามตัวบน = CDec(Me.T3Up.Text)
        End If
        If CDec(Me.T2Down.Text) > 0 Then
            ดึง_สองตัวล่าง = CDec(Me.T2Down.Text)
        End If
        If CDec(Me.T3Down.Text) > 0 Then
            ดึง_สามตัวล่าง = CDec(Me.T3Down.Text)
        End If
        If CDec(Me.T2tod.Text) > 0 Then
            ดึง_สองโต๊ด = CDec(Me.T2tod.Text)
        End If
        If CDec(Me.T3tod.Text) > 0 Then
            ดึง_โต๊ด = CDec(Me.T3tod.Text)
        End If
        If CDec(Me.TrunUp.Text) > 0 Then
            ดึง_วิ่งบน = CDec(Me.TrunUp.Text)
        End If
        If CDec(Me.TrunDown.Text) > 0 Then
            ดึง_วิ่งล่าง = CDec(Me.TrunDown.Text)
        End If

        ดึง_เงินรวม_ตรง = TT1
        ดึง_เงินรวม_วิ่ง = TT2
        ดึง_เงินรวม_ทั้งหมด = CDec(TT1) + CDec(TT2)
        ดึง_แผ่น = TTpage

        ' The form closes itself at the end of Load, so its results remain only in the fields set
        ' above.
        Me.Close()
    End Sub

#End Region

#Region "เช็คยอดใหม่"


#End Region
#End Region

End Class
