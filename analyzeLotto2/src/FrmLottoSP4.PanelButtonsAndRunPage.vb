Imports System.Data.OleDb
Imports System.Data
Imports System.Management
Imports System.Threading
Imports Microsoft.Win32
Imports System.Text.RegularExpressions
Imports analyze_Lotto2.FuncRundomcode2
Imports analyze_Lotto2.FuncService
Imports analyze_Lotto2.FilePath
Imports analyze_Lotto2.funUser

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Event UI"

    ''' <summary>
    ''' The caption holds the toggle state. On "ซ่อน", Panel1 moves up 101 pixels and grows by 101
    ''' while PanelEx2 shrinks by 101, so the two stay the same combined height, and sixteen labels
    ''' are shown. The other branch undoes each step with the same 101. If the offsets or control
    ''' lists differ between branches, repeated toggles drift the layout.
    ''' </summary>
    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        If ButtonX11.Text = "ซ่อน" Then
            Panel1.Location = New Point(Panel1.Location.X, Panel1.Location.Y - 101)
            Panel1.Size = New Size(Panel1.Width, Panel1.Height + 101)
            PanelEx2.Size = New Size(PanelEx2.Width, PanelEx2.Height - 101)
            ButtonX11.Text = "ขยาย"
            Label11.Visible = True
            LTrun_p.Visible = True
            LTrun_c.Visible = True
            LTrun.Visible = True
            Label12.Visible = True
            LT2_p.Visible = True
            LT2_c.Visible = True
            LT2.Visible = True
            Label13.Visible = True
            LT3_p.Visible = True
            LT3_c.Visible = True
            LT3.Visible = True
            Label40.Visible = True
            LTOTAL_p23.Visible = True
            LTOTAL_c23.Visible = True
            LTOTAL23.Visible = True
        Else
            Panel1.Location = New Point(Panel1.Location.X, Panel1.Location.Y + 101)
            Panel1.Size = New Size(Panel1.Width, Panel1.Height - 101)
            PanelEx2.Size = New Size(PanelEx2.Width, PanelEx2.Height + 101)
            ButtonX11.Text = "ซ่อน"
            Label11.Visible = False
            LTrun_p.Visible = False
            LTrun_c.Visible = False
            LTrun.Visible = False
            Label12.Visible = False
            LT2_p.Visible = False
            LT2_c.Visible = False
            LT2.Visible = False
            Label13.Visible = False
            LT3_p.Visible = False
            LT3_c.Visible = False
            LT3.Visible = False
            Label40.Visible = False
            LTOTAL_p23.Visible = False
            LTOTAL_c23.Visible = False
            LTOTAL23.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' loadเลขปิด runs before PanelServer is made visible, so the panel is filled when it appears.
    ''' A second click only hides it and reloads nothing.
    ''' </summary>
    Private Sub ButtonShowUn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowUn.Click
        If PanelServer.Visible = False Then
            ButtonX6.Text = "◄ ปิดเมนูเลือกเลข"
            LabelX14.Text = "เลขท้าย 2 ตัวบน"
            If lang = "CN" Then
                LabelX14.Text = "เลขท้าย 2 ตัวบน"
            End If
            loadเลขปิด()
            PanelServer.Visible = True
        Else
            PanelServer.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' BeforeReport is given empty arguments here, and the dialog is given only the current
    ''' com_use.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        BeforeReport("", "")
        Dim FrmTOP_OLD_UN = New FrmTOP_OLD_UN
        FrmTOP_OLD_UN.COMMNOO = com_use.Text
        FrmTOP_OLD_UN.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both branches move 62 pixels between Panel3 and the Panel4/Panel_กรอกอย่างง่าย pair. For
    ''' example, with Panel3 at 300 wide, "ขยาย" makes it 238, and Panel4 grows by 62 and shifts
    ''' left by 62, so its right edge stays where it was. Panel4 is always placed at Y 0.
    ''' </summary>
    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click

        Dim size_width As Integer = 62

        If ButtonX12.Text = "ขยาย" Then
            ButtonX12.Text = "ซ่อน"
            ButtonX12.Image = My.Resources._31__3_
            Panel3.Size = New Size(Panel3.Width - size_width, Panel3.Height)
            Panel4.Size = New Size(Panel4.Width + size_width, Panel4.Height)
            Panel4.Location = New Point(Panel4.Location.X - size_width, 0)
            Panel_กรอกอย่างง่าย.Size = New Size(Panel_กรอกอย่างง่าย.Width + size_width, Panel_กรอกอย่างง่าย.Height)
            Panel_กรอกอย่างง่าย.Location = New Point(Panel_กรอกอย่างง่าย.Location.X - size_width, Panel_กรอกอย่างง่าย.Location.Y)
        Else
            ButtonX12.Text = "ขยาย"
            ButtonX12.Image = My.Resources._32__3_
            Panel3.Size = New Size(Panel3.Width + size_width, Panel3.Height)
            Panel4.Size = New Size(Panel4.Width - size_width, Panel4.Height)
            Panel4.Location = New Point(Panel4.Location.X + size_width, 0)
            Panel_กรอกอย่างง่าย.Size = New Size(Panel_กรอกอย่างง่าย.Width - size_width, Panel_กรอกอย่างง่าย.Height)
            Panel_กรอกอย่างง่าย.Location = New Point(Panel_กรอกอย่างง่าย.Location.X + size_width, Panel_กรอกอย่างง่าย.Location.Y)
        End If
    End Sub

    ''' <summary>
    ''' The flag makes checkwrongcom hide PanelEx7 and return at once. The warning stays hidden on
    ''' every later call while the flag remains set.
    ''' </summary>
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        ไม่แสดงแจ้งเตือน = True
        checkwrongcom()
    End Sub

    Private Sub TextBoxX2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxX2.KeyPress
        ' Only digits, control keys such as Backspace, and "." reach the box. Every other
        ' character is swallowed.
        If Char.IsNumber(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False AndAlso e.KeyChar <> "." Then
            e.Handled = True
        End If
        ' Space is blocked as well. With a customer set, it replaces the text with RunPage's next
        ' sheet number, queues that number for TimerPlaySoundArray, and sends End to move the
        ' caret after it.
        If Asc(e.KeyChar) = 32 Then
            e.Handled = True
            If รหัสบุคคล <> "" Then
                TextBoxX2.Text = RunPage()
                Sound_Arr = TextBoxX2.Text
                TimerPlaySoundArray.Enabled = True
                SendKeys.Send("{END}")
            End If
        End If

    End Sub

    ''' <summary>
    ''' The table name depends on Database_Mode: "1" gives tlotto1, "2" gives tlotto1_1, and any
    ''' other value gives tbl2.
    ''' </summary>
    Function RunPage() As Integer
        Dim table_name As String = "tbl2"
        If LottoModule.Database_Mode = "1" Then
            table_name = "tlotto1"
        ElseIf LottoModule.Database_Mode = "2" Then
            table_name = "tlotto1_1"
        Else
            table_name = "tbl2"
        End If
        Dim ds = connect("SELECT COUNT( * ) as pp  FROM " & รหัสบุคคล & " tdate WHERE runstatus = 'on'  group by date_run , runtype" & table_name)
        ' No rows means no run is counted yet, so the first sheet is 1. Otherwise only the first
        ' row's pp is read and one is added, so a count of 4 gives sheet 5.
        If ds.Tables(0).Rows.Count = 0 Then
            Return 1
        Else
            Return CInt(ds.Tables(0).Rows(0)("pp")) + 1
        End If
    End Function

    Private Sub คนหาตวเลของรหสToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles คนหาตวเลของรหสToolStripMenuItem.Click
        ' With nothing selected the menu item does nothing, which matches
        ' ContextMenuStrip2_Opening disabling it.
        If ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' The customer code goes to the dialog wrapped in "<" on both sides, and the search box is
        ' cleared before each show.
        FormFindNumber.cust_no = "<" + ListView1.SelectedItems(0).SubItems(0).Text + "<"
        FormFindNumber.comno = com_use.Text
        FormFindNumber.Text = " " + "&KEY_PARAMETER: " + com_use.Text + "  &TITLE : เลขท้าย 2 ตัวบน-ล่าง ของเลขท้าย 2tec || " + "เลือกเลขท้าย 2 ตัว : " + ListView1.SelectedItems(0).SubItems(0).Text + " = " + ListView1.SelectedItems(0).SubItems(1).Text + " ตัว "
        FormFindNumber.TextBox1.Text = ""
        FormFindNumber.ShowDialog()
    End Sub

    Private Sub PanelAudio_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles PanelAudio.ControlAdded
        ' This handler and ControlRemoved run the same check, so PanelAudio is visible exactly
        ' while it holds at least one child control.
        If PanelAudio.Controls.Count <> 0 Then
            PanelAudio.Visible = True
        Else
            PanelAudio.Visible = False
        End If
    End Sub

    Private Sub PanelAudio_ControlRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles PanelAudio.ControlRemoved
        If PanelAudio.Controls.Count <> 0 Then
            PanelAudio.Visible = True
        Else
            PanelAudio.Visible = False
        End If
    End Sub

    Private Sub ButtonF10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF10.Click
        If ButtonF10.Visible = False Then
            Exit Sub
        End If
    End Sub

    Private Sub ButtonF11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF11.Click
        If ButtonF11.Visible = False Then
            Exit Sub
        End If
    End Sub

#End Region


End Class
