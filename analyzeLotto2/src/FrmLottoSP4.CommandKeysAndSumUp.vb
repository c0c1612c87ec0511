' Keyboard shortcuts and running totals for a number-entry form, as part of the form class.
' ProcessCmdKey maps function keys, Shift, Alt and Ctrl combinations and navigation keys onto the
' form's click handlers, focus moves and a search timer. SUM restarts the background summary
' through CancelThread and StartThread only when the keychange flag is set, and runthread keeps a
' second start from happening. SUM_UP adds one entry's amounts to the overall, per-customer and
' per-page label totals, weighting each amount by the number's length, its digits and the op side.
Imports analyze_Lotto2.LottoModule
Imports analyze_Lotto2.FindLottoV2
Imports analyze_Lotto2.DBControl

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' A shortcut is reported as handled after its handler runs. Alt+F4 (whose close ISCLICK then
    ''' cancels), Home, Insert and Escape (which move focus), Ctrl+F (which starts a timer) and every
    ''' other key go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' ISCLICK is cleared on every key, so the Alt+F4 branch below is the only path that leaves
        ' it set when the base handling runs.
        ISCLICK = False
        ' keyData carries the modifier bits, so each comparison matches one exact combination:
        ' Ctrl+Z differs from plain Z, and Shift+F1 never reaches the plain F1 branch further
        ' down.
        If keyData = (Keys.Z Or Keys.Control) Then
            ButtonX2_Click_1(Nothing, Nothing)
            Return True
        End If
        ' Shift+F1 to Shift+F9 each call the matching SF handler with a null sender and null
        ' arguments, so those handlers must not read either one.
        If keyData = (Keys.F1 Or Keys.Shift) Then
            SF1_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F2 Or Keys.Shift) Then
            SF2_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F3 Or Keys.Shift) Then
            SF3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F4 Or Keys.Shift) Then
            SF4_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F5 Or Keys.Shift) Then
            SF5_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F6 Or Keys.Shift) Then
            SF6_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F7 Or Keys.Shift) Then
            SF7_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F8 Or Keys.Shift) Then
            SF8_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F9 Or Keys.Shift) Then
            SF9_Click(Nothing, Nothing)
            Return True
        End If

        If keyData = (Keys.F1 Or Keys.Alt) Then
            ALT_F1_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F2 Or Keys.Alt) Then
            ALT_F2_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F3 Or Keys.Alt) Then
            ALT_F3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F4 Or Keys.Alt) Then
            ALT_F4_Click(Nothing, Nothing)
            ' Unlike its neighbours, this branch does not return. After the handler runs and
            ' ISCLICK is set, no later test matches, so control reaches MyBase.ProcessCmdKey.
            ISCLICK = True
        ElseIf keyData = (Keys.F5 Or Keys.Alt) Then
            ALT_F5_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F6 Or Keys.Alt) Then
            ALT_F6_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F7 Or Keys.Alt) Then
            ALT_F7_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F8 Or Keys.Alt) Then
            ALT_F8_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F9 Or Keys.Alt) Then
            ALT_F9_Click(Nothing, Nothing)
            Return True
        End If
        ' Plain function keys: F1 to F9 go to their own handlers, F12 opens the menu drop-down,
        ' and F10 and F11 run their buttons.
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
            Return True
        ElseIf keyData = (Keys.F10) Then
            ButtonF10_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F11) Then
            ButtonF11_Click(Nothing, Nothing)
            Return True
        End If

        If keyData = (Keys.S Or Keys.Alt) Then
            ยอดรวมอนดบสงสดToolStripMenuItem_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.X Or Keys.Alt) Then
            ' Alt+X closes the form directly, while the other Alt letters route to buttons or to
            ' the menu item.
            Me.Close()
            Return True
        ElseIf keyData = (Keys.G Or Keys.Alt) Then
            Button22_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.Q Or Keys.Alt) Then
            Button18_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = (Keys.F Or Keys.Alt) Then
            Button20_Click(Nothing, Nothing)
            Return True
        End If

        ' Home and Insert only move focus and select the text. With no Return, the key still falls
        ' through to the base handling.
        If keyData = (Keys.Home) Then
            Me.TextBoxX1.Focus()
            Me.TextBoxX1.SelectAll()
        End If
        If keyData = (Keys.A Or Keys.Alt) Then
            ButtonShowkey_Click(Nothing, Nothing)
            Return True
        End If
        If keyData = (Keys.Insert) Then
            Me.TextBoxX2.Focus()
            Me.TextBoxX2.SelectAll()
        End If
        ' End and Page Down (Keys.Next) run one of two handlers, chosen by whether the panel is
        ' visible. Either way the key is reported as handled.
        If keyData = (Keys.End) Or keyData = Keys.Next Then
            If Me.Panel_กรอกอย่างง่าย.Visible Then
                ButtonX2_Click(Nothing, Nothing)
            Else
                ButtonX3_Click(Nothing, Nothing)
            End If
            Return True
        End If
        ' Escape toggles focus between the two text boxes: from TextBoxX2 it goes to TextBoxX1,
        ' and from anywhere else it goes to TextBoxX2.
        If keyData = (Keys.Escape) Then
            If Me.TextBoxX2.Focused Then
                Me.TextBoxX1.Focus()
                Me.TextBoxX1.SelectAll()
            Else
                Me.TextBoxX2.Focus()
                Me.TextBoxX2.SelectAll()
            End If
        End If
        If keyData = (Keys.F Or Keys.Control) Then
            ' Ctrl+F only enables TimerFind. The key is not consumed, so the base handling still
            ' sees it.
            Me.TimerFind.Enabled = True
        End If
        If keyData = (Keys.X Or Keys.Control) Then

            ปักเลข()
            Return True

        End If

        If keyData = (Keys.C Or Keys.Alt) Then
            Button24_Click(Nothing, Nothing)
            Return True
        End If
        If keyData = (Keys.L Or Keys.Alt) Then
            Button23_Click(Nothing, Nothing)
            Return True
        End If
        If keyData = (Keys.U Or Keys.Alt) Then
            ButtonShowUn_Click(Nothing, Nothing)
            Return True
        End If
        If keyData = (Keys.W Or Keys.Alt) Then
            Button25_Click(Nothing, Nothing)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    ''' <summary>
    ''' สรุป  เลขทั้งหมด
    ''' </summary>
    Public Sub SUM()

        ' keychange works as a dirty flag. If nothing has set it since the last accepted call, SUM
        ' does nothing, so repeated calls cost almost nothing.
        If keychange = False Then Return
        debugSMS("อ่านข้อมูลจากฐานข้อมูล")


        ' The flag is cleared before any thread starts, so only a later setting of keychange lets
        ' another call through.
        keychange = False
        ' sumnow is raised even when a run is already active and no new thread is started.
        sumnow = True
        ' runthread guards against a second start. It is set before CancelThread and StartThread,
        ' so a re-entrant SUM in between skips this block.
        If runthread = False Then
            runthread = True
            CancelThread()

            StartThread()

        End If

    End Sub
    ''' <summary>
    ''' Adds one entry to three tiers of label totals: the plain label always, the _c label when
    ''' cust equals รหัสบุคคล, and the _p label only when page also equals แผ่นที่. The labels hold
    ''' their running totals as text and are read back with CDec, so a non-numeric label or amount
    ''' throws on conversion.
    ''' </summary>
    Public Sub SUM_UP(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        ' An empty number adds nothing to any total.
        If N1 = "" Then Return
        ' Empty amounts are replaced with zero (stored as the string "0") so the implicit
        ' conversions in the arithmetic below succeed.
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0
        ' The branch is chosen by N1's length. A number of four or more characters matches none of
        ' the branches and changes no total.
        If N1.Length = 1 Then 'เลขวิ่ง
            LrunUp.Text = CDec(LrunUp.Text) + CDec(P1)
            If cust = รหัสบุคคล Then
                LrunUp_c.Text = CDec(LrunUp_c.Text) + CDec(P1)
                If page = แผ่นที่ Then
                    LrunUp_p.Text = CDec(LrunUp_p.Text) + CDec(P1)
                End If
            End If
        ElseIf N1.Length = 2 Then 'เลข 2 ตัว
            ' P1 is weighted by the number's shape. Any two-character number with a "0" in either
            ' place counts P1 × 10; for example, "05" with P1 = 20 adds 200. The "00" case gets
            ' the same weight as the leading-zero case.
            If N1 = "00" Then
                L2up.Text = CDec(L2up.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + (P1 * 10)
                    End If
                End If

            ElseIf N1.IndexOf("0") = 0 Then
                L2up.Text = CDec(L2up.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + (P1 * 10)
                    End If
                End If
            ElseIf N1.IndexOf("0") = 1 Then
                L2up.Text = CDec(L2up.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + (P1 * 10)
                    End If
                End If
            ElseIf N1.IndexOf("@") <> -1 Then
                ' A "@" counts P1 × 19; for example, "5@" with P1 = 10 adds 190. Zeros are tested
                ' first, so "0@" takes the × 10 weight instead.
                L2up.Text = CDec(L2up.Text) + (P1 * 19)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1 * 19)
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + (P1 * 19)
                    End If
                End If
            Else
                ' Any other two-character number adds P1 with no weight.
                L2up.Text = CDec(L2up.Text) + P1
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + P1
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + P1
                    End If
                End If
            End If
            ' P2 goes to L2down when op is "บน" and to L2up when op is "ล่าง". Any other op leaves
            ' P2 out of the totals.
            If op = "บน" Then

                L2down.Text = CDec(L2down.Text) + P2
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + P2
                    If page = แผ่นที่ Then
                        L2down_p.Text = CDec(L2down_p.Text) + P2
                    End If
                End If
            ElseIf op = "ล่าง" Then

                L2up.Text = CDec(L2up.Text) + P2
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + P2
                    If page = แผ่นที่ Then
                        L2up_p.Text = CDec(L2up_p.Text) + P2
                    End If
                End If
            End If

        ElseIf N1.Length = 3 Then 'เลข 3 ตัว
            ' For three-digit numbers, P1 always goes to L3up with no weight, whatever op is.
            L3up.Text = CDec(L3up.Text) + P1
            If cust = รหัสบุคคล Then
                L3up_c.Text = CDec(L3up_c.Text) + P1
                If page = แผ่นที่ Then
                    L3up_p.Text = CDec(L3up_p.Text) + P1
                End If
            End If
            ' With op "ล่าง", P2 is multiplied by the number of other orderings of the three
            ' digits and added to L3up.
            If op = "ล่าง" Then
                Dim d1, d2, d3 As String, dwen As Boolean = False
                d1 = N1(0)
                d2 = N1(1)
                d3 = N1(2)
                ' dwen is set when at least two digits match, which also covers the all-equal case
                ' that is tested first below.
                If d1 = d2 Or d1 = d3 Or d2 = d3 Then dwen = True

                ' All three digits equal ("111") adds nothing for P2. A pair ("112", P2 = 10) adds
                ' 20, and three distinct digits ("123", P2 = 10) add 50.
                If d1 = d2 And d2 = d3 Then
                ElseIf dwen Then
                    L3up.Text = CDec(L3up.Text) + (CDec(P2) * 2)
                    If cust = รหัสบุคคล Then
                        L3up_c.Text = CDec(L3up_c.Text) + (CDec(P2) * 2)
                        If page = แผ่นที่ Then
                            L3up_p.Text = CDec(L3up_p.Text) + (CDec(P2) * 2)
                        End If
                    End If
                Else
                    L3up.Text = CDec(L3up.Text) + (CDec(P2) * 5)
                    If cust = รหัสบุคคล Then
                        L3up_c.Text = CDec(L3up_c.Text) + (CDec(P2) * 5)
                        If page = แผ่นที่ Then
                            L3up_p.Text = CDec(L3up_p.Text) + (CDec(P2) * 5)
                        End If
                    End If
                End If
            ElseIf op = "บน" Then
                ' With op "บน", P2 goes with no weight to the separate L3tod totals.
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
