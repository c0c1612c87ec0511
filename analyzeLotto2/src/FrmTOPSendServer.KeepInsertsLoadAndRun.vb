' Prepares a number-totals form and fills its lists. On load it resets the per-dealer limit
' overrides to -1, empties the before and after distribution tables, and shows the rounding and
' cut modes. It can also let a cutting dealer be picked, which may replace M_*Max limits, and then
' it starts Timer1. Run fills nine ListViews with one row per number and, when ใช่คำนวนแบบใหม่ is
' set, adds matching zero entries to the arr lists. The three INSERT methods write rows with a
' positive price into their tables, and FormClosing resets the shared CUT_CUST and CUT_MODE that
' the load reads.
Imports analyze_Lotto2.LottoModule
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The reset matters because FrmTOP_Load branches on CUT_MODE, and it shows CUT_CUST only when
    ''' that value is non-empty.
    ''' </summary>
    Private Sub FrmTOPSendServer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CUT_CUST = ""
        CUT_MODE = "ฟรี"
    End Sub
#Region " CODE ADVERTISING "


#End Region
    ''' <summary>
    ''' Values are joined into the SQL text as given, with no quotes added, so each argument must
    ''' already be a valid SQL literal. An empty, zero or negative price writes nothing and fills
    ''' ProgressBarX1 to its Maximum instead; a non-numeric price makes CDec throw.
    ''' </summary>
    Sub INSERT_KEEP(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String, ByVal ccount As String, ByVal ddate As String)
        If Sprice = "" Then
            If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                ProgressBarX1.Value = ProgressBarX1.Maximum
            End If
        ElseIf CDec(Sprice) > 0 Then
            ' REPLACE INTO removes any row with the same primary or unique key before inserting,
            ' so calling again for the same key overwrites the row rather than adding a duplicate.
            connect("REPLACE INTO lotto_send_server_keep(S_ID,L_type,L_number,A_price,S_count,S_dateCreate) VALUES(" & SID & "," & Smode & "," & SNUM & "," & Sprice & "," & ccount & "," & ddate & ")")
        Else
            If ProgressBarX1.Value <> ProgressBarX1.Maximum Then
                ProgressBarX1.Value = ProgressBarX1.Maximum
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same price rule as INSERT_KEEP but writes to the before-distribution table; an
    ''' empty or non-positive price does nothing and leaves the progress bar alone.
    ''' </summary>
    Sub INSERT_ก่อนกระจาย(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String)
        ' This empty first branch keeps CDec from ever seeing an empty string, which would throw.
        If Sprice = "" Then
        ElseIf CDec(Sprice) > 0 Then
            connect("REPLACE INTO lotto_send_server_before_distribute(S_ID,L_type,L_number,A_price) VALUES(" & SID & "," & Smode & "," & SNUM & "," & Sprice & ")")
        End If
    End Sub
    ''' <summary>
    ''' Mirrors INSERT_ก่อนกระจาย for the after-distribution table; both tables are emptied each
    ''' time the form loads.
    ''' </summary>
    Sub INSERT_หลังกระจาย(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String)
        If Sprice = "" Then
        ElseIf CDec(Sprice) > 0 Then
            connect("REPLACE INTO lotto_send_server_after_distribute(S_ID,L_type,L_number,A_price) VALUES(" & SID & "," & Smode & "," & SNUM & "," & Sprice & ")")
        End If
    End Sub

    ''' <summary>
    ''' The eight อั้นเจ้ามือ values are set to -1 first, and -1 means "no override": the checks
    ''' after the dealer dialog copy a value into M_*Max only when it is no longer -1.
    ''' </summary>
    Private Sub FrmTOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        อั้นเจ้ามือ2บน = -1
        อั้นเจ้ามือ3บน = -1
        อั้นเจ้ามือ2ล่าง = -1
        อั้นเจ้ามือ3ล่าง = -1
        อั้นเจ้ามือ2โต๊ด = -1
        อั้นเจ้ามือ3โต๊ด = -1
        อั้นเจ้ามือวิ่งบน = -1
        อั้นเจ้ามือวิ่งล่าง = -1
        debugSMS("0")


        Label1.Text = "ยอดไม่กระจาย"
        ' Any ปัดเลข value outside 0 to 8 matches no branch, so Label3 keeps whatever text it had.
        If ปัดเลข = 0 Then
            Label3.Text = "ไม่ปัดเลข"
        ElseIf ปัดเลข = 1 Then
            Label3.Text = "ปัดเลขหลัก XX ยกดาว (-30%) = ถอนยอด 30 %"
        ElseIf ปัดเลข = 2 Then
            Label3.Text = "ปัดเลขหลัก XX ยกดาว (-50%) = ถอนยอด 50 %"
        ElseIf ปัดเลข = 3 Then
            Label3.Text = "ปัดเลขหลัก XX ยกดาว (-70%) = ถอนยอด 70 %"
        ElseIf ปัดเลข = 4 Then
            Label3.Text = "ปัดเลขหลัก XX ยกดาว (-40%) คี่+30 คู่+10"
        ElseIf ปัดเลข = 5 Then
            Label3.Text = "ปัดเลขหลัก XX ยกดาว (-60%) คี่+60 คู่+40"
        ElseIf ปัดเลข = 6 Then
            Label3.Text = "ปัดเลขหลัก XX ยกดาว (-70%) คี่+60 คู่+40"
        ElseIf ปัดเลข = 7 Then
            Label3.Text = "ปัดเลขหลัก XX ยกดาว (-80%) คี่+60 คู่+40"
        ElseIf ปัดเลข = 8 Then
            Label3.Text = "ปัดเลขหลัก XX ยกดาว (-90%) คี่+60 คู่+40"
        End If
        Me.Lno.ForeColor = Color.Green

        ' Each Color1 component goes through CByte, so it must lie between 0 and 255 or the
        ' conversion throws an OverflowException.
        Me.LrunUp.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.LrunDown.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L3up.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L3tod.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L3down.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L2up.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L2tod.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L2down.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

        debugSMS("1")

        ' Both distribution tables are emptied on every load, so rows left from an earlier session
        ' don't mix with the ones the INSERT methods write.
        connect("delete from lotto_send_server_before_distribute")
        connect("delete from lotto_send_server_after_distribute")
        ' The three choices are cleared and re-enabled so each session starts with none ticked and
        ' all of them selectable.
        Formถามกระจาย.CheckBox1.Checked = False
        Formถามกระจาย.CheckBox2.Checked = False
        Formถามกระจาย.CheckBox3.Checked = False
        Formถามกระจาย.CheckBox1.Enabled = True
        Formถามกระจาย.CheckBox2.Enabled = True
        Formถามกระจาย.CheckBox3.Enabled = True

        Me.TextBoxX13.Visible = False

        Me.ListViewAfter.Items.Clear()
        Me.ListViewBefore.Items.Clear()
        debugSMS("2")
        Me.LoadSettings()
        ' In the ยอดผู้โค่น mode no cutting dealer is picked and no override is applied; only
        ' select_name is cleared.
        If CUT_MODE <> "ยอดผู้โค่น" Then
            debugSMS("3")
            Dim ds As DataSet
            ' The dealer dialog is shown modally, and only when lotto_Expire_math has at least one
            ' c_id group; with no rows the dealer step is skipped.
            ds = connect("SELECT max(c_value)max_value,c_Name,c_id,c_Counter,C_Cut_Type,cut02B,cut03B,cut02L,cut03L,cut02T,cut03T,cut18C,flag_RunDiff,cut03TBox FROM lotto_Expire_math group by c_id order by c_id ")
            If ds.Tables(0).Rows.Count <> 0 Then
                'เลือกพ่อค้าตัดยอด
                FrmShow_Jaw.ShowDialog()
            End If

            ' Example: if อั้นเจ้ามือ2บน is 500 here, M_2upMax becomes 500, while -1 keeps the
            ' current M_2upMax. The same rule holds for each of the eight limits below.
            If อั้นเจ้ามือ2บน <> -1 Then
                M_2upMax = อั้นเจ้ามือ2บน
            End If
            If อั้นเจ้ามือ3บน <> -1 Then
                M_3upMax = อั้นเจ้ามือ3บน
            End If
            If อั้นเจ้ามือ2ล่าง <> -1 Then
                M_2downMax = อั้นเจ้ามือ2ล่าง
            End If
            If อั้นเจ้ามือ3ล่าง <> -1 Then
                M_3downMax = อั้นเจ้ามือ3ล่าง
            End If


            If อั้นเจ้ามือ2โต๊ด <> -1 Then
                M_2todMax = อั้นเจ้ามือ2โต๊ด
            End If
            If อั้นเจ้ามือ3โต๊ด <> -1 Then
                M_3todMax = อั้นเจ้ามือ3โต๊ด
            End If
            If อั้นเจ้ามือวิ่งบน <> -1 Then
                M_runUpMax = อั้นเจ้ามือวิ่งบน
            End If
            If อั้นเจ้ามือวิ่งล่าง <> -1 Then
                M_runDownMax = อั้นเจ้ามือวิ่งล่าง
            End If

            debugSMS("4")
        Else
            FrmShow_Jaw.select_name = ""
        End If
        ' Any CUT_MODE not listed leaves Label2 unchanged.
        If CUT_MODE = "ฟรี" Then
            Me.Label2.Text = "ฟรี"
        ElseIf CUT_MODE = "เหลือ5%" Then
            Me.Label2.Text = "เหลือ 5%"
        ElseIf CUT_MODE = "ยอดผู้โค่น" Then
            Me.Label2.Text = "ยอดผู้โค่น"
        ElseIf CUT_MODE = "เหลือ20%" Then
            Me.Label2.Text = "เหลือ 20%"
        ElseIf CUT_MODE = "เหลือ30%" Then
            Me.Label2.Text = "เหลือ 30%"
        ElseIf CUT_MODE = "เหลือ40%" Then
            Me.Label2.Text = "เหลือ 40%"
        End If
        ' With no dealer named, Label1 keeps the "ยอดไม่กระจาย" text set near the start.
        If CUT_CUST <> "" Then
            Me.Label1.Text = "พ่อค้าตัดยอด: " & CUT_CUST
        End If

        debugSMS("5")
        ' Timer1 starts last, after the tables are cleared and the limits applied.
        Me.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' All rows are built in local lists and added with one AddRange per ListView. Rows and arr
    ''' entries are appended, never cleared here, so the lists must start empty for row index I_ID
    ''' to stand for number I_ID.
    ''' </summary>
    Public Sub Run()

        Me.ProgressBarX1.Value = 0
        ' INSERT_KEEP jumps Value straight to this Maximum when a price is empty or not positive.
        Me.ProgressBarX1.Maximum = 1000
        Dim T_No As New List(Of ListViewItem)
        Dim T_3up As New List(Of ListViewItem)
        Dim T_3down As New List(Of ListViewItem)
        Dim T_3tod As New List(Of ListViewItem)
        Dim T_2up As New List(Of ListViewItem)
        Dim T_2down As New List(Of ListViewItem)
        Dim T_2tod As New List(Of ListViewItem)
        Dim T_runUp As New List(Of ListViewItem)
        Dim T_runDown As New List(Of ListViewItem)
        Dim I_ID As Integer = 0

        ' Example: I_ID 7 gives No "8", three-digit "007" and two-digit "07". I_ID 250 gives No
        ' "251", three-digit "250" and blank two-digit rows.
        For I_ID = 0 To 999 Step 1
            If I_ID <= 99 Then
                Dim LItemNo As New ListViewItem(I_ID + 1)
                ' Format with "0#" pads only to two digits: 7 shows as "07" and 123 as "123". The
                ' 3-digit lists use "00#" here, so they show 000 to 099, then 100 to 999.
                Dim LItem3up As New ListViewItem(Format(I_ID, "00#"))
                ' Every amount column starts as the same ten-character zero string.
                LItem3up.SubItems.Add("0000000000")
                Dim LItem3down As New ListViewItem(Format(I_ID, "00#"))
                LItem3down.SubItems.Add("0000000000")
                Dim LItem3tod As New ListViewItem(Format(I_ID, "00#"))
                LItem3tod.SubItems.Add("0000000000")
                Dim LItem2up As New ListViewItem(Format(I_ID, "0#"))
                LItem2up.SubItems.Add("0000000000")
                Dim LItem2down As New ListViewItem(Format(I_ID, "0#"))
                LItem2down.SubItems.Add("0000000000")
                Dim LItem2tod As New ListViewItem(Format(I_ID, "0#"))
                LItem2tod.SubItems.Add("0000000000")
                T_No.Add(LItemNo)
                T_3up.Add(LItem3up)
                T_3down.Add(LItem3down)
                T_3tod.Add(LItem3tod)
                T_2up.Add(LItem2up)
                T_2down.Add(LItem2down)
                T_2tod.Add(LItem2tod)

                ' The arr2 lists are filled only in this branch, so they end with 100 entries
                ' while the arr3 lists get 1000.
                If ใช่คำนวนแบบใหม่ = True Then
                    arr3Up.Add(0)
                    arr3down.Add(0)
                    arr3tod.Add(0)
                    arr2Up.Add(0)
                    arr2down.Add(0)
                    arr2tod.Add(0)
                End If
            Else
                Dim LItemNo As New ListViewItem(I_ID + 1)
                Dim LItem3up As New ListViewItem(Format(I_ID, "0#"))
                LItem3up.SubItems.Add("0000000000")
                Dim LItem3down As New ListViewItem(Format(I_ID, "0#"))
                LItem3down.SubItems.Add("0000000000")
                Dim LItem3tod As New ListViewItem(Format(I_ID, "0#"))
                LItem3tod.SubItems.Add("0000000000")
                ' Blank two-digit rows keep all seven main lists at 1000 rows, so one index lines
                ' up across Lno and every number list.
                Dim LItem2BB As New ListViewItem("")
                LItem2BB.SubItems.Add("")
                Dim LItem2LB As New ListViewItem("")
                LItem2LB.SubItems.Add("")
                Dim LItem2TB As New ListViewItem("")
                LItem2TB.SubItems.Add("")
                T_No.Add(LItemNo)
                T_3up.Add(LItem3up)
                T_3down.Add(LItem3down)
                T_3tod.Add(LItem3tod)
                T_2up.Add(LItem2BB)
                T_2down.Add(LItem2LB)
                T_2tod.Add(LItem2TB)

                If ใช่คำนวนแบบใหม่ = True Then
                    arr3Up.Add(0)
                    arr3down.Add(0)
                    arr3tod.Add(0)
                End If
            End If
        Next

        Dim I_RUN As Integer
        ' Running digits 0 to 9 give 10 rows per list, shown as "00" to "09".
        For I_RUN = 0 To 9 Step 1
            Dim LItem21 As New ListViewItem(Format(I_RUN, "0#"))
            LItem21.SubItems.Add("0000000000")

            Dim LItem22 As New ListViewItem(Format(I_RUN, "0#"))
            LItem22.SubItems.Add("0000000000")

            T_runUp.Add(LItem21)
            T_runDown.Add(LItem22)
            If ใช่คำนวนแบบใหม่ = True Then
                arrrunUp.Add(0)
                arrrundown.Add(0)
            End If
        Next

        Me.Lno.Items.AddRange(T_No.ToArray)
        Me.L3up.Items.AddRange(T_3up.ToArray)
        Me.L3down.Items.AddRange(T_3down.ToArray)
        Me.L3tod.Items.AddRange(T_3tod.ToArray)
        Me.L2up.Items.AddRange(T_2up.ToArray)
        Me.L2down.Items.AddRange(T_2down.ToArray)
        Me.L2tod.Items.AddRange(T_2tod.ToArray)
        Me.LrunUp.Items.AddRange(T_runUp.ToArray)
        Me.LrunDown.Items.AddRange(T_runDown.ToArray)
    End Sub
End Class
