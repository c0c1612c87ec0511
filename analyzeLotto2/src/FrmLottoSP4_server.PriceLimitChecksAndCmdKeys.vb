' Checks typed bet prices against per-category limits and maps function-key and Alt-letter
' shortcuts to the form's handlers. It also resets the running totals and restarts the background
' totalling. Each chk_ method compares one price string with its Block field and only shows a
' warning; it returns nothing to the caller. SUM depends on the keychange flag and on CancelThread
' stopping the worker before the totals are zeroed and StartThread begins again.
Imports PrintableListView
Imports System.Net.Mail
Imports System
Imports System.Threading
Imports Microsoft.Win32
Imports System.Management
Imports System.ServiceProcess
Imports System.Data.DataTableExtensions
Imports analyze_Lotto2.FrmAnalyzeInfoSP4
Imports C1.Win.C1FlexGrid
Imports System.Linq

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form



#Region "เช็ค โพย"




    ''' <summary>
    ''' Empty or non-numeric text is ignored without a message. For a number, the only effect is a
    ''' warning box. With Block2UP = 100, "150" shows the message quoting 100, while "100" passes
    ''' because the test is strictly greater.
    ''' </summary>
    Public Sub chk_2up(ByVal price As String)

        If price = "" Then
        ElseIf Not IsNumeric(price) Then
        Else
            ' IsNumeric has already accepted the text, so CDbl here does not fail on letters. Both
            ' use the current culture to parse the text.
            If CDbl(price) > Block2UP Then
                MessageBox.Show("เกินจำนวนที่ตั้ง " & Block2UP & " บาท", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Works the same way as chk_2up, but against Block3UP.
    ''' </summary>
    Public Sub chk_3up(ByVal price As String)

        If price = "" Then
        ElseIf Not IsNumeric(price) Then
        Else
            If CDbl(price) > Block3UP Then
                MessageBox.Show("เกินจำนวนที่ตั้ง " & Block3UP & " บาท", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Works the same way as chk_2up, but against Block2down.
    ''' </summary>
    Public Sub chk_2down(ByVal price As String)

        If price = "" Then
        ElseIf Not IsNumeric(price) Then
        Else
            If CDbl(price) > Block2down Then
                MessageBox.Show("เกินจำนวนที่ตั้ง " & Block2down & " บาท", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Works the same way as chk_2up, but against Block3down.
    ''' </summary>
    Public Sub chk_3down(ByVal price As String)

        If price = "" Then
        ElseIf Not IsNumeric(price) Then
        Else
            If CDbl(price) > Block3down Then
                MessageBox.Show("เกินจำนวนที่ตั้ง " & Block3down & " บาท", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Works the same way as chk_2up, but against Block2tod.
    ''' </summary>
    Public Sub chk_2tod(ByVal price As String)

        If price = "" Then
        ElseIf Not IsNumeric(price) Then
        Else
            If CDbl(price) > Block2tod Then
                MessageBox.Show("เกินจำนวนที่ตั้ง " & Block2tod & " บาท", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Works the same way as chk_2up, but against Block3tod.
    ''' </summary>
    Public Sub chk_3tod(ByVal price As String)

        If price = "" Then
        ElseIf Not IsNumeric(price) Then
        Else
            If CDbl(price) > Block3tod Then
                MessageBox.Show("เกินจำนวนที่ตั้ง " & Block3tod & " บาท", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Works the same way as chk_2up, but against BlockRunUp.
    ''' </summary>
    Public Sub chk_runup(ByVal price As String)

        If price = "" Then
        ElseIf Not IsNumeric(price) Then
        Else
            If CDbl(price) > BlockRunUp Then
                MessageBox.Show("เกินจำนวนที่ตั้ง " & BlockRunUp & " บาท", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Works the same way as chk_2up, but against BlockRunDown.
    ''' </summary>
    Public Sub chk_rundown(ByVal price As String)

        If price = "" Then
        ElseIf Not IsNumeric(price) Then
        Else
            If CDbl(price) > BlockRunDown Then
                MessageBox.Show("เกินจำนวนที่ตั้ง " & BlockRunDown & " บาท", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Stops the totalling worker. It sets tc first so the worker can exit on its own. Join(0) only
    ''' tests whether it has already finished and does not wait, and Abort is used only if it is
    ''' still running, after which Join waits for it to end. Any exception is swallowed, including
    ''' the one raised when t was never created, so SUM always goes on.
    ''' </summary>
    Private Sub CancelThread()

        Try
            tc = True

            If (t.Join(0) = False) Then
                t.Abort()
                t.Join()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' keyData carries the modifiers, so each Case matches only that exact combination. Shift+F1
    ''' never reaches the F1 case, and Ctrl or extra modifiers match nothing. A key with no case
    ''' goes to the base handler; for the others it returns False, so they still go on to normal
    ''' processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        ' Cleared on every key press, so ISCLICK is True after this method only when the Alt+F4
        ' branch ran.
        ISCLICK = False

        Select Case keyData

            ' The Shift combinations call the SF handlers with Nothing for sender and event args,
            ' so those handlers must not rely on either argument.
            Case Keys.F1 Or Keys.Shift

                SF1_Click(Nothing, Nothing)

            Case Keys.F2 Or Keys.Shift
                SF2_Click(Nothing, Nothing)

            Case Keys.F3 Or Keys.Shift
                SF3_Click(Nothing, Nothing)

            Case Keys.F4 Or Keys.Shift
                SF4_Click(Nothing, Nothing)

            Case Keys.F5 Or Keys.Shift
                SF5_Click(Nothing, Nothing)

            Case Keys.F6 Or Keys.Shift
                SF6_Click(Nothing, Nothing)

            Case Keys.F7 Or Keys.Shift
                SF7_Click(Nothing, Nothing)

            Case Keys.F8 Or Keys.Shift
                SF8_Click(Nothing, Nothing)

            Case Keys.F9 Or Keys.Shift
                SF9_Click(Nothing, Nothing)



            Case Keys.F1
                F1_Click(Nothing, Nothing)

            Case Keys.F2
                F2_Click(Nothing, Nothing)
            Case Keys.F3
                F3_Click(Nothing, Nothing)
            Case Keys.F4
                F4_Click(Nothing, Nothing)
            Case Keys.F5
                F5_Click(Nothing, Nothing)
            Case Keys.F6
                F6_Click(Nothing, Nothing)
            Case Keys.F7
                F7_Click(Nothing, Nothing)
            Case Keys.F8
                F8_Click(Nothing, Nothing)

            Case Keys.F9
                F9_Click(Nothing, Nothing)
            Case Keys.F11
                ButtonItem35_Click(Nothing, Nothing)


            ' F12 opens the drop-down of the menu item directly instead of calling a click
            ' handler.
            Case Keys.F12
                เมนToolStripMenuItem.ShowDropDown()

            Case Keys.F10
                F10_Click(Nothing, Nothing)

            Case Keys.F1 Or Keys.Alt

                ALT_F1_Click(Nothing, Nothing)

            Case Keys.F2 Or Keys.Alt
                ALT_F2_Click(Nothing, Nothing)

            Case Keys.F3 Or Keys.Alt
                ALT_F3_Click(Nothing, Nothing)

            Case Keys.F4 Or Keys.Alt
                ALT_F4_Click(Nothing, Nothing)
                ' ISCLICK is set only after ALT_F4_Click returns, so that handler still sees it as
                ' False while it runs.
                ISCLICK = True


            Case Keys.F5 Or Keys.Alt
                ALT_F5_Click(Nothing, Nothing)

            Case Keys.F6 Or Keys.Alt
                ALT_F6_Click(Nothing, Nothing)

            Case Keys.F7 Or Keys.Alt
                ALT_F7_Click(Nothing, Nothing)

            Case Keys.F8 Or Keys.Alt
                ALT_F8_Click(Nothing, Nothing)

            Case Keys.F9 Or Keys.Alt
                ALT_F9_Click(Nothing, Nothing)

            Case Keys.S Or Keys.Alt
                ยอดรวมอนดบสงสดToolStripMenuItem_Click(Nothing, Nothing)
            Case Keys.D Or Keys.Alt
                ยอดรวมสงออกToolStripMenuItem_Click(Nothing, Nothing)

            ' ShowDialog is modal, so the key handling does not return until the settings form is
            ' closed.
            Case Keys.F Or Keys.Alt
                FrmSettingsHead.ShowDialog()

            Case Keys.A Or Keys.Alt
                Button14_Click(Nothing, Nothing)

            Case Keys.Z Or Keys.Alt
                Button17_Click(Nothing, Nothing)

            Case Keys.C Or Keys.Alt
                ToolStripMenuItem5_Click(Nothing, Nothing)
            Case Keys.V Or Keys.Alt
                ToolStripMenuItem6_Click(Nothing, Nothing)
            Case Keys.W Or Keys.Alt
                Button15_Click(Nothing, Nothing)
            Case Keys.Q Or Keys.Alt
                Button21_Click(Nothing, Nothing)

            ' Only unmatched keys reach the base class, so standard behaviour such as Alt+F4
            ' closing the window is replaced by the cases above.
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select

    End Function



    ''' <summary>
    ''' Does nothing unless keychange was set. It clears the flag before restarting, so further
    ''' calls do nothing until keychange is set again.
    ''' </summary>
    Public Sub SUM()

        If keychange = False Then
            Exit Sub
        End If


        ' Stops the old worker before the totals are zeroed, so it cannot keep running while they
        ' are being reset.
        CancelThread()

        keychange = False
        ' The totals come in three groups for each bet type: the plain T fields, the _cT fields
        ' and the _pT fields. All of them are zeroed so the new run starts from nothing.
        L2upT = 0
        L3upT = 0
        L2downT = 0
        L3downT = 0
        L2todT = 0
        L3todT = 0
        LrunUpT = 0
        LrunDownT = 0
        L2up_cT = 0
        L3up_cT = 0
        L2down_cT = 0
        L3down_cT = 0
        L2tod_cT = 0
        L3tod_cT = 0
        LrunUp_cT = 0
        LrunDown_cT = 0
        L2up_pT = 0
        L3up_pT = 0
        L2down_pT = 0
        L3down_pT = 0
        L2tod_pT = 0
        L3tod_pT = 0
        LrunUp_pT = 0
        LrunDown_pT = 0

        ' The 4tod and 5tod totals are reset here too, even though no chk_ method above checks a
        ' price for them.
        L4tod_cT = 0
        L5tod_cT = 0
        L4tod_pT = 0
        L5tod_pT = 0
        L4todT = 0
        L5todT = 0

        ' Starts a new totalling run from the zeroed values. CancelThread has already set tc to
        ' True, so StartThread must clear it if the new worker tests it.
        StartThread()

    End Sub
#End Region

End Class
