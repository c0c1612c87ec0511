' Expands a short digit string into a list of three-digit numbers and shows it in a pop-up alert,
' and manages this form's activation and closing. ShowLoadAlert reads column 1 of DG's current row
' and picks an expansion rule by the text's length. It builds a duplicate-free ArrayList in order
' of first appearance, stores the count and the comma-joined list in ART1 and ART2, then shows an
' AlertCustom at the bottom-right of the screen. Activation switches TimerISError on and off.
' FormClosing either cancels one close request when ISCLICK is set or runs the shutdown sequence,
' and FormClosed then calls frmMain1.ButtonItem1_Click when IS_SHOW_NEW is set.
Option Strict Off
Option Explicit On
Imports C1.Win.C1FlexGrid
Imports Microsoft.VisualBasic.Compatibility
Imports System.Management
Imports System.Threading
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Drawing.Color
Imports DevComponents.DotNetBar
Imports System.Net.Sockets
Imports System.Web

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Every branch checks numList with a linear scan before each Add, so repeated candidates are
    ''' added once and the first-found order is kept.
    ''' </summary>
    Private Sub ShowLoadAlert()
        Dim numList As New ArrayList()
        Dim cellLength As Integer = 0
        Try
            ' If the cell is Nothing, ToString throws and cellLength stays 0, so no branch runs
            ' and no alert is shown.
            cellLength = DG.Item(DG.Row, 1).ToString.Length
        Catch ex As Exception

        End Try
        If cellLength = 1 Then
            Dim s As String = DG.Item(DG.Row, 1)

            ' One digit: every number from 000 to 999 whose zero-padded form contains it. For
            ' example, "7" gives 1000 minus 9^3 numbers without a 7, which is 271.
            For i As Integer = 0 To 999
                If Format(i, "000").ToString.IndexOf(s) <> -1 Then
                    Dim ISS As Boolean = False
                    For ai As Integer = 0 To numList.Count - 1
                        If numList.Item(ai) = Format(i, "000").ToString Then
                            ISS = True
                            Exit For
                        End If
                    Next
                    If ISS = False Then numList.Add(Format(i, "000").ToString)

                End If

            Next
        ElseIf cellLength = 2 Then
            Dim s As String = DG.Item(DG.Row, 1)
            ' Doubled pair such as "55": adds x55, 5x5 and 55x. The number 555 appears in all
            ' three patterns but is added once, so the result is 10 + 9 + 9 = 28.
            If s(0) = s(1) Then
                Dim i As Integer
                For i = 0 To 9
                    numList.Add(CStr(i) + s)
                Next
                Dim ia As Integer
                For ia = 0 To 9
                    Dim ISS As Boolean = False
                    For ai As Integer = 0 To numList.Count - 1
                        If numList.Item(ai) = CStr(s(0)) + CStr(ia) + CStr(s(1)) Then
                            ISS = True
                        End If
                    Next
                    If ISS = False Then numList.Add(CStr(s(0)) + CStr(ia) + CStr(s(1)))
                Next
                Dim i2 As Integer
                For i2 = 0 To 9
                    Dim ISS As Boolean = False
                    For ai As Integer = 0 To numList.Count - 1
                        If numList.Item(ai) = s + CStr(i2) Then
                            ISS = True
                        End If
                    Next
                    If ISS = False Then numList.Add(s + CStr(i2))
                Next
            Else
                ' Distinct pair such as "12": adds x12, 1x2 and 12x, then the same three patterns
                ' for "21". Overlaps such as 112, 122, 121, 221, 211 and 212 are skipped, giving
                ' 54 numbers.
                Dim i2 As Integer
                For i2 = 0 To 9
                    numList.Add(CStr(i2) + s)
                Next
                Dim i1 As Integer
                For i1 = 0 To 9
                    Dim ISS As Boolean = False
                    For ai As Integer = 0 To numList.Count - 1
                        If numList.Item(ai) = CStr(s(0)) + CStr(i1) + CStr(s(1)) Then
                            ISS = True
                        End If
                    Next
                    If ISS = False Then numList.Add(CStr(s(0)) + CStr(i1) + CStr(s(1)))
                Next

                Dim i3 As Integer
                For i3 = 0 To 9
                    Dim ISS As Boolean = False
                    For ai As Integer = 0 To numList.Count - 1
                        If numList.Item(ai) = s + CStr(i3) Then
                            ISS = True
                        End If
                    Next
                    If ISS = False Then numList.Add(s + CStr(i3))
                Next
                ' Swaps the two characters, so the next three loops repeat the patterns for the
                ' pair in reverse order.
                s = s.Substring(1) + s.Substring(0, 1)
                Dim i4 As Integer

                For i4 = 0 To 9
                    Dim ISS As Boolean = False
                    For ai As Integer = 0 To numList.Count - 1
                        If numList.Item(ai) = CStr(i4) + s Then
                            ISS = True
                        End If
                    Next
                    If ISS = False Then numList.Add(CStr(i4) + s)
                Next
                Dim i5 As Integer
                For i5 = 0 To 9
                    Dim ISS As Boolean = False
                    For ai As Integer = 0 To numList.Count - 1
                        If numList.Item(ai) = CStr(s(0)) + CStr(i5) + CStr(s(1)) Then
                            ISS = True
                        End If
                    Next
                    If ISS = False Then numList.Add(CStr(s(0)) + CStr(i5) + CStr(s(1)))
                Next
                Dim i6 As Integer
                For i6 = 0 To 9
                    Dim ISS As Boolean = False
                    For ai As Integer = 0 To numList.Count - 1
                        If numList.Item(ai) = s + CStr(i6) Then
                            ISS = True
                        End If
                    Next
                    If ISS = False Then numList.Add(s + CStr(i6))
                Next
            End If
        ElseIf cellLength = 3 Then
            Dim s As String = DG.Item(DG.Row, 1)
            ' Three digits: the six orderings of the positions. Repeated digits collapse, so "112"
            ' yields only 112, 121 and 211.
            For i As Integer = 1 To 6
                Dim s1 As String = ""
                Select Case i
                    Case 1
                        s1 = s
                    Case 2
                        s1 = CStr(s(0)) & CStr(s(2)) & CStr(s(1))
                    Case 3
                        s1 = CStr(s(1)) & CStr(s(0)) & CStr(s(2))
                    Case 4
                        s1 = CStr(s(1)) & CStr(s(2)) & CStr(s(0))
                    Case 5
                        s1 = CStr(s(2)) & CStr(s(0)) & CStr(s(1))
                    Case 6
                        s1 = CStr(s(2)) & CStr(s(1)) & CStr(s(0))
                End Select
                Dim ISS As Boolean = False
                For ai As Integer = 0 To numList.Count - 1
                    If numList.Item(ai) = s1 Then
                        ISS = True
                    End If
                Next
                If ISS = False Then numList.Add(s1)
            Next
        ElseIf cellLength >= 4 Then
            Dim s As String = DG.Item(DG.Row, 1)
            ' Four or more characters: each ordered choice of three different positions. "1234"
            ' gives 4 × 3 × 2 = 24 numbers, while repeated characters in s can produce the same
            ' string from different positions and are added once.
            For i As Integer = 0 To s.Length - 1
                Dim ss As String = ""
                Dim ioj As Integer
                For ioj = 0 To s.Length - 1
                    ss = CStr(i)
                    Dim t_s As Boolean = False
                    For tI As Integer = 0 To ss.Length - 1
                        ' Positions are told apart by comparing the index digits of ss, as
                        ' characters, with the candidate index, which rejects a position already
                        ' chosen.
                        If CStr(ss.Chars(tI)) = ioj.ToString Then
                            t_s = True
                        End If
                    Next
                    If t_s = True Then
                        Continue For
                    End If
                    For iposc As Integer = 0 To s.Length - 1
                        ss = CStr(i) & CStr(ioj)
                        Dim ISS As Boolean = False
                        For tI As Integer = 0 To ss.Length - 1
                            If CStr(ss.Chars(tI)) = iposc.ToString Then
                                ISS = True
                            End If
                        Next
                        If ISS = True Then
                            Continue For
                        End If
                        ss &= iposc
                        ' At this point ss holds three position digits, for example "203". It is
                        ' replaced by the characters of s at those positions, so "1234" turns
                        ' "203" into "314".
                        ss = CStr(s(CInt(ss(0).ToString))) & CStr(s(CInt(ss(1).ToString))) & CStr(s(CInt(ss(2).ToString)))
                        Dim ISAE As Boolean = False
                        For ai As Integer = 0 To numList.Count - 1
                            If numList.Item(ai) = ss Then
                                ISAE = True
                            End If
                        Next
                        If ISAE = False Then numList.Add(ss)
                    Next
                Next
            Next
        End If
        If cellLength > 0 Then
            ' ART1 holds the count and ART2 the numbers joined with commas. Both are set only when
            ' the cell had text.
            ART1 = CStr(numList.Count)
            For i As Integer = 0 To numList.Count - 1

                If i = 0 Then
                    ART2 = numList.Item(i)
                Else
                    ART2 = ART2 & "," & numList.Item(i)
                End If
            Next
            m_AlertOnLoad = New AlertCustom()
            Dim wa As Rectangle = Screen.GetWorkingArea(Me)
            ' Places the alert's bottom-right corner at the bottom-right of the working area of
            ' the screen that holds this form.
            m_AlertOnLoad.Location = New Point(wa.Right - m_AlertOnLoad.Width, wa.Bottom - m_AlertOnLoad.Height)

            ' The alert closes by itself after AutoCloseTimeOut 10, and an animation duration of 0
            ' shows it with no slide time.
            m_AlertOnLoad.AutoClose = True
            m_AlertOnLoad.AutoCloseTimeOut = 10
            m_AlertOnLoad.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
            m_AlertOnLoad.AlertAnimationDuration = 0
            m_AlertOnLoad.Show(False)
        End If
    End Sub
    ''' <summary>
    ''' TimerISError ticks only while this form is the active window. Deactivate switches it off
    ''' again.
    ''' </summary>
    Private Sub FrmLottoSP4_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        TimerISError.Enabled = True
    End Sub

    Private Sub FrmLottoSP4_Deactivate(sender As Object, e As System.EventArgs) Handles Me.Deactivate
        TimerISError.Enabled = False
    End Sub


    Private Sub FrmLottoSP4_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When IS_SHOW_NEW is set, closing this form calls frmMain1.ButtonItem1_Click.
        If IS_SHOW_NEW Then
            frmMain1.ButtonItem1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub FrmLottoSP4_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' ISCLICK vetoes a single close: it is cleared here, so the next close request goes
        ' through to the shutdown branch.
        If ISCLICK Then
            ISCLICK = False
            e.Cancel = True
            Exit Sub
        Else
            ' CHK_แทรก and SAVE_อย่างง่าย run before any timer is stopped. The timers are then
            ' disabled so none fires while the form closes.
            CHK_แทรก()
            SAVE_อย่างง่าย()
            Timerเลขปิด.Enabled = False
            TimerConnection.Enabled = False
            Timer_Backup.Enabled = False
            TimerCkhReg.Enabled = False
            Timer_CHK_SERVER.Enabled = False
            TimerShowSum.Enabled = False
            TimerLoadCOm.Enabled = False
            ' Backup runs only when COUNT_KEY is positive. COUNT_BACKUP is reset before
            ' StartThreadBackup, and the button text reads COUNT_BACKUP_OK as soon as that call
            ' returns.
            If COUNT_KEY > 0 Then
                Timer_Backup.Enabled = False
                COUNT_BACKUP = 0
                Button21.Text = "Backup..."
                StartThreadBackup()
                Button21.Text = "BackupOK " & COUNT_BACKUP_OK & " File"
            End If
            Exit Sub

        End If

    End Sub
End Class
