' Lets the user set a keep amount by moving a panel with the Up and Down arrow keys. The panel's
' vertical offset, from 0 to 500, maps to a percentage of the P_TOP total, and each step refreshes
' the form and calls SUM_ONLY so the totals follow the new keep. A one-shot timer loads data after
' the form opens. When ISSUMonly is set the form closes right after loading, and closing copies
' the income and loss totals out to shared variables. LoadKEEP picks a table from STTR and
' subtracts each open row's KEEP from KEEP_ARR at that row's number index.
Imports System.Drawing.Printing
Imports System.Threading.Thread
Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Up moves the panel one pixel toward 0 and Down moves it one pixel toward 500. Returning True
    ''' stops the arrow keys from reaching the focused control. Label_KEEP stays 8 pixels above the
    ''' panel's top and is highlighted yellow while SUM_ONLY runs.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Up Then

            Label_KEEP.BackColor = Color.Yellow
            L_KEEP.BackColor = Color.Yellow

            ' At the top limit the panel is pinned to 0 and the keep becomes the whole P_TOP
            ' value.
            If Panel4.Location.Y <= 0 Then
                Label_KEEP.Location = New Point(1004, -8)
                Panel4.Location = New Point(Panel4.Location.X, 0)
                Label_KEEP.Text = CDec(P_TOP.Text)
                Me.Refresh()

                SUM_ONLY()

                Label_KEEP.BackColor = Color.Transparent
                L_KEEP.BackColor = Color.White

            Else
                Label_KEEP.Location = New Point(1004, Label_KEEP.Location.Y - 1)
                Panel4.Location = New Point(Panel4.Location.X, Panel4.Location.Y - 1)


                ' An offset of 500 gives 0% and an offset of 0 gives 100%. For example, offset 400
                ' with P_TOP 1000 gives 100 / 5 = 20, then 20 * 1000 / 100 = 200, rounded by CInt.
                Label_KEEP.Text = CInt((500 - Panel4.Location.Y) / 5 * Convert.ToDouble(CDec(P_TOP.Text)) / 100)
                L_KEEP.Text = Label_KEEP.Text
                Me.Refresh()

                SUM_ONLY()

                Label_KEEP.BackColor = Color.Transparent
                L_KEEP.BackColor = Color.White
            End If

            Return True
        End If

        If keyData = Keys.Down Then

            Label_KEEP.BackColor = Color.Yellow
            L_KEEP.BackColor = Color.Yellow

            ' At the bottom limit the panel is pinned to 500 and the keep is zero.
            If Panel4.Location.Y >= 500 Then
                Label_KEEP.Location = New Point(1004, 492)
                Panel4.Location = New Point(Panel4.Location.X, 500)

                Label_KEEP.Text = "0"
                Me.Refresh()

                SUM_ONLY()

                Label_KEEP.BackColor = Color.Transparent
                L_KEEP.BackColor = Color.White

            Else
                Label_KEEP.Location = New Point(1004, Label_KEEP.Location.Y + 1)
                Panel4.Location = New Point(Panel4.Location.X, Panel4.Location.Y + 1)


                Label_KEEP.Text = CInt((500 - Panel4.Location.Y) / 5 * Convert.ToDouble(CDec(P_TOP.Text)) / 100)
                L_KEEP.Text = Label_KEEP.Text

                Me.Refresh()

                SUM_ONLY()

                Label_KEEP.BackColor = Color.Transparent
                L_KEEP.BackColor = Color.White
            End If

            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.SuspendLayout()

        Me.Text = Me.Text & " ที่มา:" & STTR

        ' Disabling the timer first makes this body run only once.
        Timer1.Enabled = False


        If ISSUMonly = False Then
            If System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height <= 768 Then
                Me.WindowState = FormWindowState.Maximized
            End If

        End If
        LOADDATA()

        Label_KEEP.BackColor = Color.Yellow
        L_KEEP.BackColor = Color.Yellow

        ' Closing here raises FormClosing, which hands the loaded totals back through return_ได้
        ' and return_เสีย.
        If ISSUMonly = True Then

            Me.Close()
        Else

            Me.ResumeLayout()
        End If


    End Sub

    Private Sub FormGarphTOP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Resets the shared flags so their values don't carry into the next time the form is
        ' opened.
        mode = ""
        KEEP_LOCK = ""
        ISSUMonly = False

        return_ได้ = CDec(L_INCOME_TOP.Text)
        return_เสีย = CDec(L_LOST_TOP.Text)

    End Sub


    Public Sub LoadKEEP()
        Dim STCOND As String = ""
        If STTR = "หวยฮานอยเฉพาะ" Then
            STCOND = "hanoi_spc"
        ElseIf STTR = "หวยฮานอยปกติ" Then
            STCOND = "hanoi_normal"
        ElseIf STTR = "หวยหุ้นนิเคอิเช้า" Then
            STCOND = "nkh_morning"
        ElseIf STTR = "หวยหุ้นฮั่งเส็ง" Then
            STCOND = "hsi_top"
        ElseIf STTR = "หวยหุ้น SET" Then
            STCOND = "SET_top"
        ElseIf STTR = "หวยหุ้นบอมเบย์" Then
            STCOND = "bse_top"
        ElseIf STTR = "taiwan_top" Then
            STCOND = "taiwan_top"
        ElseIf STTR = "nky_morning" Then
            STCOND = "nky_morning"

        End If

        ' Reads only rows whose LOT_CLOSE is 0, newest period first.
        Dim rs2 As DataSet = connect("select * from " & STCOND & "  where LOT_CLOSE=0 order by R_PERIOD_DATE DESC; ")

        Dim I As Integer
        For I = 0 To rs2.Tables(0).Rows.Count - 1
            ' For this STTR value, the R_NUM text is turned into an array index by SET_INDEX_TOD.
            ' Every other table uses R_NUM directly as an integer index into KEEP_ARR.
            If STTR = "หวยหุ้น SET" Then
                Dim rms As String = CStr(rs2.Tables(0).Rows(I)("R_NUM"))
                Dim J As Integer = SET_INDEX_TOD(rms)
                KEEP_ARR(J) = KEEP_ARR(J) - CDec(rs2.Tables(0).Rows(I)("KEEP"))
            Else
                KEEP_ARR(CInt(rs2.Tables(0).Rows(I)("R_NUM"))) = KEEP_ARR(CInt(rs2.Tables(0).Rows(I)("R_NUM"))) - CDec(rs2.Tables(0).Rows(I)("KEEP"))
            End If

        Next

    End Sub

End Class
