' Routes keyboard shortcuts on the form to the click handlers its buttons and menus use, and keeps
' running totals in label text as entries are added. ProcessCmdKey compares the exact key
' combination, calls the matching handler with Nothing for both arguments, and either reports the
' key handled or passes it to the base class. SUM restarts the background work only when keychange
' has been set. SUM_UP adds one entry's two amounts to the labels picked by the shape of the
' number and the op value. Each total is kept three times: overall, for the current customer code
' and for the current page, and the page total moves only when the customer also matches.
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports DevComponents.DotNetBar

Imports System.Threading
Imports System.Management


Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The If chains are independent, so Ctrl+Z is tested apart from the function-key chains below.
    ''' A shortcut is reported as handled after it runs. Alt+F4 (whose close ISCLICK then cancels),
    ''' Home, Insert, End and PageDown (which move focus), Ctrl+F (which starts a timer) and every
    ''' other key go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Cleared on every key so that only the Alt+F4 branch can leave it True when the base
        ' handling runs.
        ISCLICK = False


        ' keyData carries the modifier bits, so these comparisons are exact: Ctrl+Shift+Z, for
        ' example, matches nothing here.
        If keyData = (Keys.Control Or Keys.Z) Then
            ButtonX2_Click_1(Nothing, Nothing)
            Return True
        End If


        If keyData = (Keys.Shift Or Keys.F1) Then
            SF1_Click(Nothing, Nothing)
            Return True

        ElseIf keyData = (Keys.Shift Or Keys.F2) Then
            SF2_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Shift Or Keys.F3) Then
            SF3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Shift Or Keys.F4) Then
            SF4_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Shift Or Keys.F5) Then
            SF5_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Shift Or Keys.F6) Then
            SF6_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Shift Or Keys.F7) Then
            SF7_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Shift Or Keys.F8) Then
            SF8_Click(Nothing, Nothing)
            Return True

        ElseIf keyData = (Keys.Shift Or Keys.F9) Then
            SF9_Click(Nothing, Nothing)
            Return True

        End If

        If keyData = (Keys.Alt Or Keys.F1) Then
            ALT_F1_Click(Nothing, Nothing)
            Return True

        ElseIf keyData = (Keys.Alt Or Keys.F2) Then
            ALT_F2_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.F3) Then
            ALT_F3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.F4) Then
            ALT_F4_Click(Nothing, Nothing)
            ISCLICK = True
        ElseIf keyData = (Keys.Alt Or Keys.F5) Then
            ALT_F5_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.F6) Then
            ALT_F6_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.F7) Then
            ALT_F7_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.F8) Then
            ALT_F8_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.F9) Then

            ALT_F9_Click(Nothing, Nothing)
            Return True

        End If

        ' Plain function keys carry no modifier, so they cannot collide with the Shift and Alt
        ' chains above.
        If keyData = (Keys.F1) Then
            F1_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F2) Then
            F2_Click(Nothing, Nothing)
            Return True


        ElseIf keyData = (Keys.F3) Then
            F3_Click(Nothing, Nothing)
            Return True

        ElseIf keyData = (Keys.F4) Then
            F4_Click(Nothing, Nothing)
            Return True


        ElseIf keyData = (Keys.F5) Then
            F5_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F6) Then
            F6_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F7) Then
            F7_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F8) Then
            F8_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F9) Then
            F9_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F12) Then
            เมนToolStripMenuItem.ShowDropDown()
            ' F12 only opens the menu's drop-down; no click handler runs.
            Return True
        ElseIf keyData = (Keys.F10) Then
            F10_Click(Nothing, Nothing)
            Return True


        End If


        If keyData = (Keys.Alt Or Keys.S) Then
            ยอดรวมอนดบสงสดToolStripMenuItem_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.X) Then
            ' Closing from here still raises the form's normal closing events.
            Me.Close()
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.G) Then
            Button22_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.Q) Then
            Button18_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Alt Or Keys.F) Then
            Button20_Click(Nothing, Nothing)
            Return True
        End If


        ' SelectAll after Focus means the next typed characters replace the box's whole contents.
        If keyData = Keys.Home Then
            TextBoxX1.Focus()
            TextBoxX1.SelectAll()
        End If

        If keyData = (Keys.Alt Or Keys.A) Then
            ButtonShowkey_Click(Nothing, Nothing)
            Return True
        End If

        If keyData = (Keys.Insert) Then
            TextBoxX2.Focus()
            TextBoxX2.SelectAll()
        End If

        ' The visibility check keeps the 105-pixel resize paired with PageUp. With DG at 500
        ' pixels, End gives 395, a second End leaves it at 395, and PageUp restores 500.
        If keyData = Keys.End Or keyData = Keys.PageDown Then
            If Panel_กรอกอย่างง่าย.Visible = False Then
                Panel_กรอกอย่างง่าย.Visible = True
                DG.Size = New Size(DG.Width, DG.Height - 105)
                ButtonX3.Visible = False

            End If
            Tnum.Focus()

        ElseIf keyData = Keys.PageUp Then
            ' Only undoes the End/PageDown layout if the panel is actually showing, so repeated
            ' PageUp presses never grow DG past its original height.
            If Panel_กรอกอย่างง่าย.Visible = True Then
                Panel_กรอกอย่างง่าย.Visible = False
                DG.Size = New Size(DG.Width, DG.Height + 105)
                ButtonX3.Visible = True
            End If


            ' Unlike End and PageDown, PageUp is consumed here after jumping to the last row.
            GOTO_LAST_ROW(True)
            Return True

        End If


        ' The bit order does not matter: this is the same value as Keys.Control Or Keys.F.
        If keyData = (Keys.F Or Keys.Control) Then
            TimerFind.Enabled = True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Public Sub SUM()
        ' keychange acts as a dirty flag; without it, every call would cancel and restart the
        ' thread even when nothing changed.
        If keychange = False Then
            Return
        End If

   
        ' Cleared before the restart, so a second SUM call with no change in between returns at
        ' once.
        keychange = False
        CancelThread()
        StartThread()


    End Sub

    ''' <summary>
    ''' Label texts serve as the accumulators, so each must already hold text that CDec can parse,
    ''' or the addition throws. Numbers longer than three characters match no branch and add
    ''' nothing.
    ''' </summary>
    Public Sub SUM_UP(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)

        If N1 = "" Then Return
        ' An empty amount becomes "0" through implicit conversion, so the CDec and CDbl calls
        ' below never see an empty string.
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0
        ' The length of N1 picks the group of labels: one character uses the LrunUp labels, two
        ' (or "ลอย") the L2 labels, three the L3 labels.
        If N1.Length = 1 Then
            LrunUp.Text = CDec(LrunUp.Text) + CDec(P1)
            If cust = รหัสบุคคล Then
                LrunUp_c.Text = CDec(LrunUp_c.Text) + CDec(P1)

                ' Nested inside the customer test, so a page that matches under a different
                ' customer code adds nothing to the page total.
                If page = แผ่นที่ Then
                    LrunUp_p.Text = CDec(LrunUp_p.Text) + CDec(P1)
                End If

            End If

        ElseIf N1.Length = 2 Or N1 = "ลอย" Then
            ' "ลอย" is itself three characters long, so it must be caught in this branch, which is
            ' tested before the Length = 3 branch; otherwise it would be counted as a three-digit
            ' number.
            If N1 = "ลอย" Then
                L2up.Text = CDec(L2up.Text) + CDbl(P1) * 10
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1) * 10
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1) * 10
                    End If
                End If

            ElseIf N1.IndexOf("-") = 0 Then
                ' A two-character entry with "-" in either position counts P1 ten times: with P1 =
                ' 20, "-5" adds 200.
                L2up.Text = CDec(L2up.Text) + CDbl(P1) * 10
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1) * 10
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1) * 10
                    End If
                End If


            ElseIf N1.IndexOf("-") = 1 Then
                L2up.Text = CDec(L2up.Text) + CDbl(P1) * 10
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1) * 10
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1) * 10
                    End If
                End If

            ElseIf N1.IndexOf(".") <> -1 Then

                ' A "." anywhere in the two characters counts P1 nineteen times: with P1 = 20,
                ' "5." adds 380.
                L2up.Text = CDec(L2up.Text) + CDbl(P1) * 19
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1) * 19
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1) * 19
                    End If
                End If
            Else
                ' An ordinary two-digit number adds P1 once.
                L2up.Text = CDec(L2up.Text) + CDbl(P1)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1)
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1)
                    End If
                End If

            End If

            ' The second amount goes to L2down when op is "บน", back into L2up when op is "โต๊ด",
            ' and nowhere for any other op.
            If op = "บน" Then
                L2down.Text = CDec(L2down.Text) + CDbl(P2)
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + CDbl(P2)
                    If page = แผ่นที่ Then
                        L2down_p.Text = CDec(L2down_p.Text) + CDbl(P2)
                    End If
                End If
            ElseIf op = "โต๊ด" Then
                L2up.Text = CDec(L2up.Text) + CDbl(P2)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + CDbl(P2)
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + CDbl(P2)
                    End If
                End If
            End If

        ElseIf N1.Length = 3 Then

            ' P1 is always added once to the three-digit totals, whatever op is.
            L3up.Text = CDec(L3up.Text) + CDbl(P1)
            If cust = รหัสบุคคล Then
                L3up_c.Text = CDec(L3up_c.Text) + CDbl(P1)
                If page = แผ่นที่ Then
                    L3up_p.Text = CDec(L3up_p.Text) + CDbl(P1)
                End If
            End If

            ' For "โต๊ด", the multiplier for P2 depends on how many digits repeat, and the result
            ' goes into L3up rather than L3tod.
            If op = "โต๊ด" Then

                Dim ck As Boolean = False
                ' Each Char converts to a one-character String, so the comparisons below are
                ' string equality.
                Dim n As String = N1.Chars(0)
                Dim n2 As String = N1.Chars(1)
                Dim n3 As String = N1.Chars(2)


                ' ck is True when at least two of the three digits are equal, which includes the
                ' case where all three are equal.
                If n = n2 Or n = n3 Or n2 = n3 Then ck = True

                ' When all three digits are equal, P2 adds nothing: "111" with P2 = 10 leaves the
                ' totals unchanged.
                If n = n2 And n2 = n3 Then
                Else


                    If ck = True Then


                        ' Exactly two equal digits: "112" with P2 = 10 adds 20.
                        L3up.Text = CDec(L3up.Text) + CDec(P2) * 2
                        If cust = รหัสบุคคล Then
                            L3up_c.Text = CDec(L3up_c.Text) + CDec(P2) * 2
                            If page = แผ่นที่ Then
                                L3up_p.Text = CDec(L3up_p.Text) + CDec(P2) * 2
                            End If
                        End If

                    Else


                        ' Three different digits: "123" with P2 = 10 adds 50.
                        L3up.Text = CDec(L3up.Text) + CDec(P2) * 5
                        If cust = รหัสบุคคล Then
                            L3up_c.Text = CDec(L3up_c.Text) + CDec(P2) * 5
                            If page = แผ่นที่ Then
                                L3up_p.Text = CDec(L3up_p.Text) + CDec(P2) * 5
                            End If
                        End If
                    End If


                End If


            ElseIf op = "บน" Then

                ' With op "บน", P2 is added once to L3tod, the reverse of the two-digit case,
                ' where "บน" fed the down totals.
                L3tod.Text = CDec(L3tod.Text) + CDec(P2)
                If cust = รหัสบุคคล Then
                    L3tod_c.Text = CDec(L3tod_c.Text) + CDec(P2)
                    If page = แผ่นที่ Then
                        L3tod_p.Text = CDec(L3tod_p.Text) + CDec(P2)
                    End If
                End If

            End If
        End If

    End Sub


End Class
