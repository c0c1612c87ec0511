' Prepares a page of number-keyed lists and stored "keep" values for the customer named by
' SELECT_CUST and SELECT_CUST_page. On load, the form sets its titles. It then fills the keep text
' boxes from the first row of tb_pageTOP through LoadSettings, and only after that enables Timer1.
' Run fills the lists so that each number sits at the same row index in every list, with Lno
' giving the row number. F1 calls PrintALL and Escape closes the form, while wheel movement over
' Lno is turned into simulated key strokes.
Imports C1.Win.C1FlexGrid
Imports ADODB

Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' F1 and Escape return True, so the key counts as consumed and goes no further. Every other
    ''' key goes to the base handler, whose result is returned.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F1 Then
            PrintALL()
        ElseIf keyData = Keys.Escape Then
            Me.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True
    End Function

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        Dim handledArgs As HandledMouseEventArgs = DirectCast(e, HandledMouseEventArgs)
        ' Marking the wheel event handled stops the list's own wheel scrolling, so only the key
        ' strokes below move Lno.
        handledArgs.Handled = True
        Lno.Focus()
        ' Each notch sends ten key strokes no matter how large Delta is. A Delta of zero falls
        ' into the down branch. SendKeys goes to Lno, which now has focus.
        If e.Delta > 0 Then
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
            SendKeys.Send("SCROLL_UP_KEYS")
        Else
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
            SendKeys.Send("SCROLL_DOWN_KEYS")
        End If
    End Sub

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Text = "รายการยอดทดลอง " & SELECT_CUST & " รหัส " & SELECT_CUST_page
        Label1.Text = "รายการยอดทดลอง " & SELECT_CUST & " รหัส " & SELECT_CUST_page
        LoadSettings()
        ' Timer1 is enabled after LoadSettings returns, so its ticks begin only once the keep
        ' boxes hold the stored values.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Adds 1000 rows to Lno and to the six 3-digit and 2-digit lists, and 10 rows to each run
    ''' list. Each new row also gets one empty sub-item, which serves as a second column. Items(l)
    ''' assumes every list was empty when Run began; calling Run twice would attach the sub-items to
    ''' the earlier rows.
    ''' </summary>
    Sub Run()

        For l As Integer = 0 To 999

            ' For l = 7, the row shows "8" in Lno, "007" in the 3-digit lists and "07" in the
            ' 2-digit lists.
            If l <= 99 Then
                With Lno
                    .Items.Add(CStr(l + 1))
                End With
                With L3up
                    .Items.Add(Format(l, "D3"))
                    .Items(l).SubItems.Add("")
                End With
                With L3down
                    .Items.Add(Format(l, "D3"))
                    .Items(l).SubItems.Add("")
                End With
                With L3tod
                    .Items.Add(Format(l, "D3"))
                    .Items(l).SubItems.Add("")
                End With

                With L2up
                    Dim q1 As Integer = .Items.Count
                    .Items.Add(Format(l, "D2"))
                    .Items(l).SubItems.Add("")
                End With
                With L2down
                    Dim q2 As Integer = .Items.Count
                    .Items.Add(Format(l, "D2"))
                    .Items(l).SubItems.Add("")
                End With
                With L2tod
                    Dim q2 As Integer = .Items.Count
                    .Items.Add(Format(l, "D2"))
                    .Items(l).SubItems.Add("")
                End With

            Else
                With Lno
                    .Items.Add(CStr(l + 1))

                End With
                With L3up
                    .Items.Add(Format(l, "D3"))
                    .Items(l).SubItems.Add("")
                End With
                With L3down
                    .Items.Add(Format(l, "D3"))
                    .Items(l).SubItems.Add("")
                End With
                With L3tod
                    .Items.Add(Format(l, "D3"))
                    .Items(l).SubItems.Add("")
                End With

                ' From l = 100 upward, the 2-digit lists get blank rows, so they reach 1000 rows
                ' like the others and index l lines up across all lists. For l = 250, the 3-digit
                ' lists show "250" while the 2-digit ones show "".
                With L2up
                    Dim q1 As Integer = .Items.Count
                    .Items.Add("")
                    .Items(l).SubItems.Add("")
                End With
                With L2down
                    Dim q2 As Integer = .Items.Count
                    .Items.Add("")
                    .Items(l).SubItems.Add("")
                End With
                With L2tod
                    Dim q2 As Integer = .Items.Count
                    .Items.Add("")
                    .Items(l).SubItems.Add("")
                End With
            End If
        Next
        ' The run lists hold the single digits 0 to 9, one row each, and again the new row sits at
        ' index i only if the list started empty.
        For i = 0 To 9
            With LrunUp
                Dim q1 As Integer = .Items.Count
                .Items.Add(Format(i, "D1"))
                .Items(i).SubItems.Add("")
            End With
            With LrunDown
                Dim q2 As Integer = .Items.Count
                .Items.Add(Format(i, "D1"))
                .Items(i).SubItems.Add("")
            End With
        Next

    End Sub

    ''' <summary>
    ''' Every value comes from row 0 of the first table, so tb_pageTOP must return at least one row
    ''' or Rows(0) throws; any further rows are ignored. Each column value is converted to the Text
    ''' string, so a DBNull column would fail that conversion.
    ''' </summary>
    Sub LoadSettings()
        Dim s As DataSet = connect("select * from tb_pageTOP")

        Keep2Up.Text = s.Tables(0).Rows(0)("keep2Up")
        Keep2Down.Text = s.Tables(0).Rows(0)("keep2Down")

        Keep3Up.Text = s.Tables(0).Rows(0)("keep3Up")
        Keep3Down.Text = s.Tables(0).Rows(0)("keep3Down")

        Keep2tod.Text = s.Tables(0).Rows(0)("keep2tod")
        Keep3tod.Text = s.Tables(0).Rows(0)("keep3tod")

        KeepRunUp.Text = s.Tables(0).Rows(0)("keepRunUp")
        KeepRunDown.Text = s.Tables(0).Rows(0)("keepRunDown")

    End Sub
End Class
