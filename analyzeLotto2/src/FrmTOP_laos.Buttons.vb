' Handles the button and window events of the form: a search that highlights one number across
' seven result ListViews, mouse-wheel scrolling that jumps ten rows, centring of PanelEx2 on
' resize, and buttons that copy one ListView's rows into a shared dialog form's numberArr and show
' it modally. The ListViews are the shared state: their first column holds a number followed by
' the ' ดำ : ' suffix, which the search matches against and the export buttons strip. Each export
' clears numberArr before filling it, so the dialog sees only the list just picked.
Partial Public Class FrmTOP_laos
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        ' InputBox returns an empty string both on Cancel and on an empty entry, so the next check
        ' turns either into a silent exit.
        Dim inp As Object = InputBox("ค้น", "ค้น")
        If inp = "" Then
            Exit Sub
        End If
        If Not IsNumeric(inp) Then
            MessageBox.Show("กรอกเฉพาะเลข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' Length counts every character of the raw entry, including any sign or decimal point, so
        ' at most four characters pass.
        If inp.ToString.Length > 4 Then
            MessageBox.Show("กรอกเลขไม่เกิน4หลัก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' Each list is scanned in full. An item whose first column equals the trimmed entry plus
        ' the suffix turns DarkBlue, and every other item goes back to White, which clears the
        ' previous search's highlight. Example: entry ' 12 ' matches '12 ดำ : ' but not '012 ดำ :
        ' '. If several items match, all are highlighted and the view ends scrolled to the last
        ' one.
        For i = 0 To L4.Items.Count - 1
            If L4.Items(i).SubItems(0).Text = Trim(inp) & " ดำ : " Then
                Try
                    L4.Items(i).BackColor = Color.DarkBlue
                    ' BackColor is set before scrolling. EnsureVisible(i + 5) throws when i + 5 is
                    ' past the last index, and the empty Catch lets the loop go on with the match
                    ' already coloured and the first EnsureVisible done. Asking for five rows
                    ' below lifts the match up from the bottom edge.
                    L4.EnsureVisible(i)
                    L4.EnsureVisible(i + 5)
                Catch ex As Exception
                End Try
            Else
                L4.Items(i).BackColor = Color.White
            End If
        Next
        ' The same match-and-reset pass repeats for the remaining lists; each highlights
        ' independently, so one entry can be marked in several lists.
        For i = 0 To L4tod.Items.Count - 1
            If L4tod.Items(i).SubItems(0).Text = Trim(inp) & " ดำ : " Then
                Try
                    L4tod.Items(i).BackColor = Color.DarkBlue
                    L4tod.EnsureVisible(i)
                    L4tod.EnsureVisible(i + 5)
                Catch ex As Exception
                End Try
            Else
                L4tod.Items(i).BackColor = Color.White
            End If
        Next
        For i = 0 To L3.Items.Count - 1
            If L3.Items(i).SubItems(0).Text = Trim(inp) & " ดำ : " Then
                Try
                    L3.Items(i).BackColor = Color.DarkBlue
                    L3.EnsureVisible(i)
                    L3.EnsureVisible(i + 5)
                Catch ex As Exception
                End Try
            Else
                L3.Items(i).BackColor = Color.White
            End If
        Next
        For i = 0 To L3todd.Items.Count - 1
            If L3todd.Items(i).SubItems(0).Text = Trim(inp) & " ดำ : " Then
                Try
                    L3todd.Items(i).BackColor = Color.DarkBlue
                    L3todd.EnsureVisible(i)
                    L3todd.EnsureVisible(i + 5)
                Catch ex As Exception
                End Try
            Else
                L3todd.Items(i).BackColor = Color.White
            End If
        Next
        For i = 0 To L3front.Items.Count - 1
            If L3front.Items(i).SubItems(0).Text = Trim(inp) & " ดำ : " Then
                Try
                    L3front.Items(i).BackColor = Color.DarkBlue
                    L3front.EnsureVisible(i)
                    L3front.EnsureVisible(i + 5)
                Catch ex As Exception
                End Try
            Else
                L3front.Items(i).BackColor = Color.White
            End If
        Next
        For i = 0 To L2front.Items.Count - 1
            If L2front.Items(i).SubItems(0).Text = Trim(inp) & " ดำ : " Then
                Try
                    L2front.Items(i).BackColor = Color.DarkBlue
                    L2front.EnsureVisible(i)
                    L2front.EnsureVisible(i + 5)
                Catch ex As Exception
                End Try
            Else
                L2front.Items(i).BackColor = Color.White
            End If
        Next
        For i = 0 To L2back.Items.Count - 1
            If L2back.Items(i).SubItems(0).Text = Trim(inp) & " ดำ : " Then
                Try
                    L2back.Items(i).BackColor = Color.DarkBlue
                    L2back.EnsureVisible(i)
                    L2back.EnsureVisible(i + 5)
                Catch ex As Exception
                End Try
            Else
                L2back.Items(i).BackColor = Color.White
            End If
        Next
        ' Shown whether or not anything matched.
        MessageBox.Show("จบการค้น")
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Has no Handles clause; when raised, it only sets chk to True and never clears it.
        chk = True
    End Sub

    Private Sub Lno_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' WinForms passes a HandledMouseEventArgs for mouse wheel events, so this cast succeeds;
        ' setting Handled stops the control's own wheel scrolling.
        Dim hme As Windows.Forms.HandledMouseEventArgs = e
        hme.Handled = True
        ' Each wheel event is replaced by ten arrow keystrokes sent to the focused control, moving
        ' the selection ten rows; a Delta of zero falls to the Down branch.
        If e.Delta > 0 Then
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
        Else
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
        End If
    End Sub

    Private Sub FrmTOP_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Skipped until IS_LOADed is set, so size events raised while the form is still being
        ' built do not move the panel.
        If IS_LOADed = True Then
            Dim zz As Integer = 1
            Dim Y As Integer = PanelEx2.Location.Y
            ' The panel sits half the extra width right of X = 1, so repeated size events leave it
            ' in one place. Example: width 1200, หน้าต่าง_W 1000 gives 1 + 100 = 101. When the
            ' form is no wider, X becomes 1.
            If Me.Width > หน้าต่าง_W Then
                ' The sum is converted to Integer with banker's rounding: width 1201 and
                ' หน้าต่าง_W 1000 give 1 + 100.5 = 101.5, stored as 102.
                zz = zz + CDec((Me.Width - หน้าต่าง_W) / 2)
            End If

            PanelEx2.Location = New Point(zz, Y)
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The title comes from L3's first column header. numberArr is cleared first because the
        ' dialog is a shared instance that would otherwise keep the last list's rows.
        Frm1000X1000.Text = "ข้อมูลถูกผิดย้อนหลัง : " & L3.Columns(0).Text
        Frm1000X1000.Label_SET.Text = LAO_PRICE3ตรง
        Frm1000X1000.numberArr.Clear()
        For i = 0 To L3.Items.Count - 1
            ' Each row becomes a two-element array holding the number with the suffix removed and
            ' the second column's text, so '123 ดำ : ' becomes '123'.
            Dim rdr As Object() = New Object() {L3.Items(i).SubItems(0).Text.Replace(" ดำ : ", ""), L3.Items(i).SubItems(1).Text}
            Frm1000X1000.numberArr.Add(rdr)
        Next
        ' ShowDialog blocks until the dialog closes.
        Frm1000X1000.ShowDialog()
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        ' Same export as ButtonX1, but for L3todd, with LAO_PRICE3โต๊ด as the label.
        Frm1000X1000.Text = "ข้อมูลถูกผิดย้อนหลัง : " & L3todd.Columns(0).Text
        Frm1000X1000.Label_SET.Text = LAO_PRICE3โต๊ด
        Frm1000X1000.numberArr.Clear()
        For i = 0 To L3todd.Items.Count - 1
            Dim rdr As Object() = New Object() {L3todd.Items(i).SubItems(0).Text.Replace(" ดำ : ", ""), L3todd.Items(i).SubItems(1).Text}
            Frm1000X1000.numberArr.Add(rdr)
        Next
        Frm1000X1000.ShowDialog()

    End Sub

    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        Frm1000X1000.Text = "ข้อมูลถูกผิดย้อนหลัง : " & L3front.Columns(0).Text
        ' Assigning 0 to Text converts it to the string '0'; no price variable is used for this
        ' list.
        Frm1000X1000.Label_SET.Text = 0
        Frm1000X1000.numberArr.Clear()
        For i = 0 To L3front.Items.Count - 1
            Dim rdr As Object() = New Object() {L3front.Items(i).SubItems(0).Text.Replace(" ดำ : ", ""), L3front.Items(i).SubItems(1).Text}
            Frm1000X1000.numberArr.Add(rdr)
        Next
        Frm1000X1000.ShowDialog()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Same pattern, but L4 rows go to Frm10000X10000 with LAO_PRICE4ตรง.
        Frm10000X10000.Text = "ข้อมูลถูกผิดย้อนหลัง : " & L4.Columns(0).Text
        Frm10000X10000.Label_SET.Text = LAO_PRICE4ตรง
        Frm10000X10000.numberArr.Clear()
        For i = 0 To L4.Items.Count - 1
            Dim rdr As Object() = New Object() {L4.Items(i).SubItems(0).Text.Replace(" ดำ : ", ""), L4.Items(i).SubItems(1).Text}
            Frm10000X10000.numberArr.Add(rdr)
        Next
        Frm10000X10000.ShowDialog()
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        Frm10000X10000.Text = "ข้อมูลถูกผิดย้อนหลัง : " & L4tod.Columns(0).Text
        ' The label shows '0' here, as with ButtonX9.
        Frm10000X10000.Label_SET.Text = 0
        Frm10000X10000.numberArr.Clear()
        For i = 0 To L4tod.Items.Count - 1
            Dim rdr As Object() = New Object() {L4tod.Items(i).SubItems(0).Text.Replace(" ดำ : ", ""), L4tod.Items(i).SubItems(1).Text}
            Frm10000X10000.numberArr.Add(rdr)
        Next
        Frm10000X10000.ShowDialog()
    End Sub

    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        ' Both L2 lists fill Frm100X100 and differ only in the source list and the price variable.
        Frm100X100.Text = "ข้อมูลถูกผิดย้อนหลัง : " & L2front.Columns(0).Text
        Frm100X100.Label_SET.Text = LAO_PRICE2หน้า
        Frm100X100.numberArr.Clear()
        For i = 0 To L2front.Items.Count - 1
            Dim rdr As Object() = New Object() {L2front.Items(i).SubItems(0).Text.Replace(" ดำ : ", ""), L2front.Items(i).SubItems(1).Text}
            Frm100X100.numberArr.Add(rdr)
        Next
        Frm100X100.ShowDialog()
    End Sub

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        Frm100X100.Text = "ข้อมูลถูกผิดย้อนหลัง : " & L2back.Columns(0).Text
        Frm100X100.Label_SET.Text = LAO_PRICE2หลัง
        ' Clearing here also drops any rows that ButtonX10 left in the shared form.
        Frm100X100.numberArr.Clear()
        For i = 0 To L2back.Items.Count - 1
            Dim rdr As Object() = New Object() {L2back.Items(i).SubItems(0).Text.Replace(" ดำ : ", ""), L2back.Items(i).SubItems(1).Text}
            Frm100X100.numberArr.Add(rdr)
        Next
        Frm100X100.ShowDialog()
    End Sub
End Class
