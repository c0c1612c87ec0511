' Handles the lottery form's load, activation and close events, and builds a pop-up listing number
' arrangements for the grid's selected entry. Form1_Load reads prices, block limits and the
' auto-timer period from the database, registers the grid's cell styles, loads data and the
' tb_keep history, and only then starts the timers. The close handlers share those timers and the
' ISCLICK and IS_SHOW_NEW flags. ShowLoadAlert expands the text in column 1 of the current grid
' row into three-character strings, stores their count and comma list in ART1 and ART2, then shows
' an auto-closing alert.
Imports DevComponents.DotNetBar

Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Threading
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid.Util.Text

Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Builds ART as an ordered list with no duplicates; each candidate is checked against every
    ''' existing entry before it is added.
    ''' </summary>
    Private Sub ShowLoadAlert()


        Dim ART As New ArrayList
        ' err_num holds the selected cell's text length; if the cell is empty and ToString throws,
        ' it stays 0 and no alert is shown.
        Dim err_num As Integer = 0
        Try
            err_num = DG.GetData(DG.Row, 1).ToString.Length
        Catch ex As Exception

        End Try
        ' Two characters: each digit 0-9 is put in front of the pair, between its characters and
        ' after it, e.g. "12" gives 012…912, 102…192 and 120…129.
        If (err_num = 2) Then
            Dim kk As String = DG.GetData(DG.Row, 1)
            ' For a doubled pair such as "11", "111" comes out of all three groups but is stored
            ' once.
            If (kk(0) = kk(1)) Then
                ' The first group needs no duplicate check because ART starts empty and the ten
                ' strings differ.
                For i = 0 To 9

                    ART.Add(i & kk)
                Next i
                For i = 0 To 9
                    Dim isDup As Boolean = False
                    For ii = 0 To ART.Count - 1
                        If ART(ii) = kk(0) & i & kk(1) Then
                            isDup = True
                        End If
                    Next
                    If isDup = False Then
                        ART.Add(kk(0) & i & kk(1))
                    End If
                Next i
                For i = 0 To 9
                    Dim isDup As Boolean = False
                    For ii = 0 To ART.Count - 1
                        If ART(ii) = kk & i Then
                            isDup = True
                        End If
                    Next
                    If isDup = False Then
                        ART.Add(kk & i)
                    End If
                Next i
            Else
                For i = 0 To 9

                    ART.Add(i & kk)
                Next i
                For i = 0 To 9
                    Dim isDup As Boolean = False
                    For ii = 0 To ART.Count - 1
                        If ART(ii) = kk(0) & i & kk(1) Then
                            isDup = True
                        End If
                    Next
                    If isDup = False Then
                        ART.Add(kk(0) & i & kk(1))
                    End If
                Next i
                For i = 0 To 9
                    Dim isDup As Boolean = False
                    For ii = 0 To ART.Count - 1
                        If ART(ii) = kk & i Then
                            isDup = True
                        End If
                    Next
                    If isDup = False Then
                        ART.Add(kk & i)
                    End If
                Next i
                ' When the two characters differ, the pair is reversed and the same three groups
                ' are added, so "12" also yields 021…, 201… and 210…, skipping strings already
                ' present such as 121.
                kk = kk(1) & kk(0)

                For i = 0 To 9
                    Dim isDup As Boolean = False
                    For ii = 0 To ART.Count - 1
                        If ART(ii) = i & kk Then
                            isDup = True
                        End If
                    Next
                    If isDup = False Then
                        ART.Add(i & kk)
                    End If
                Next i
                For i = 0 To 9
                    Dim isDup As Boolean = False
                    For ii = 0 To ART.Count - 1
                        If ART(ii) = kk(0) & i & kk(1) Then
                            isDup = True
                        End If
                    Next
                    If isDup = False Then
                        ART.Add(kk(0) & i & kk(1))
                    End If
                Next i
                For i = 0 To 9
                    Dim isDup As Boolean = False
                    For ii = 0 To ART.Count - 1
                        If ART(ii) = kk & i Then
                            isDup = True
                        End If
                    Next
                    If isDup = False Then
                        ART.Add(kk & i)
                    End If
                Next i
            End If
        ElseIf (err_num = 3) Then
            ' Three characters: all six orderings are tried and repeats are dropped, so "112"
            ' gives only 112, 121 and 211.
            Dim kk As String = DG.GetData(DG.Row, 1)
            For kkl = 1 To 6
                Dim KSTR As String = ""
                If kkl = 1 Then
                    KSTR = kk
                ElseIf kkl = 2 Then
                    KSTR = kk(0) & kk(2) & kk(1)
                ElseIf kkl = 3 Then
                    KSTR = kk(1) & kk(0) & kk(2)
                ElseIf kkl = 4 Then
                    KSTR = kk(1) & kk(2) & kk(0)
                ElseIf kkl = 5 Then
                    KSTR = kk(2) & kk(0) & kk(1)
                ElseIf kkl = 6 Then
                    KSTR = kk(2) & kk(1) & kk(0)
                End If
                Dim isDup As Boolean = False
                For ii = 0 To ART.Count - 1
                    If ART(ii) = KSTR Then
                        isDup = True
                    End If
                Next
                If isDup = False Then
                    ART.Add(KSTR)
                End If
            Next
        ElseIf (err_num >= 4) Then
            Dim kk As String = DG.GetData(DG.Row, 1)

            ' Four or more characters: I, II and III pick three different positions of kk, each
            ' check comparing the index digits already held in V; every ordered triple is added
            ' once, so "1234" gives 24 strings.
            For I = 0 To kk.Length - 1
                Dim V As String = ""
                For II = 0 To kk.Length - 1
                    V = I
                    Dim IsRec As Boolean = False
                    For IIS = 0 To V.Length - 1
                        If V(IIS) = II.ToString Then
                            IsRec = True
                        End If
                    Next
                    If IsRec Then
                        Continue For
                    End If
                    For III = 0 To kk.Length - 1
                        V = I & II
                        Dim IsRec2 As Boolean = False
                        For IIS = 0 To V.Length - 1
                            If V(IIS) = III.ToString Then
                                IsRec2 = True
                            End If
                        Next
                        If IsRec2 Then
                            Continue For
                        End If
                        V = V & III
                        ' V holds the three position digits and is replaced by the characters of
                        ' kk at those positions.
                        V = kk(V(0).ToString) & kk(V(1).ToString) & kk(V(2).ToString)
                        Dim isDup As Boolean = False
                        For k = 0 To ART.Count - 1
                            If ART(k) = V Then
                                isDup = True
                            End If
                        Next
                        If isDup = False Then
                            ART.Add(V)
                        End If
                    Next
                Next
            Next
        End If
        ' A one-character entry, or an empty cell, gives err_num of 1 or 0, so ART1 and ART2 are
        ' left unchanged and no alert appears.
        If err_num > 1 Then
            ART1 = ART.Count
            For i = 0 To ART.Count - 1

                If i = 0 Then
                    ART2 = ART(i)
                Else
                    ART2 = ART2 & "," & ART(i)
                End If


            Next

            ' ART1 and ART2 are filled before the alert is created.
            m_AlertOnLoad = New AlertCustom
            ' Show the alert at the bottom right corner of screen
            Dim desktopRect As Rectangle = Screen.GetWorkingArea(Me)
            ' Places the alert in the bottom-right corner of the working area of the screen
            ' showing this form.
            m_AlertOnLoad.Location = New Point(desktopRect.Right - m_AlertOnLoad.Width, desktopRect.Bottom - m_AlertOnLoad.Height)

            ' Automatically close the alert once timeout occurs
            m_AlertOnLoad.AutoClose = True
            m_AlertOnLoad.AutoCloseTimeOut = 10

            ' Show the alert with the animation on the bottom of the window
            m_AlertOnLoad.AlertAnimation = eAlertAnimation.BottomToTop
            ' A zero duration makes the bottom-to-top animation finish at once.
            m_AlertOnLoad.AlertAnimationDuration = 0


            m_AlertOnLoad.Show(False)

        End If

    End Sub


    Private Sub FrmLottoSP4_LAO_server_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' FRMIS_ACT tracks whether this form is the active window; Deactivate clears it.
        FRMIS_ACT = True

    End Sub

    Private Sub FrmLottoSP4_LAO_server_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        FRMIS_ACT = False
    End Sub
    Private Sub FrmLottoSP4_server_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' IS_SHOW_NEW is set False during load, so frmMain1's handler runs on close only if other
        ' code has set it since then.
        If IS_SHOW_NEW Then

            frmMain1.ButtonItem6_Click_1(Nothing, Nothing)

        End If


    End Sub


    Private Sub FrmLottoSP4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The timers stop before the ISCLICK check so that no tick runs while the close is being
        ' decided.
        TimerAuto.Enabled = False

        TimerShowSum.Enabled = False
        TimerBring.Enabled = False
        ' While ISCLICK is set, one close attempt is cancelled and the flag cleared, so the next
        ' attempt goes through; all three timers are restarted whatever their state was before.
        If ISCLICK Then
            ISCLICK = False
            e.Cancel = True

            TimerAuto.Enabled = True

            TimerShowSum.Enabled = True
            TimerBring.Enabled = True

        End If

    End Sub
    ''' <summary>
    ''' Fills ComboBox1 with one entry per tb_keep row, combining the K_day and k_time columns.
    ''' </summary>
    Sub loadkeep()
        ButtonX8.Text = "ประวัติการบันทึกการเปิดหวย"
        Dim ds As DataSet = Nothing
        ds = connect("SELECT * FROM tb_keep")

        ComboBox1.Items.Clear()
        For I = 0 To ds.Tables(0).Rows.Count - 1
            ComboBox1.Items.Add(ds.Tables(0).Rows(I)("K_day") & " หวดเวลา " & ds.Tables(0).Rows(I)("k_time").ToString)

            ' Text and button caption are rewritten on every pass, so they end on the last row,
            ' e.g. three rows leave the caption reading "ครั้งที่ 3". With no rows the list stays
            ' empty and the caption keeps its first text.
            ComboBox1.Text = ds.Tables(0).Rows(I)("K_day") & " หวดเวลา " & ds.Tables(0).Rows(I)("k_time").ToString
            ButtonX8.Text = "ครั้งที่ " & (I + 1) & " หวดเวลา "

        Next

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With ISPremium set the form closes during load and none of the setup below runs.
        If ISPremium Then
            Me.Close()
        Else
            Dim ds_noon As DataSet
            ds_noon = connect("select * from tb_noon ")
            ' Prices come from the first row of tb_noon, so that table must hold at least one row.
            LAO_PRICE4ตรง = ds_noon.Tables(0).Rows(0)("LAO_PRICE4ตรง").ToString

            LAO_PRICE3ตรง = ds_noon.Tables(0).Rows(0)("LAO_PRICE3ตรง").ToString
            LAO_PRICE2หน้า = ds_noon.Tables(0).Rows(0)("LAO_PRICE2หน้า").ToString
            LAO_PRICE2หลัง = ds_noon.Tables(0).Rows(0)("LAO_PRICE2หลัง").ToString
            LAO_PRICE3โต๊ด = ds_noon.Tables(0).Rows(0)("LAO_PRICE3โต๊ด").ToString
            ' ISbuSy stays True from here until Loaddata has finished.
            ISbuSy = True
            IS_SHOW_NEW = False

            loadcust()


            ' Named styles UP, DOWN, TOD and GROUP are registered with the grid so that cells can
            ' be drawn with them by name.
            Dim s As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(UP)
            s.BackColor = Color.Yellow
            s.ForeColor = Color.Black

            Dim s3 As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(DOWN)
            s3.BackColor = Color.LightGreen
            s3.ForeColor = Color.Black

            Dim s1 As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(TOD)
            s1.BackColor = Color.LightPink
            s1.ForeColor = Color.Black

            Dim s4 As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(GROUP)
            s4.BackColor = Color.Blue
            s4.ForeColor = Color.White


            ' The same names with "ส" appended get lighter background tints and keep the default
            ' text colour.
            Dim s0 As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(UP & "ส")
            s0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(180, Byte), Integer))

            Dim s3A As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(DOWN & "ส")
            s3A.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer))
            Dim s1A As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(TOD & "ส")
            s1A.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))

            Dim s4A As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(GROUP & "ส")
            s4A.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))


            ' Owner-draw mode passes cell painting to the grid's owner-draw event, where these
            ' styles can be applied.
            DG.DrawMode = DrawModeEnum.OwnerDraw

            Dim DS_GROUP As DataSet
            Dim DS As DataSet


            If MODE = "" Then

            End If

            ' Block limits, SUMTOD and the auto-timer period all come from the first row of
            ' tb_block.
            DS = connect("SELECT * FROM tb_block")

            Block2UP = DS.Tables(0).Rows(0)("Block2UP")
            Block3UP = DS.Tables(0).Rows(0)("Block3UP")
            Block2down = DS.Tables(0).Rows(0)("Block2down")
            Block3down = DS.Tables(0).Rows(0)("Block3down")
            Block2tod = DS.Tables(0).Rows(0)("Block2tod")
            Block3tod = DS.Tables(0).Rows(0)("Block3tod")
            BlockRunUp = DS.Tables(0).Rows(0)("BlockRunUp")
            BlockRunDown = DS.Tables(0).Rows(0)("BlockRunDown")


            SUMTOD = DS.Tables(0).Rows(0)("SUMTOD")

            com_name = ชื่อเครื่องหลัก ' ชื่อเครื่อง 
            DS_GROUP = connect("SELECT * FROM fix_com")

            ' ตัวคูณ changes only when fix_com has rows; otherwise it keeps its existing value.
            If DS_GROUP.Tables(0).Rows.Count <> 0 Then
                ตัวคูณ = DS_GROUP.Tables(0).Rows(0)("filter")
            End If


            ' The Timer column is in seconds and Interval in milliseconds, e.g. 30 becomes 30000.
            TimerAuto.Interval = CInt(DS.Tables(0).Rows(0)("Timer")) * 1000
            CheckBox1.Text = "สั่งยกเลิกระบบเปิดหวยอัตโนมัติ ทาง NetSpy " & DS.Tables(0).Rows(0)("Timer") & " วินาที"
            เครองทใชงานอยToolStripMenuItem.Text = "เครื่องปัจจุบัน  " & ชื่อเครื่องหลัก

            ' Loaddata and loadkeep run before any timer is enabled, so no tick fires on a
            ' half-loaded form.
            Loaddata()
            ISbuSy = False
            TextBoxX1.Focus()

            loadkeep()
            TimerAuto.Enabled = True
            Timer1.Enabled = True

            ' TimerShowSum's period is taken from delayKey as is, with no conversion.
            TimerShowSum.Interval = delayKey
            TimerShowSum.Enabled = True
            ' Rewrites the checkbox caption from the interval in effect, e.g. 30000 / 1000 shows
            ' 30 seconds, the same figure as the earlier caption.
            CheckBox1.Text = "สั่งยกเลิกระบบเปิดหวยอัตโนมัติ ทาง NetSpy " & CType(TimerAuto.Interval / 1000, String) & " วินาที"

            TimerBring.Enabled = True
        End If

    End Sub

End Class
