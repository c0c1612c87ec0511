' Moves amounts from three-digit entries in L3up into two-digit entries in L2up whenever exactly
' ten L3up entries share one two-digit ending. It shows each moved group in ListViewBefore and
' ListViewAfter, using one matching color per group. กระจายB3 collects the qualifying endings
' first. It then lists the entries and deducts from L3up, then adds ten times the amount to L2up.
' Finally it re-sorts all eight lists and calls SumALLonly. The shared colors let a selection in
' ListViewBefore scroll ListViewAfter to the matching row, and a one-shot timer finishes loading
' and starts F10กระจายเลขauto.
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub กระจายB3()
        Me.PanelEx1.Text = "กำลังกระจายเลข"
        Me.PanelEx1.Visible = True
        ' DoEvents lets the panel paint before the long loops below hold the UI thread.
        System.Windows.Forms.Application.DoEvents()

        Dim _4lotto As New ArrayList
        Dim _เลขที่ถูก As New ArrayList
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = 100
        Dim Listnum As New ArrayList

        ' One pass per two-digit ending, 00 to 99; the 100 steps match the progress bar maximum of
        ' 100.
        For i = 0 To 99
            ProgressBarX1.Value += 1

            ' Starts high so that Math.Min keeps the smallest amount among the matching entries.
            Dim MAXLIMIT_OF_AGENT As Decimal = 999999999
            Dim thisNum As String = Format(i, "0#")

            Listnum.Clear()
            For lv3up = 0 To L3up.Items.Count - 1
                ' The second and third characters of the cleaned text form the ending, so text
                ' shorter than three characters throws here.
                Dim ch As String = L3up.Items(lv3up).SubItems(0).Text.Replace(".", "").Replace(" ", "")
                If ch(1) & ch(2) = thisNum Then
                    MAXLIMIT_OF_AGENT = Math.Min(MAXLIMIT_OF_AGENT, CDec(L3up.Items(lv3up).SubItems(1).Text))
                    Listnum.Add(ch)
                End If
            Next
            ' For example, if 012 through 912 are listed and the smallest amount is 50, each of
            ' the ten gets 50 queued and ending 12 records 50. A smallest amount of zero or less,
            ' or any count other than ten, skips the ending.
            If MAXLIMIT_OF_AGENT > 0 And Listnum.Count = 10 Then

                For btop4th As Integer = 0 To Listnum.Count - 1
                    Dim arr(3) As String
                    arr(0) = Listnum(btop4th)
                    arr(1) = MAXLIMIT_OF_AGENT
                    arr(2) = 1 'token
                    _4lotto.Add(arr)
                Next

                Dim arr2(2) As String
                arr2(0) = thisNum
                ' Rounded up so the two-digit side gets whole amounts; 50.3 becomes 51.
                arr2(1) = Math.Ceiling(MAXLIMIT_OF_AGENT)

                _เลขที่ถูก.Add(arr2)
            End If
        Next

        Dim sArr As New ArrayList

        Dim z As String = ""
        Dim r As New Random
        'เรียงข้อมูล
        For Numrun = 0 To _4lotto.Count - 1
            Dim Pattern As String = _4lotto(Numrun)(0)
            Dim amt As Decimal = _4lotto(Numrun)(1)

            ' Entries arrive grouped by ending because the first loop adds them ending by ending,
            ' so a new color is drawn only when the ending changes. Channels of 200 to 255 keep
            ' the backgrounds light.
            If z <> Pattern.ToString()(1) & Pattern.ToString()(2) Then

                Dim arr(4) As String
                arr(0) = r.Next(200, 256)
                arr(1) = r.Next(200, 256)
                arr(2) = r.Next(200, 256)
                arr(3) = Pattern.ToString()(1) & Pattern.ToString()(2)
                arr(4) = ""

                sArr.Add(arr)
                z = Pattern.ToString()(1) & Pattern.ToString()(2)
            End If
            With ListViewBefore
                .Items.Add("")
                .Items(.Items.Count - 1).SubItems.Add(Pattern)
                .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(amt))

                ' The last color in sArr is always the current ending's color.
                .Items(.Items.Count - 1).BackColor = Color.FromArgb(sArr(sArr.Count - 1)(0), sArr(sArr.Count - 1)(1), sArr(sArr.Count - 1)(2))
            End With


            ' Subtracts the rounded amount from every L3up row whose pattern matches, so 50.3
            ' queued takes 51 off; this match strips dots but not spaces.
            For i = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(0).Text.Replace(".", "") = Pattern Then
                    L3up.Items(i).SubItems(1).Text = CDec(L3up.Items(i).SubItems(1).Text) - Math.Ceiling(amt)
                    L3up.Items(i).ForeColor = Color.White
                End If
            Next
        Next

        Dim Final_array As Integer

        Dim Final As Color

        For Numrun = 0 To _เลขที่ถูก.Count - 1

            Final_array = 0
            ' Finds this ending's color; if nothing matches, Final_array stays 0 and the first
            ' color is used.
            For i = 0 To sArr.Count - 1
                If sArr(i)(3) = _เลขที่ถูก(Numrun)(0) Then
                    Final_array = i

                    GoTo ifFinded
                End If
            Next

