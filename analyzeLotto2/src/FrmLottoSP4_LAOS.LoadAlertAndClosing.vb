' Builds a pop-up alert listing three-digit combinations derived from column 1 of the current DG
' row, and handles the form's shutdown. ShowLoadAlert picks an expansion rule by how many
' characters that cell holds. It collects unique strings in an ArrayList, then writes the count to
' ART1 and a comma-separated list to ART2 before creating and positioning an AlertCustom. The
' closing handlers share form-level flags. FormClosing either cancels one close request when
' ISCLICK is set, or stops timers, saves state and runs a backup; FormClosed may then call back
' into frmMain1.
Imports System.Drawing.SystemIcons
Imports System.IO.File
Imports System.Data.SqlClient
Imports CrystalDecisions.Windows.Forms
Imports System.Threading
Imports System.IO.StreamReader
Imports System.Collections
Imports Microsoft.VisualBasic
Imports analyze_Lotto2.SPLIT

Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Expands the selected cell's digits into three-digit strings. Every branch checks the list
    ''' before adding, so each string appears once, and the final count decides whether any alert is
    ''' shown.
    ''' </summary>
    Private Sub ShowLoadAlert()
        Dim NEWCLUB As New ArrayList
        Dim INT_LENGTH As Integer
        Try
            ' Any failure reading the cell is swallowed and INT_LENGTH stays 0, so no branch below
            ' runs and no alert appears.
            INT_LENGTH = DG.Item(DG.Row, 1).ToString.Length
        Catch ex As Exception

        End Try

        If INT_LENGTH = 1 Then
            Dim NUM1 As String
            NUM1 = DG.Item(DG.Row, 1)
            ' For a single digit, every padded number from 000 to 999 containing it is kept; for
            ' example, "7" keeps "007", "170" and "777", which is 1000 minus 729 digit-free
            ' numbers, 271 strings.
            For S = 0 To 999
                If Format(S, "000").ToString.IndexOf(NUM1) <> -1 Then
                    Dim CK_DB As Boolean = False
                    For K% = 0 To NEWCLUB.Count - 1
                        If NEWCLUB.Item(K%) = Format(S, "000").ToString Then
                            CK_DB = True
                            Exit For
                        End If
                    Next
                    If CK_DB = False Then NEWCLUB.Add(Format(S, "000").ToString)
                End If
            Next
        ElseIf INT_LENGTH = 2 Then
            Dim NUM1 As String
            NUM1 = DG.Item(DG.Row, 1)
            ' For a doubled digit like "11", the patterns K11, 1K1 and 11K are built; "111" arises
            ' in all three but is kept once, giving 28 strings.
            If NUM1(0) = NUM1(1) Then
                For K% = 0 To 9
                    NEWCLUB.Add(K% & NUM1)
                Next
                For K% = 0 To 9
                    Dim CK_DB As Boolean = False
                    For X% = 0 To NEWCLUB.Count - 1
                        If NEWCLUB.Item(X%) = NUM1(0) & K% & NUM1(1) Then CK_DB = True
                    Next
                    If CK_DB = False Then NEWCLUB.Add(NUM1(0) & K% & NUM1(1))
                Next
                For K% = 0 To 9
                    Dim CK_DB As Boolean = False
                    For X% = 0 To NEWCLUB.Count - 1
                        If NEWCLUB.Item(X%) = NUM1 & K% Then CK_DB = True
                    Next
                    If CK_DB = False Then NEWCLUB.Add(NUM1 & K%)
                Next

            Else
                ' For two different digits like "12", the three patterns are applied to "12" and
                ' then to the reversed "21", covering every position for the third digit. Overlaps
                ' such as "112" (from both K12 and 1K2) are dropped, leaving 54 strings.
                For K% = 0 To 9
                    NEWCLUB.Add(K% & NUM1)
                Next
                For K% = 0 To 9
                    Dim CK_DB As Boolean = False
                    For X% = 0 To NEWCLUB.Count - 1
                        If NEWCLUB.Item(X%) = NUM1(0) & K% & NUM1(1) Then CK_DB = True
                    Next
                    If CK_DB = False Then NEWCLUB.Add(NUM1(0) & K% & NUM1(1))
                Next
                For K% = 0 To 9
                    Dim CK_DB As Boolean = False
                    For X% = 0 To NEWCLUB.Count - 1
                        If NEWCLUB.Item(X%) = NUM1 & K% Then CK_DB = True
                    Next
                    If CK_DB = False Then NEWCLUB.Add(NUM1 & K%)
                Next
                ' Joining the two Chars in swapped order gives the reversed pair, so the next
                ' three loops rerun the same patterns on it.
                NUM1 = NUM1(1) & NUM1(0)
                For K% = 0 To 9
                    Dim CK_DB As Boolean = False
                    For X% = 0 To NEWCLUB.Count - 1
                        If NEWCLUB.Item(X%) = K% & NUM1 Then CK_DB = True
                    Next
                    If CK_DB = False Then NEWCLUB.Add(K% & NUM1)
                Next

                For K% = 0 To 9
                    Dim CK_DB As Boolean = False
                    For X% = 0 To NEWCLUB.Count - 1
                        If NEWCLUB.Item(X%) = NUM1(0) & K% & NUM1(1) Then CK_DB = True
                    Next
                    If CK_DB = False Then NEWCLUB.Add(NUM1(0) & K% & NUM1(1))
                Next
                For K% = 0 To 9
                    Dim CK_DB As Boolean = False
                    For X% = 0 To NEWCLUB.Count - 1
                        If NEWCLUB.Item(X%) = NUM1 & K% Then CK_DB = True
                    Next
                    If CK_DB = False Then NEWCLUB.Add(NUM1 & K%)
                Next
            End If
        ElseIf INT_LENGTH = 3 Then
            Dim NUM1 As String = DG.Item(DG.Row, 1)


            ' For three characters, all six orderings are built; repeated digits collapse, so
            ' "112" yields only "112", "121" and "211".
            For KN = 1 To 6
                Dim NUMN As String = ""
                If KN = 1 Then
                    NUMN = NUM1
                ElseIf KN = 2 Then
                    NUMN = NUM1(0) & NUM1(2) & NUM1(1)
                ElseIf KN = 3 Then
                    NUMN = NUM1(1) & NUM1(0) & NUM1(2)
                ElseIf KN = 4 Then
                    NUMN = NUM1(1) & NUM1(2) & NUM1(0)
                ElseIf KN = 5 Then
                    NUMN = NUM1(2) & NUM1(0) & NUM1(1)
                ElseIf KN = 6 Then
                    NUMN = NUM1(2) & NUM1(1) & NUM1(0)
                End If
                Dim CK_DB As Boolean = False
                For K% = 0 To NEWCLUB.Count - 1
                    If NEWCLUB.Item(K%) = NUMN Then CK_DB = True
                Next
                If CK_DB = False Then NEWCLUB.Add(NUMN)
            Next
        ElseIf INT_LENGTH >= 4 Then
            Dim INT_NU As String = DG.Item(DG.Row, 1)
            Dim test As String = ""
            ' Y, X and Y_IN_term walk positions in INT_NU. The test string holds the already
            ' chosen positions as digit text, and a position already in it is skipped, so each
            ' ordered choice of three distinct positions is tried; "1234" yields 24 strings.
            For Y As Integer = 0 To INT_NU.Length - 1
                test = ""

                For X As Integer = 0 To INT_NU.Length - 1
                    test = Y
                    Dim CHK_PRE As Boolean = False
                    For PRE As Integer = 0 To test.Length - 1
                        If test(PRE) = X.ToString Then CHK_PRE = True
                    Next
                    If CHK_PRE = True Then
                    Else
                        For Y_IN_term As Integer = 0 To INT_NU.Length - 1
                            test = Y & X
                            Dim CHK_PRE_IN As Boolean = False
                            For PRE As Integer = 0 To test.Length - 1
                                If test(PRE) = Y_IN_term.ToString Then CHK_PRE_IN = True
                            Next
                            If CHK_PRE_IN = True Then
                            Else
                                test = test & Y_IN_term
                                ' Each character of test is a position that is converted back to
                                ' an integer to index INT_NU; for "1234", positions 0, 2, 1 give
                                ' "132".
                                test = INT_NU(test(0).ToString) & INT_NU(test(1).ToString) & INT_NU(test(2).ToString)
                                Dim CK_DB As Boolean = False
                                For K% = 0 To NEWCLUB.Count - 1
                                    If NEWCLUB.Item(K%) = test Then CK_DB = True
                                Next
                                If CK_DB = False Then NEWCLUB.Add(test)
                            End If
                        Next
                    End If
                Next
            Next

        End If

        ' ART1 receives the count and ART2 the strings joined with " , ", both filled before the
        ' alert object is created.
        If INT_LENGTH > 0 Then
            ART1 = NEWCLUB.Count
            For X% = 0 To NEWCLUB.Count - 1
                If X% = 0 Then
                    ART2 = NEWCLUB.Item(X%)
                Else
                    ART2 = ART2 & " , " & NEWCLUB.Item(X%)
                End If

            Next
            m_AlertOnLoad = New AlertCustom
            ' Position alert at the right bottom edge of the screen
            Dim area As System.Drawing.Rectangle = Screen.GetWorkingArea(Me)
            ' Subtracting the alert's own width and height puts its lower-right corner on the
            ' lower-right corner of the working area of the screen showing this form.
            m_AlertOnLoad.Location = New System.Drawing.Point(area.Right - m_AlertOnLoad.Width, area.Bottom - m_AlertOnLoad.Height)
            m_AlertOnLoad.AutoClose = True
            m_AlertOnLoad.AutoCloseTimeOut = 10
            m_AlertOnLoad.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
            m_AlertOnLoad.AlertAnimationDuration = 0

            m_AlertOnLoad.Show(False)
        End If

    End Sub

    Private Sub FrmLottoSP4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When IS_SHOW_NEW is set, closing this form triggers frmMain1's ButtonItem1_Click with no
        ' sender or arguments.
        If IS_SHOW_NEW = True Then frmMain1.ButtonItem1_Click(Nothing, Nothing)
    End Sub
    Private Sub FrmLottoSP4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A set ISCLICK cancels exactly one close request and clears itself, so the next request
        ' runs the shutdown path below.
        If ISCLICK = True Then
            ISCLICK = False
            e.Cancel = True
        Else
            ' StopThread is raised before the saves; SAVE_State, CHK_แทรก and SAVE_อย่างง่าย then
            ' run in this order.
            StopThread = True
            SAVE_State()
            StartPointState = 2
            StartSHowMenu = True
            CHK_แทรก()
            SAVE_อย่างง่าย()
            ' All these timers are switched off so none of them fires during the backup and save
            ' that follow.
            TimerConnection.Enabled = False
            Timer_Backup.Enabled = False
            TimerCkhReg.Enabled = False
            Timer_CHK_SERVER.Enabled = False
            TimerShowSum.Enabled = False
            Timerโปรแกรมหลุด.Enabled = False
            ' The backup runs only when COUNT_KEY is positive, with COUNT_BACKUP reset first. The
            ' button caption is changed before the call and again after it, the second time
            ' showing COUNT_BACKUP_OK as StartThreadBackup leaves it.
            If COUNT_KEY > 0 Then
                Timer_Backup.Enabled = False
                COUNT_BACKUP = 0
                Button21.Text = "กำลังเก็บแอ๊คเคาท์"
                StartThreadBackup()
                Button21.Text = "เก็บได้ " & COUNT_BACKUP_OK & " แอ๊คเคาท์"
            End If


            ' Saves the ButtonSet1Only caption through save_ลาว_เลข1, then sets StartPointState
            ' and StartSHowMenu again so they hold these values after every call above.
            save_ลาว_เลข1(Me.ButtonSet1Only.Text)
            StartPointState = 2
            StartSHowMenu = True


        End If


    End Sub

End Class
