' Form that shows per-number lists and reads its Keep and P values from the Setting table when
' loaded. Load keeps the form on top according to AutoClose, shows the stored send count, zeroes
' Return_Win_Price, fills the settings boxes and starts Timer1. Run fills the list views with one
' row per number: 1000 three-digit rows, 100 labelled two-digit rows followed by 900 blank ones,
' and 10 rows for each run list. On closing, the T1 and TRUN amounts are added to Return_Win_Price
' and AutoClose is cleared, so a later showing is not forced on top.
Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' F1 prints and Escape closes; both are reported as handled. Other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F1 Then 'พิมพ์
            PrintALL()
            Return True
        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub Lno_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' The handler relies on the wheel event arriving as HandledMouseEventArgs; setting Handled
        ' stops the list's own wheel scrolling, so only the simulated keys move the selection.
        Dim HME As System.Windows.Forms.HandledMouseEventArgs = e
        HME.Handled = True
        Lno.Focus()

        ' A positive Delta (wheel turned up) sends ten Left presses to the focused Lno; a zero or
        ' negative Delta falls to the else branch and sends ten Right presses.
        If e.Delta > 0 Then
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("{LEFT}")
        Else
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")
            SendKeys.Send("{RIGHT}")

        End If
    End Sub

    Private Sub FrmTOPwin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The amounts are added to the running value rather than replacing it; Load resets it to
        ' zero, so the sum covers one showing of this form.
        Return_Win_Price = Return_Win_Price + (Cdec2(T1.Text, False) + Cdec2(TRUN.Text, False))
        AutoClose = False

    End Sub

    Private Sub FrmTOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.TopMost = AutoClose
        ' An empty stored count is shown as 0 rather than left blank.
        If จำนวนครั้งที่ส่งออก = "" Then
            Label1.Text = "ส่งผรัางแล้ว   0 ครั้ง"
        Else
            Label1.Text = "ส่งผรัางแล้ว   " & จำนวนครั้งที่ส่งออก & " ครั้ง"
        End If
        Return_Win_Price = 0
        LoadSettings()
        LoadPer()
        Timer1.Enabled = True

    End Sub
    Public Sub LoadPer()

    End Sub


    Sub Run()
        Dim no As Integer = 0
        ' Each pass adds exactly one item to every list, so the new item's index equals no and
        ' Items(no) reaches the item just added; this holds only when the lists start empty.
        Do Until no > 999

            ' From 100 upward the two-digit lists get blank items, which keeps them as long as the
            ' three-digit lists so that Items(no) stays valid.
            If no > 99 Then
                Lno.Items.Add(CStr(no + 1))

                With L3up
                    ' The "00#" format pads to three digits: 7 gives 007, 42 gives 042, 512 gives
                    ' 512.
                    .Items.Add(Format(no, "00#"))
                    .Items(no).SubItems.Add("")
                End With
                With L3down
                    .Items.Add(Format(no, "00#"))
                    .Items(no).SubItems.Add("")
                End With
                With L3tod
                    .Items.Add(Format(no, "00#"))
                    .Items(no).SubItems.Add("")
                End With
                '''' 2ตัว
                With L2up
                    Dim index0 As Integer = .Items.Count
                    .Items.Add("")
                    .Items(no).SubItems.Add("")

                End With
                With L2down
                    Dim index0 As Integer = .Items.Count
                    .Items.Add("")
                    .Items(no).SubItems.Add("")

                End With
                With L2tod
                    Dim index0 As Integer = .Items.Count
                    .Items.Add("")
                    .Items(no).SubItems.Add("")

                End With
            Else
                ' Lno shows no + 1, so its rows are numbered 1 to 1000 while the other lists start
                ' at 0.
                Lno.Items.Add(CStr(no + 1))
                'keep

                With L3up
                    .Items.Add(Format(no, "00#"))
                    .Items(no).SubItems.Add("")
                End With
                With L3down
                    .Items.Add(Format(no, "00#"))
                    .Items(no).SubItems.Add("")
                End With
                With L3tod
                    .Items.Add(Format(no, "00#"))
                    .Items(no).SubItems.Add("")
                End With
                '''' 2ตัว
                With L2up
                    Dim index0 As Integer = .Items.Count
                    ' The "0#" format pads to two digits: 7 gives 07, 42 gives 42.
                    .Items.Add(Format(no, "0#"))
                    .Items(no).SubItems.Add("")

                End With
                With L2down
                    Dim index0 As Integer = .Items.Count
                    .Items.Add(Format(no, "0#"))
                    .Items(no).SubItems.Add("")

                End With
                With L2tod
                    Dim index0 As Integer = .Items.Count
                    .Items.Add(Format(no, "0#"))
                    .Items(no).SubItems.Add("")

                End With
            End If

            no += 1
        Loop

        no = 0
        ' The run lists get ten rows, labelled 00 to 09.
        Do Until no > 9

            With LrunUp
                Dim index0 As Integer = .Items.Count
                .Items.Add(Format(no, "0#"))
                .Items(no).SubItems.Add("")
            End With
            With LrunDown
                Dim index0 As Integer = .Items.Count
                .Items.Add(Format(no, "0#"))
                .Items(no).SubItems.Add("")
            End With

            no += 1
        Loop
    End Sub


    Sub LoadSettings()
        ' Only the first row of Setting is read, so the table must hold at least one row with
        ' every column named below; each value is converted implicitly to text for its box.
        Dim Settings As DataSet = connect("select * from Setting")

        Keep2Up.Text = Settings.Tables(0).Rows(0)("Keep2Up")
        Keep2Down.Text = Settings.Tables(0).Rows(0)("Keep2Down")
        Keep3Up.Text = Settings.Tables(0).Rows(0)("Keep3Up")
        Keep3Down.Text = Settings.Tables(0).Rows(0)("Keep3Down")
        Keep2tod.Text = Settings.Tables(0).Rows(0)("Keep2tod")
        Keep3tod.Text = Settings.Tables(0).Rows(0)("Keep3tod")
        KeepRunUp.Text = Settings.Tables(0).Rows(0)("KeepRunUp")
        KeepRunDown.Text = Settings.Tables(0).Rows(0)("KeepRunDown")
        '////////////////////////////////////////////////////////////////////////////
        P2Up.Text = Settings.Tables(0).Rows(0)("P2Up")
        P2Down.Text = Settings.Tables(0).Rows(0)("P2Down")
        P3Up.Text = Settings.Tables(0).Rows(0)("P3Up")
        P3Down.Text = Settings.Tables(0).Rows(0)("P3Down")
        P2tod.Text = Settings.Tables(0).Rows(0)("P2tod")
        P3tod.Text = Settings.Tables(0).Rows(0)("P3tod")
        PrunUp.Text = Settings.Tables(0).Rows(0)("PrunUp")
        PrunDown.Text = Settings.Tables(0).Rows(0)("PrunDown")
        ' loadอั้น is called only after all Keep and P boxes have been filled.
        loadอั้น()
    End Sub
End Class