ifFinded:

            Final = Color.FromArgb(sArr(Final_array)(0), sArr(Final_array)(1), sArr(Final_array)(2))
            With ListViewAfter
                .Items.Add("")
                .Items(.Items.Count - 1).SubItems.Add(_เลขที่ถูก(Numrun)(0))
                ' One two-digit amount stands for ten three-digit ones, so 50 on each of 012 to
                ' 912 shows as 500 on 12.
                .Items(.Items.Count - 1).SubItems.Add(CDec(_เลขที่ถูก(Numrun)(1)) * 10)
                .Items(.Items.Count - 1).BackColor = Final
            End With
            ' With เรียงเลข set, a missing ending gets a new L2up row written with a trailing dot
            ' like the existing rows; otherwise amounts go only to rows already present.
            If เรียงเลข Then


                Dim เจอเลขเดียวกัน As Boolean = False

                เจอเลขเดียวกัน = False
                For i = 0 To L2up.Items.Count - 1
                    If L2up.Items(i).SubItems(0).Text.Replace(".", "") = _เลขที่ถูก(Numrun)(0) Then
                        เจอเลขเดียวกัน = True
                        L2up.Items(i).SubItems(1).Text = CDec(L2up.Items(i).SubItems(1).Text) + CDec(_เลขที่ถูก(Numrun)(1)) * 10

                        L2up.Items(i).ForeColor = Color.Yellow
                        Exit For
                    End If
                Next

                If เจอเลขเดียวกัน = False Then
                    L2up.Items.Add(_เลขที่ถูก(Numrun)(0) & ".")
                    L2up.Items(L2up.Items.Count - 1).SubItems.Add(CDec(_เลขที่ถูก(Numrun)(1)) * 10)
                    L2up.Items(L2up.Items.Count - 1).ForeColor = Color.Yellow
                End If
            Else
                For i = 0 To L2up.Items.Count - 1
                    If L2up.Items(i).SubItems(0).Text.Replace(".", "") = _เลขที่ถูก(Numrun)(0) Then
                        L2up.Items(i).SubItems(1).Text = CDec(L2up.Items(i).SubItems(1).Text) + CDec(_เลขที่ถูก(Numrun)(1)) * 10
                        L2up.Items(i).ForeColor = Color.Yellow
                        Exit For
                    End If
                Next

            End If

        Next

        ' The same flag chooses between Sort_NUM and Sort for every list.
        If เรียงเลข Then
            Call Sort_NUM(L2up)
            Call Sort_NUM(L2down)
            Call Sort_NUM(L3up)
            Call Sort_NUM(L3down)
            Call Sort_NUM(L2tod)
            Call Sort_NUM(L3tod)
            Call Sort_NUM(LrunUp)
            Call Sort_NUM(LrunDown)
        Else
            Call Sort(L2up)
            Call Sort(L2down)
            Call Sort(L3up)
            Call Sort(L3down)
            Call Sort(L2tod)
            Call Sort(L3tod)
            Call Sort(LrunUp)
            Call Sort(LrunDown)
        End If
        ' Totals are recomputed only after all lists have changed.
        Call SumALLonly()
        Me.PanelEx1.Visible = False
    End Sub


    Private Sub TextBoxX12_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX12.TextChanged

    End Sub
    Private Sub ListViewBefore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewBefore.SelectedIndexChanged

        Try

            For i = 0 To ListViewAfter.Items.Count - 1
                ' Colors are shared per ending, so matching BackColor finds that ending's row.
                ' With nothing selected, Item(0) throws and the outer Try ends the handler
                ' quietly.
                If ListViewAfter.Items(i).BackColor = ListViewBefore.SelectedItems.Item(0).BackColor Then
                    ListViewAfter.EnsureVisible(i)
                    Try
                        ' Scrolling six rows further also brings rows below the match into view;
                        ' near the end of the list this throws and is ignored, leaving the first
                        ' scroll.
                        ListViewAfter.EnsureVisible(i + 6)
                    Catch ex As Exception

                    End Try

                    Exit For
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBoxX13_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX13.MouseClick

        ' Both lists toggle together, so they are always both shown or both hidden.
        If ListViewAfter.Visible Then
            ListViewAfter.Visible = False
            ListViewBefore.Visible = False
        Else
            ListViewAfter.Visible = True
            ListViewBefore.Visible = True
        End If

    End Sub

    Private Sub TextBoxX13_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX13.TextChanged

    End Sub

    Private Sub PanelEx1_Click(sender As Object, e As EventArgs) Handles PanelEx1.Click

    End Sub

    Private Sub PanelEx1_VisibleChanged(sender As Object, e As EventArgs) Handles PanelEx1.VisibleChanged
        If PanelEx1.Visible Then
            ' Each time the panel appears, the bar restarts from zero.
            ProgressBarX1.Value = 0

        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' Disabling first makes the rest run once for each time the timer is enabled.
        Timer2.Enabled = False
        Me.PanelEx1.Visible = False
        ' Maximizes only on screens 768 pixels tall or less.
        If Not Screen.PrimaryScreen.Bounds.Height > 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If

        ' The title gets the whole seconds elapsed since ST.
        Me.Text += " ใช้เวลาดึงข้อมูล " & DateDiff(DateInterval.Second, ST, Date.Now) & " วินาที"
        ' isbusy is cleared before EndEditALL and F10กระจายเลขauto run.
        isbusy = False
        EndEditALL()
        Call F10กระจายเลขauto()

    End Sub

    Private Sub FrmREEE_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged


        Dim x As Integer = 1
        ' Only X is recomputed; the panel keeps its current Y.
        Dim y As Integer = PanelEx2.Location.Y

        If Me.Width > หน้าต่าง_W Then
            ' When the window is wider than หน้าต่าง_W, the panel sits half the extra width right
            ' of X = 1, so repeated size events leave it in one place. For example, 1200 against
            ' 1000 puts it at 101.
            x = x + CInt((Me.Width - หน้าต่าง_W) / 2)
        End If
        PanelEx2.Location = New Point(x, y)
    End Sub

    Private Sub TextBoxX5_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX5.TextChanged

    End Sub
End Class
