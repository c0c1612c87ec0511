' Sets a keep amount on a chart and saves it to the tb_stock_result table. The keep amount is a
' percentage of P_TOP, laid on a 500-pixel vertical scale at 5 pixels per percent. The draggable
' Label_KEEP marker, with Panel4 following it, and the L_KEEP text box each update the other, and
' every change calls SUM_ONLY to recalculate. Button3 and RUN_CHK search for a keep amount
' automatically, and Button1 writes the chosen amount. The rundata routines add PANG values from
' the sanrang table onto the Name of Panel2 controls, using that Name as a numeric running total.
Imports C1.Win.C1FlexGrid
Imports System.Data.OleDb
Imports System.Threading
Imports PrintableListView
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports AxWMPLib

Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Row key matched against IDCODE when Button1 writes the keep amount.
    ''' </summary>
    Dim STOCKCODE As String

#Region "DragMouse"
#End Region
    ''' <summary>
    ''' For each sanrang row whose TYPEN is not two characters long and is numeric, adds PANG to the
    ''' numeric Name of the Panel2 control at that index, after SortString normalises the digits.
    ''' Rows whose unnamed column holds the marker value are skipped.
    ''' </summary>
    Sub rundata2TOD()

        Dim LABEL_MAX, MYNUM, NAMTXT As String
        Dim P, S As Decimal
        For ii As Integer = 0 To data_local.Tables("sanrang").Rows.Count - 1
            LABEL_MAX = data_local.Tables("sanrang").Rows(ii).Item("TYPEN").ToString
            NAMTXT = ""
            P = 0 : S = 0
            ' An empty PANG stays 0, so such a row adds nothing.
            If data_local.Tables("sanrang").Rows(ii).Item("PANG").ToString <> "" Then P = data_local.Tables("sanrang").Rows(ii).Item("PANG")
            If data_local.Tables("sanrang").Rows(ii).Item("TOT").ToString <> "" Then S = data_local.Tables("sanrang").Rows(ii).Item("TOT")
            If data_local.Tables("sanrang").Rows(ii).Item("TYPEN").ToString.Length = 2 Then
            Else
                If data_local.Tables("sanrang").Rows(ii).Item("").ToString = "ลอย" Then

                ElseIf IsNumeric(LABEL_MAX) Then
                    LABEL_MAX = SortString(LABEL_MAX)
                    ' Name must already parse as a decimal (for example "0"), or CDec throws; with
                    ' Name "15" and PANG 20 it becomes "35".
                    Me.Panel2.Controls.Item(CInt(LABEL_MAX)).Name = CDec(Me.Panel2.Controls.Item(CInt(LABEL_MAX)).Name) + P
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same accumulation as rundata2TOD, but rows with one-character TYPEN are skipped and the
    ''' digits are used unsorted, so "12" and "21" add to different controls.
    ''' </summary>
    Sub rundataRunUP()

        Dim LABEL_MAX, MYNUM, NAMTXT As String
        Dim P, S As Decimal
        For ii As Integer = 0 To data_local.Tables("sanrang").Rows.Count - 1
            LABEL_MAX = data_local.Tables("sanrang").Rows(ii).Item("TYPEN").ToString
            NAMTXT = ""
            P = 0 : S = 0
            If data_local.Tables("sanrang").Rows(ii).Item("PANG").ToString <> "" Then P = data_local.Tables("sanrang").Rows(ii).Item("PANG")
            If data_local.Tables("sanrang").Rows(ii).Item("TYPEN").ToString.Length = 1 Then
            Else
                If data_local.Tables("sanrang").Rows(ii).Item("").ToString = "ลอย" Then

                ElseIf IsNumeric(LABEL_MAX) Then
                    Me.Panel2.Controls.Item(CInt(LABEL_MAX)).Name = CDec(Me.Panel2.Controls.Item(CInt(LABEL_MAX)).Name) + P
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same logic as rundataRunUP, line for line.
    ''' </summary>
    Sub rundataRunDown()

        Dim LABEL_MAX, MYNUM, NAMTXT As String
        Dim P, S As Decimal
        For ii As Integer = 0 To data_local.Tables("sanrang").Rows.Count - 1
            LABEL_MAX = data_local.Tables("sanrang").Rows(ii).Item("TYPEN").ToString
            NAMTXT = ""
            P = 0 : S = 0
            If data_local.Tables("sanrang").Rows(ii).Item("PANG").ToString <> "" Then P = data_local.Tables("sanrang").Rows(ii).Item("PANG")
            If data_local.Tables("sanrang").Rows(ii).Item("TYPEN").ToString.Length = 1 Then
            Else
                If data_local.Tables("sanrang").Rows(ii).Item("").ToString = "ลอย" Then

                ElseIf IsNumeric(LABEL_MAX) Then
                    Me.Panel2.Controls.Item(CInt(LABEL_MAX)).Name = CDec(Me.Panel2.Controls.Item(CInt(LABEL_MAX)).Name) + P
                End If
            End If
        Next
    End Sub
    Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        ' Static keeps one generator across calls, so quick repeated calls are not reseeded with
        ' the same clock value; the result runs from Min up to but not including Max.
        Static Generator As System.Random = New System.Random()
        Return Generator.Next(Min, Max)
    End Function
    Private Sub Label_KEEP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_KEEP.Click
        Label_KEEP.BackColor = Color.Yellow
        L_KEEP.BackColor = Color.Yellow

    End Sub

    Private Sub Label_KEEP_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Label_KEEP.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then e.Effect = DragDropEffects.All
    End Sub
    Private Sub Label_KEEP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_KEEP.MouseDown
        ' Records the grab offset that MouseMove subtracts so the marker does not jump to the
        ' cursor.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ptX = e.X
            ptY = e.Y
            IS_DRAG = True
        End If

    End Sub
    Private Sub Label_KEEP_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_KEEP.MouseEnter
        Label_KEEP.BackColor = Color.Yellow
        L_KEEP.BackColor = Color.Yellow
    End Sub

    Private Sub Label_KEEP_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_KEEP.MouseHover
        Label_KEEP.BackColor = Color.Yellow
        L_KEEP.BackColor = Color.Yellow
    End Sub
    Private Sub Label_KEEP_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_KEEP.MouseLeave
        Label_KEEP.BackColor = Color.Transparent
        L_KEEP.BackColor = Color.White
    End Sub
    Private Sub Label_KEEP_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_KEEP.MouseMove
        If IS_DRAG = True Then
            Label_KEEP.BackColor = Color.Yellow
            L_KEEP.BackColor = Color.Yellow
            ' X stays fixed at 1004, so the marker only slides vertically; Panel4 sits 8 pixels
            ' below the label's top.
            Label_KEEP.Location = New Point(1004, Label_KEEP.Location.Y + e.Y - ptY)

            Panel4.Location = New Point(Panel4.Location.X, Label_KEEP.Location.Y + 8)

            ' Converts Panel4's height above 500 into a share of P_TOP: with Y = 250 and P_TOP =
            ' 1000, (250 / 5) = 50 percent, giving 500. During a drag Y can pass 0 or 500, so the
            ' value can leave the 0 to P_TOP range until MouseUp clamps it.
            Label_KEEP.Text = CInt(((500 - Panel4.Location.Y) / 5 * CDec(P_TOP.Text)) / 100)

            L_KEEP.Text = Label_KEEP.Text
            SUM_ONLY()

            Me.Refresh()

        End If
    End Sub

    Private Sub Label_KEEP_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_KEEP.MouseUp
        IS_DRAG = False

        ' Dropped below the scale: snaps to the bottom and keeps nothing.
        If Panel4.Location.Y > 500 Then
            Label_KEEP.Location = New Point(1004, 492)
            Panel4.Location = New Point(Panel4.Location.X, 500)
            Label_KEEP.Text = 0
        End If
        ' Dropped above the scale: snaps to the top and keeps the whole P_TOP.
        If Panel4.Location.Y < 0 Then
            Label_KEEP.Location = New Point(1004, -8)
            Panel4.Location = New Point(Panel4.Location.X, 0)
            Label_KEEP.Text = CDec(P_TOP.Text)

        End If

        L_KEEP.Text = Label_KEEP.Text

        Label_KEEP.BackColor = Color.Transparent
        L_KEEP.BackColor = Color.White
        SUM_ONLY()

    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' One-shot handoff: Timer2 stops itself and starts Timer3, which runs SUM_ONLY once.
        Timer2.Enabled = False


        Timer3.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' STTR chooses which RESULT_NUMBER column gets the rounded keep amount. If it matches none
        ' of these values, nothing is written but the success message below still shows.
        If STTR = "ลบ" Then connect("update tb_stock_result set RESULT_NUMBER_10 = '" & CInt(L_KEEP.Text) & "' where IDCODE='" & STOCKCODE & "'  ")
        If STTR = "บน" Then connect("update tb_stock_result set RESULT_NUMBER_9 = '" & CInt(L_KEEP.Text) & "' where IDCODE='" & STOCKCODE & "'  ")
        If STTR = "ล่าง" Then connect("update tb_stock_result set RESULT_NUMBER_11 = '" & CInt(L_KEEP.Text) & "' where IDCODE='" & STOCKCODE & "'  ")
        If STTR = "หน้า" Then connect("update tb_stock_result set RESULT_NUMBER_6 = '" & CInt(L_KEEP.Text) & "' where IDCODE='" & STOCKCODE & "'  ")
        If STTR = "เต็ง" Then connect("update tb_stock_result set RESULT_NUMBER_4 = '" & CInt(L_KEEP.Text) & "' where IDCODE='" & STOCKCODE & "'  ")
        If STTR = "โต๊ด" Then connect("update tb_stock_result set RESULT_NUMBER_7 = '" & CInt(L_KEEP.Text) & "' where IDCODE='" & STOCKCODE & "'  ")
        If STTR = "ล.เต็ง" Then connect("update tb_stock_result set RESULT_NUMBER_5 = '" & CInt(L_KEEP.Text) & "' where IDCODE='" & STOCKCODE & "'  ")
        If STTR = "ล.โต๊ด" Then connect("update tb_stock_result set RESULT_NUMBER_8 = '" & CInt(L_KEEP.Text) & "' where IDCODE='" & STOCKCODE & "'  ")

        MessageBox.Show("ผลหวย(" & STTR & ")ของ วันที่ " & VBDATE & " การเก็บสถิติอัตโนมัติ " & CInt(L_KEEP.Text) & " สำเร็จ")


    End Sub

    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        SUM_ONLY()

    End Sub

    ''' <summary>
    ''' SUM_ONLY restarts Timer4 after each recalculation, so once the keep amount settles the list
    ''' shows each number with what is left after it pays (arrnum: red numbers below zero).
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Stopping first makes each restart from SUM_ONLY rebuild the list only once; BeginUpdate
        ' and EndUpdate hold redraws until all rows are added.
        Timer4.Enabled = False
        ListView1.BeginUpdate()
        ListView1.Items.Clear()
        For Each n In arrnum
            ListView1.Items.Add(n(0)).SubItems.Add(Format(n(1), "#,##0"))
        Next
        ListView1.EndUpdate()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Shows the busy panel and lets it paint before the long search.
        PanelEx2.Visible = True
        Application.DoEvents()
        L_KEEP.Text = 0
        Label_KEEP.Text = 0
        Label_KEEP.Location = New Point(1007, 492)
        Panel4.Location = New Point(0, 500)
        SUM_ONLY()


        ' The loop sends DOWN while L_INCOME_LOW keeps rising or holding level. xx holds the
        ' previous reading, and the starting value makes sure the first pass runs. The loop stops
        ' at the first drop or when Panel4 reaches the top of the scale.
        Dim xx As Integer = -99999999
        Do While xx <= CInt(L_INCOME_LOW.Text) And Panel4.Location.Y > 0
            xx = L_INCOME_LOW.Text
            SendKeys.SendWait("{DOWN}")
        Loop
        SendKeys.SendWait("{F6}")
        PanelEx2.Visible = False
        Application.DoEvents()
    End Sub

    Private Sub L_KEEP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles L_KEEP.KeyDown

    End Sub

    Private Sub L_KEEP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles L_KEEP.KeyUp
        ' Blank or non-numeric input becomes 0, so CInt below cannot fail.
        If L_KEEP.Text = "" Then L_KEEP.Text = 0
        If Not IsNumeric(L_KEEP.Text) Then L_KEEP.Text = 0

        SUM_ONLY()
        ' Inverse of the drag formula: keep 500 with P_TOP 1000 gives 500 - 50 * 5 = 250. The
        ' P_TOP > 0 check avoids dividing by zero, and a keep above P_TOP is pinned to the top.
        If CInt(P_TOP.Text) > 0 Then
            Panel4.Location = New Point(0, 500 - ((CInt(L_KEEP.Text) * 100) / CInt(P_TOP.Text)) * 5)
            Label_KEEP.Location = New Point(1004, 500 - ((CInt(L_KEEP.Text) * 100) / CInt(P_TOP.Text)) * 5 - 8)
            If Panel4.Location.Y < 0 Then
                Panel4.Location = New Point(0, 0)
                Label_KEEP.Location = New Point(1004, -8)
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub L_KEEP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_KEEP.TextChanged

        ' Lets other code set the text without the cap being applied.
        If isp_busy Then Exit Sub
        If Not IsNumeric(L_KEEP.Text) Then Exit Sub

        ' Caps the keep at L_สูง. The reassignment raises TextChanged again, but the value then
        ' passes the check, so it does not loop.
        If CDec(L_KEEP.Text) > CDec(L_สูง.Text) Then L_KEEP.Text = CDec(L_สูง.Text)

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' Exceptions from SUM_ONLY are swallowed so the label visibility below is still updated.
        Try
            SUM_ONLY()

        Catch ex As Exception

        End Try
        Lover.Visible = RadioButton2.Checked
        Lper2.Visible = RadioButton2.Checked
        Ltotal2.Visible = RadioButton2.Checked
        Label9.Visible = RadioButton2.Checked

        Label21.Visible = RadioButton2.Checked
        Label22.Visible = RadioButton2.Checked
        Label23.Visible = RadioButton2.Checked
        Label25.Visible = RadioButton2.Checked
        Label19.Visible = RadioButton2.Checked


    End Sub
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        RUN_CHK()
    End Sub
    ''' <summary>
    ''' Raises the keep in steps of 1% of L_สูง, from 1 to 99, until the reduction of loss reaches
    ''' the entered percentage. For example, with L_สูง 2000 at step 10, keep is 200. If L_LOST_TOP
    ''' is 1000 and LTotal_notPer is 700, 100 - 70 = 30, which meets a target of 25. If no step
    ''' qualifies, the keep is left at 99%.
    ''' </summary>
    Sub RUN_CHK()
        ' Target percentage is typed by the user. Empty or non-numeric input ends the search
        ' before it starts.
        Dim st As Object = InputBox("", "", "", -1, -1)
        ' Calling the KeyUp handler directly with Nothing works because it never reads e; DoEvents
        ' lets the totals refresh before they are read back.
        If Not IsNumeric(st) Then Exit Sub
        Dim JJJJ, kkkkk
        For i As Integer = 1 To 99
            'หาดู 1% ของที่สูง
            JJJJ = Math.Ceiling((i * CDec(L_สูง.Text)) / 100)
            'ใส่ไว้ ลองดูผล
            L_KEEP.Text = JJJJ : L_KEEP_KeyUp(L_KEEP, Nothing) : Application.DoEvents()
            'เอาผลขอเสียหลังหักไปเทียบบ
            kkkkk = CDec(LTotal_notPer.Text) : JJJJ = CDec(L_LOST_TOP.Text)
            '(100) - (เสียหลังหัก 100 / ที่สูงเสีย)
            If JJJJ <> 0 AndAlso (100 - ((kkkkk * 100) / JJJJ)) >= st Then Exit For
        Next
    End Sub
    Private Sub Ltotal_dis_keep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ltotal_dis_keep.Click

    End Sub
End Class
