' Runs the main form's events. A wheel turn over Lno becomes ten key presses, and PanelEx2 shifts
' with the form's width once loading is done. TimerCheckCut polls eight ok flags on each tick
' until all are set. At that point it stops itself, sorts and fills the eight list views from the
' matching arrays, runs the load and sum routines, hides PanelEx1, sets IS_LOADed and starts
' TimerRefresh. IS_LOADed gates the resize handler. ButtonItem3 stops TimerRefresh, sets
' returnตัดยอด to 5 and closes the form, after a confirmation when one is needed.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports DevComponents.DotNetBar
Imports PrintableListView

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form




    ''' <summary>
    ''' Handles the wheel by sending keys instead of scrolling. Setting Handled on the wheel's
    ''' HandledMouseEventArgs keeps the control's own wheel handling from also acting, so the sent
    ''' keys are the only effect.
    ''' </summary>
    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        Dim myMouse As System.Windows.Forms.HandledMouseEventArgs = e
        myMouse.Handled = True
        ' SendKeys.Send delivers to whichever control has focus, so Lno must hold focus before any
        ' key is queued.
        Lno.Focus()

        ' A positive Delta sends one key string ten times. A negative or zero Delta sends the
        ' other key string ten times, so each notch always gives ten key presses.
        If e.Delta > 0 Then
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))


            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355346))

        Else
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))
            SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(355358))

        End If

    End Sub

    ''' <summary>
    ''' Only the X position changes; Y is read from the panel's current location and kept. When the
    ''' form is no wider than หน้าต่าง_W, X falls back to 1.
    ''' </summary>
    Private Sub FrmTOP_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim y As Integer
        Dim x As New Point
        Dim wx As Integer

        ' Until the check timer finishes loading, IS_LOADed stays False and resizing leaves the
        ' panel where it is.
        If IS_LOADed = True Then
            wx = 1

            x = PanelEx2.Location
            y = x.Y

            If Me.Width > หน้าต่าง_W Then
                x = PanelEx2.Location
                ' Half the extra width is added to the base X of 1, so repeated size events
                ' leave the panel in one place. For example, a width of 1200 against 1000 gives
                ' 101. The Double result is rounded into an Integer.
                wx = wx + (Me.Width - หน้าต่าง_W) / 2
            End If

            PanelEx2.Location = New Point(wx, y)
        End If
    End Sub
    Private Sub RadioNew_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadioOld_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each tick rebuilds the text from the same base string and restarts cct at 0. The count and
    ''' the panel text therefore show which flags are set right now, not a running total across
    ''' ticks.
    ''' </summary>
    Private Sub TimerCheckCut_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCheckCut.Tick
        Dim cct As Integer = 0
        Dim sstr As String = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483572)

        If ok2Up = True Then
            cct += 1
            ' Each set flag replaces one substring of the base string with another, so PanelEx1
            ' shows which of the eight parts are ready.
            sstr = sstr.Replace(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483734), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483752))
        End If
        If ok2down = True Then
            cct += 1
            sstr = sstr.Replace(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483770), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483792))
        End If
        If ok3Up = True Then
            cct += 1
            sstr = sstr.Replace(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483814), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483832))
        End If
        If ok3down = True Then
            cct += 1
            sstr = sstr.Replace(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483850), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483872))
        End If
        If ok2tod = True Then
            cct += 1
            sstr = sstr.Replace(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483894), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483916))
        End If
        If ok3tod = True Then
            cct += 1
            sstr = sstr.Replace(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483938), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483960))
        End If
        If okrunUp = True Then
            cct += 1
            sstr = sstr.Replace(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483982), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(484006))
        End If
        If okrundown = True Then
            cct += 1
            sstr = sstr.Replace(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(484030), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(484058))

        End If
        PanelEx1.Text = sstr

        ' The load below runs only when all eight flags are set. The timer is disabled first so
        ' that later ticks cannot run the load again.
        If cct = 8 Then
            TimerCheckCut.Enabled = False

            ' SortNUM runs on each list before the values are written. The arrays below are
            ' matched to rows by position, so this ordering fixes which row gets which value.
            SortNUM(L2up)
            SortNUM(L3up)
            SortNUM(L2down)
            SortNUM(L3down)
            SortNUM(L2tod)
            SortNUM(L3tod)
            SortNUM(LrunUp)
            SortNUM(LrunDown)


            ' Each array must have no more entries than its list has rows, since row i is read by
            ' index. CDec turns each entry into a Decimal that then becomes the subitem text.
            For i As Integer = 0 To arr2Up.Count - 1
                L2up.Items.Item(i).SubItems(1).Text = CDec(arr2Up.Item(i))
            Next
            For i As Integer = 0 To arr2down.Count - 1
                L2down.Items.Item(i).SubItems(1).Text = CDec(arr2down.Item(i))
            Next
            For i As Integer = 0 To arr3Up.Count - 1
                L3up.Items.Item(i).SubItems(1).Text = CDec(arr3Up(i))
            Next
            For i As Integer = 0 To arr3down.Count - 1
                L3down.Items.Item(i).SubItems(1).Text = CDec(arr3down(i))
            Next

            For i As Integer = 0 To arr2tod.Count - 1
                L2tod.Items.Item(i).SubItems(1).Text = CDec(arr2tod(i))
            Next

            For i As Integer = 0 To arr3tod.Count - 1
                L3tod.Items.Item(i).SubItems(1).Text = CDec(arr3tod(i))
            Next

            For i As Integer = 0 To arrrunUp.Count - 1
                LrunUp.Items.Item(i).SubItems(1).Text = CDec(arrrunUp(i))
            Next
            For i As Integer = 0 To arrrundown.Count - 1
                LrunDown.Items.Item(i).SubItems(1).Text = CDec(arrrundown(i))
            Next
            ' Sort runs after column 1 is rewritten, so it sees the new subitem values rather than
            ' the old ones.
            Sort(L2up)
            Sort(L2down)
            Sort(L3up)
            Sort(L3down)
            Sort(L2tod)
            Sort(L3tod)
            Sort(LrunUp)
            Sort(LrunDown)
            ' The KEEP loads and SumALL come after the lists are filled and sorted, so they work
            ' on the final list contents.
            LoadKEEP()
            LoadKEEP_AFTER()
            LoadKEEP_BEFORE()
            SumALL()
            EndEditALL()
            PanelEx1.Visible = False
            ' Setting IS_LOADed here lets the resize handler start moving PanelEx2.
            IS_LOADed = True
            TimerRefresh.Enabled = True
            ' The button caption is TimeCount placed between two fixed strings.
            ButtonX1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(374516) & TimeCount & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2258)
            TimerRefresh.Enabled = True
        End If
    End Sub


    Private Sub CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox1.MouseClick
        ' A click on CheckBox1 replaces the caption with a fixed string.
        ButtonX1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(375914)
    End Sub

    Private Sub L2down_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2down.SelectedIndexChanged

    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
    End Sub

    ''' <summary>
    ''' The late-bound SelectAll call on sender needs Option Strict off. Every Keep box in the
    ''' Handles list selects its whole text when it gains focus.
    ''' </summary>
    Private Sub Gfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Keep2Up.GotFocus, Keep2Down.GotFocus, Keep2tod.GotFocus, Keep3tod.GotFocus, Keep3Down.GotFocus, Keep3Up.GotFocus, KeepRunUp.GotFocus, KeepRunDown.GotFocus
        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' Clicking into a text box can drop the selection made on focus. Repeating SelectAll on
    ''' MouseClick keeps the whole text selected after a click.
    ''' </summary>
    Private Sub Gfocus2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Keep2Up.MouseClick, Keep2Down.MouseClick, Keep2tod.MouseClick, Keep3tod.MouseClick, Keep3Down.MouseClick, Keep3Up.MouseClick, KeepRunUp.MouseClick, KeepRunDown.MouseClick
        sender.SelectAll()
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        ' An empty result from ตรวจสอบยอดตัดงวดเก่า skips the dialog. A non-empty result is shown
        ' inside the message.
        Dim SsT4 As String = ตรวจสอบยอดตัดงวดเก่า()

        If SsT4 <> "" Then
            Dim msg2 As DialogResult
            ' The default button is No, so pressing Enter cancels. Answering No leaves the form
            ' open and TimerRefresh running.
            msg2 = MessageBox.Show(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(433212) & SsT4 & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(433296), tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(108640), MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2)
            If msg2 = DialogResult.No Then
                Exit Sub
            End If
        End If
        ' TimerRefresh is stopped before Close so that no refresh tick runs while the form closes.
        ' returnตัดยอด is set first, so it holds 5 by the time the form closes.
        TimerRefresh.Enabled = False
        returnตัดยอด = 5
        Me.Close()
    End Sub
End Class
