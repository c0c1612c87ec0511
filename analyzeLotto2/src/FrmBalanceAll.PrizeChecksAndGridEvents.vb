' Works out which prize type a four-digit number wins against the draw number, and drives the
' balance form's grids and the progress display. Timer1 fires once: it sizes the grid, prepares
' totals and starts four worker threads. Timer2 then polls the counts and ranges that those
' workers fill in, until all 10000 numbers are counted. Hovering or selecting a grid cell shows
' its number and profit. A click opens FrmBalance for that number, and ButtonX1 suspends or
' resumes the workers.
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree

Partial Public Class FrmBalanceAll
    Inherits DevComponents.DotNetBar.Office2007Form



    ''' <summary>
    ''' Walks KEEP_ALL2 in its stored order, tests num against WIN_NUM_T4 with the matching check,
    ''' and returns the first prize name that matches, or "" if none does. So when a number
    ''' qualifies for several types, the list order decides which one is reported; a name not in the
    ''' chain is skipped.
    ''' </summary>
    Function check_numK4(ByVal num As String, ByVal lindex As Integer) As String


        Dim eRR As String = ""
        'rจากน้อยไปหามาก 
        For index = 0 To KEEP_ALL2.Count - 1

            Dim eXX As String = ""
            If KEEP_ALL2.Item(index) = "4ตัวเต็ม" Then
                eXX = check_4ตรง(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "3ตัวโต๊ดหน้า" Then
                eXX = check_3โต๊ดหน้า(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "2ตัวหน้ากลับ" Then
                eXX = check_2หน้ากลับ(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "2ตัวหลังกลับ" Then
                eXX = check_2หลังกลับ(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "4ตัวโต๊ด" Then
                eXX = check_4โต๊ด(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "3ตัวหน้า" Then
                eXX = check_3หน้า(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "3ตัวหลัง" Then
                eXX = check_3หลัง(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "3ตัวโต๊ด" Then
                eXX = check_3โต๊ด(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "2ตัวหน้า" Then
                eXX = check_2หน้า(num, WIN_NUM_T4)
            ElseIf KEEP_ALL2.Item(index) = "2ตัวหลัง" Then
                eXX = check_2หลัง(num, WIN_NUM_T4)
            End If


            If eXX <> "" Then
                eRR = eXX
                Exit For
            End If


        Next

        Return eRR
    End Function


    ''' <summary>
    ''' Every check below returns its own prize name on a match and "" otherwise; that empty string
    ''' is what check_numK4 treats as no win.
    ''' </summary>
    Function check_4ตรง(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""


        If num = WIN_NUM Then
            eRR = "4ตัวเต็ม"
        End If

        Return eRR
    End Function
    ''' <summary>
    ''' A match when SortStringLaos maps both whole strings to the same value.
    ''' </summary>
    Function check_4โต๊ด(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""

        If SortStringLaos(num) = SortStringLaos(WIN_NUM) Then
            eRR = "4ตัวโต๊ด"

        End If


        Return eRR
    End Function
    ''' <summary>
    ''' Indexes characters 0 to 2 of both strings, so both must hold at least three characters or
    ''' indexing throws. Example: num "1234" against "1239" gives "123" = "123", a match.
    ''' </summary>
    Function check_3หน้า(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""


        If num(0) + num(1) + num(2) = WIN_NUM(0) + WIN_NUM(1) + WIN_NUM(2) Then
            eRR = "3ตัวหน้า"

        End If

        Return eRR
    End Function
    ''' <summary>
    ''' Compares characters 1 to 3, so both strings need at least four. Example: "5234" against
    ''' "1234" compares "234" with "234" and matches.
    ''' </summary>
    Function check_3หลัง(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""


        If num(1) + num(2) + num(3) = WIN_NUM(1) + WIN_NUM(2) + WIN_NUM(3) Then
            eRR = "3ตัวหลัง"

        End If


        Return eRR
    End Function
    ''' <summary>
    ''' Same last-three positions as check_3หลัง, but both sides go through SortStringLaos before
    ''' the comparison.
    ''' </summary>
    Function check_3โต๊ด(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""



        If SortStringLaos(num(1) + num(2) + num(3)) = SortStringLaos(WIN_NUM(1) + WIN_NUM(2) + WIN_NUM(3)) Then
            eRR = "3ตัวโต๊ด"

        End If


        Return eRR
    End Function

    ''' <summary>
    ''' Needs both strings to hold at least two characters.
    ''' </summary>
    Function check_2หน้า(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""

        If num(0) + num(1) = WIN_NUM(0) + WIN_NUM(1) Then
            eRR = "2ตัวหน้า"

        End If


        Return eRR
    End Function


    ''' <summary>
    ''' Uses characters 2 and 3, so four-character input is required. Example: "9956" against "1256"
    ''' matches on "56".
    ''' </summary>
    Function check_2หลัง(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""

        If num(2) + num(3) = WIN_NUM(2) + WIN_NUM(3) Then
            eRR = "2ตัวหลัง"

        End If


        Return eRR
    End Function

    ''' <summary>
    ''' The front-three counterpart of check_3โต๊ด, comparing characters 0 to 2 after
    ''' SortStringLaos.
    ''' </summary>
    Function check_3โต๊ดหน้า(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""
        If SortStringLaos(num(0) + num(1) + num(2)) = SortStringLaos(WIN_NUM(0) + WIN_NUM(1) + WIN_NUM(2)) Then
            eRR = "3ตัวโต๊ดหน้า"

        End If
        Return eRR
    End Function
    Function check_2หน้ากลับ(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""
        ' กลับ 10 คิด
        'WIN 10 ซื้อ 01
        If num(1) + num(0) = WIN_NUM(0) + WIN_NUM(1) Then
            eRR = "2ตัวหน้ากลับ"

        End If
        Return eRR
    End Function
    Function check_2หลังกลับ(ByVal num As String, ByVal WIN_NUM As String) As String
        Dim eRR As String = ""
        ' calbck 56 คิด 65
        '  win 65 คิด 56


        If num(3) + num(2) = WIN_NUM(2) + WIN_NUM(3) Then
            eRR = "2ตัวหลังกลับ"

        End If


        Return eRR

    End Function
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so this setup runs once. DoEvents lets the maximize take effect before
        ' DG's size is read.
        Me.Timer1.Enabled = False
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()

        ' Width minus 30, split into 100 parts and floored. Example: a 1030-pixel grid gives
        ' 10-pixel columns.
        DG.Cols(0).Width = Math.Floor(((DG.Width - 30) / 100))
        DG.Cols.MaxSize = Math.Floor(((DG.Width - 30) / 100))
        DG.Rows.MaxSize = Math.Floor(((DG.Height) / 100))

        ' A row cap below 8 is replaced by the column cap.
        If DG.Rows.MaxSize < 8 Then
            DG.Rows.MaxSize = DG.Cols.MaxSize
        End If
        setArry()
        setArry2()
        Me.PanelEx3.Visible = True
        Application.DoEvents()
        Sumยอดขาย()
        sumยอดซื้อ()
        ยอดขายTotal = CDec(เหลือยอดขาย.Text)
        ยอดขายTotal2 = CDec(เหลือยอดขาย.Text)
        ยอดขายTotal3 = CDec(เหลือยอดขาย.Text)
        ยอดขายTotal4 = CDec(เหลือยอดขาย.Text)


        StartThread1()
        StartThread2()

        StartThread3()
        StartThread4()


        ' Started only after the workers, because it reads the counters they fill in.
        Me.Timer2.Enabled = True

    End Sub

    Private Sub DG_AfterSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.AfterSelChange
        Try
            Dim buf() As String
            ' A cell holds "number|profit". A null cell, a missing "|" or a non-numeric profit
            ' throws and is swallowed, leaving the labels unchanged. Example: "0123|-500" shows
            ' 0123 in dark red.
            buf = DG.Item(e.NewRange.r1, e.NewRange.c1).ToString.Split(CChar("|"))
            Labelเลข.Text = buf(0)
            Labelกำไร.Text = buf(1)
            If CDec(Labelกำไร.Text) >= 0 Then
                Labelกำไร.BackColor = Color.DarkGreen
            Else
                Labelกำไร.BackColor = Color.DarkRed
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub DG_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DG.MouseClick

        ' Uses the number last shown in Labelเลข by hover or selection, not one read from the
        ' clicked cell.
        FrmBalance.WIN_NUM_Form = Labelเลข.Text
        FrmBalance.ShowDialog()

    End Sub

    Private Sub DG_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.MouseEnterCell
        Try
            Dim buf() As String
            ' Same parsing and colouring as DG_AfterSelChange, driven by hover.
            buf = DG.Item(e.Row, e.Col).ToString.Split(CChar("|"))
            Labelเลข.Text = buf(0)

            Labelกำไร.Text = buf(1)
            If CDec(Labelกำไร.Text) >= 0 Then
                Labelกำไร.BackColor = Color.DarkGreen
            Else
                Labelกำไร.BackColor = Color.DarkRed
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Combines the four workers' extremes. The greatest profit is floored at 0. The greatest
        ' loss is a minimum capped at 0, because losses are negative. The large seeds keep the low
        ' ends open until a worker reports.
        Dim greProfit As Integer = 0
        Dim lowProfit As Integer = 999999999
        Dim greLose As Integer = 0
        Dim lowLose As Integer = -999999999

        greProfit = Math.Max(greProfit, WIN_Max)
        greProfit = Math.Max(greProfit, WIN_Max2)
        greProfit = Math.Max(greProfit, WIN_Max3)
        greProfit = Math.Max(greProfit, WIN_Max4)

        lowProfit = Math.Min(lowProfit, WIN_Min)
        lowProfit = Math.Min(lowProfit, WIN_Min2)
        lowProfit = Math.Min(lowProfit, WIN_Min3)
        lowProfit = Math.Min(lowProfit, WIN_Min4)

        greLose = Math.Min(greLose, LOSE_Max)
        greLose = Math.Min(greLose, LOSE_Max2)
        greLose = Math.Min(greLose, LOSE_Max3)
        greLose = Math.Min(greLose, LOSE_Max4)

        lowLose = Math.Max(lowLose, LOSE_Min)
        lowLose = Math.Max(lowLose, LOSE_Min2)
        lowLose = Math.Max(lowLose, LOSE_Min3)
        lowLose = Math.Max(lowLose, LOSE_Min4)
        ' The four counts are added before concatenation, since + binds tighter than &.
        LabelWIN.Text = "กำไร</br>" & WIN_NUM + WIN_NUM2 + WIN_NUM3 + WIN_NUM4 & "</br>" & Format(lowProfit, "##,#") & " ถึง " & Format(greProfit, "##,#") & "</br>ชุด"
        LabelLOSE.Text = "ขาดทุน</br>" & LOSE_NUM + LOSE_NUM2 + LOSE_NUM3 + LOSE_NUM4 & "</br>" & Format(lowLose, "##,#") & " ถึง " & Format(greLose, "##,#") & "</br>ชุด"

        ' Divides the counted total by 100, which gives the share of the 10000 numbers done.
        ' Example: 2500 counted shows 25.
        PanelEx3.Text = "ยอดทั้งหมด</br>" & (((WIN_NUM + WIN_NUM2 + WIN_NUM3 + WIN_NUM4) + (LOSE_NUM + LOSE_NUM2 + LOSE_NUM3 + LOSE_NUM4)) / 100) & "</br>ชุด"

        ' Polling ends only when the sum equals exactly 10000.
        If (WIN_NUM + WIN_NUM2 + WIN_NUM3 + WIN_NUM4) + (LOSE_NUM + LOSE_NUM2 + LOSE_NUM3 + LOSE_NUM4) = 10000 Then
            Me.PanelEx3.Visible = False


            Me.Timer2.Enabled = False
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' The button text doubles as the state flag. The stop caption means the workers are
        ' running, so this branch suspends them.
        If ButtonX1.Text = "หยุดคำนวณ" Then
            ButtonX1.Text = "เริ่มคำนวณ"
            ' Each thread has its own Try, so a thread that is unstarted or in the wrong state
            ' does not keep the others from being suspended.
            Try
                th1.Suspend()
            Catch ex As Exception

            End Try
            Try
                th2.Suspend()
            Catch ex As Exception

            End Try

            Try
                th3.Suspend()
            Catch ex As Exception

            End Try

            Try
                th4.Suspend()
            Catch ex As Exception

            End Try


        Else
            ButtonX1.Text = "หยุดคำนวณ"

            ' Each resume sits in its own Try for the same reason as the suspends.
            Try
                th1.Resume()
            Catch ex As Exception

            End Try
            Try
                th2.Resume()
            Catch ex As Exception

            End Try

            Try
                th3.Resume()
            Catch ex As Exception

            End Try

            Try
                th4.Resume()
            Catch ex As Exception

            End Try


        End If


    End Sub


    Private Sub DG2_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DG2.MouseClick
        Dim aStr As Object


        ' Rnow comes from DG2_MouseEnterCell, so the click acts on the last hovered row. A
        ' negative value is ignored.
        If Rnow > -1 Then

            aStr = DG2.Item(Rnow, 1)

            ' Column 1 is opened only when it holds a numeric value.
            If IsNumeric(aStr) = True Then
                FrmBalance.WIN_NUM_Form = CStr(aStr)
                FrmBalance.ShowDialog()
            End If
        End If

    End Sub

    Private Sub DG2_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG2.MouseEnterCell
        ' Stores the row under the pointer for DG2_MouseClick.
        Rnow = e.Row
    End Sub

End Class
