' Sets up the sales-summary form when it loads and fills it with data. The load handler hides
' frmMain1 and fits Panel6 to the screen height and the ใช้ระบบ45โต๊ด flag. It sets clickable
' cursors for server mode and swaps in English captions when lang is "en". It fills the lists
' through loadkeep and loadcust and registers the grid styles. It then reads limits and the
' AutoTimer value from the first config row before calling Loaddata and loadแผ่นกระจาย. Loaddata
' copies up to 500 pending datainDB rows into data_local.DataInDB, and ISbuSy stays True until
' that loading ends.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid

Imports analyze_Lotto2.clsFunc

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Premium mode closes the form before anything else runs.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ISPremium = True Then
            Me.Close()
            Return
        End If
        ' frmMain1 is only hidden, not closed, so its Label_IP_MAIN text can still be read further
        ' down.
        frmMain1.Hide()
        ' Despite its name, strBounds is a Rectangle, and only its Height is used.
        Dim strBounds = Screen.PrimaryScreen.Bounds
        ' This runs before the ใช้ระบบ45โต๊ด adjustment, so with both applied Panel6 ends 312 high
        ' (262 plus 50) and 50 pixels below its designer position (down 100, then up 50).
        If strBounds.Height <= 768 Then
            Panel6.Size = New Size(366, 262)
            Panel6.Location = New System.Drawing.Point(Panel6.Location.X, Panel6.Location.Y + 100)
        End If
        ' Panel6 grows 50 and moves up 50 so its bottom edge stays put, while PanelEx4 gives up
        ' the same 50 pixels to make room for the L4tod and L5tod rows.
        If ใช้ระบบ45โต๊ด = True Then
            Panel6.Height = Panel6.Height + 50
            Panel6.Location = New System.Drawing.Point(Panel6.Location.X, Panel6.Location.Y - 50)
            PanelEx4.Height = PanelEx4.Height - 50
            Label52.Visible = True
            L4tod_p.Visible = True
            L4tod_c.Visible = True
            L4tod.Visible = True

            Label55.Visible = True
            L5tod_p.Visible = True
            L5tod_c.Visible = True
            L5tod.Visible = True
        Else
            Label52.Visible = False
            L4tod_p.Visible = False
            L4tod_c.Visible = False
            L4tod.Visible = False

            Label55.Visible = False
            L5tod_p.Visible = False
            L5tod_c.Visible = False
            L5tod.Visible = False
        End If
        ' The hand cursor marks PictureBox1 and Labelonline as clickable, either when ISSERVERRRR
        ' is set or when the main IP label contains "a" (any case) and program_login_mode is
        ' "server".
        If ISSERVERRRR = True Then
            PictureBox1.Cursor = Cursors.Hand
            Labelonline.Cursor = Cursors.Hand
        ElseIf frmMain1.Label_IP_MAIN.Text.ToLower.IndexOf("a") <> -1 And program_login_mode = "server" Then
            PictureBox1.Cursor = Cursors.Hand
            Labelonline.Cursor = Cursors.Hand
        Else
            PictureBox1.Cursor = Cursors.Default
            Labelonline.Cursor = Cursors.Default
        End If

        ' ISbuSy stays True across the whole load; Loaddata clears it, and it is cleared once more
        ' after loadแผ่นกระจาย.
        ISbuSy = True
        IS_SHOW_NEW = False


        ' Any lang value other than "en" keeps the designer captions.
        If lang = "en" Then
            เมนToolStripMenuItem.Text = "Menu"
            เครองทใชงานอยToolStripMenuItem.Text = "Computer Using"
            ListView1.Columns(0).Text = "Computer Name"
            ListView1.Columns(1).Text = "Login"


            ListView2.Columns(0).Text = "Name"
            ListView2.Columns(1).Text = "IP Address"


            Label2.Text = "Lotto Type"
            Label32.Text = "Pay"
            Label46.Text = "Limit Return"
            Label15.Text = "Rate"

            Label18.Text = "TOP"
            Label19.Text = "BOT"
            Label20.Text = "TOD"
            Label21.Text = "TOP"
            Label22.Text = "TOD"
            Label23.Text = "BOT"


            ' Value labels are reset to "-" placeholders, except Label28, which is blanked.
            Label24.Text = "-"
            Label25.Text = "-"
            Label36.Text = "-"
            Label26.Text = "-"
            Label27.Text = "-"
            Label28.Text = ""

            Label37.Text = "-"
            Label41.Text = "-"
            Label39.Text = "-"

            Label30.Text = "-"

            ButtonX12.Text = "Enter Number Sale"
            ButtonItem35.Text = "Change Bill"
            ButtonItem40.Text = ">> LOCK BILL <<"
            Label38.Text = "No Sale"
            Button18.Text = "Shake Bill Result"
            Button20.Text = "Lock Bill Result"
            Label2.Text = "Lotto Type"
            Label32.Text = "Pay"
            Label46.Text = "Limit Return"
            Label15.Text = "Rate"

            Label3.Text = "TOP"
            Label4.Text = "BOT"
            Label5.Text = "TOD"
            Label6.Text = "TOP"
            Label7.Text = "TOD"
            Label8.Text = "BOT"

            Label9.Text = "-"
            Label10.Text = "-"
            Label11.Text = "-"
            Label12.Text = "-"
            Label13.Text = "-"
            Label40.Text = "-"
            Label14.Text = "Rate"
            ' This caption is overwritten later with the AutoTimer suffix, whatever the language.
            CheckBox1.Text = "Summary"
            ButtonX1.Text = "Group"
            ButtonX2.Text = "Summary"
            ButtonItem1.Text = "1"
            ButtonItem2.Text = "2"
            ButtonItem3.Text = "3"
            ButtonItem4.Text = "4"
            ButtonItem5.Text = "5"
            ButtonItem6.Text = "6"
            ButtonItem7.Text = "7"
            ButtonItem8.Text = "11"


            ButtonX3.Text = "Convert"

            ' Only grid columns 1, 3, 5 and 6 get English captions; columns 2 and 4 keep theirs.
            DG.Cols(1).Caption = "Lotto Number"

            DG.Cols(3).Caption = "Amount"
            DG.Cols(5).Caption = "Amount"
            DG.Cols(6).Caption = "Note"

            ToolStripMenuItem16.Text = "Check Number"


        End If


        loadkeep()
        loadcust()

        ' Styles are named by UP, DOWN, TOD and GROUP, each with a " lock" twin; the lock twins
        ' set only a lighter BackColor and leave ForeColor unset.
        Dim sty As CellStyle
        sty = DG.Styles.Add(UP)
        sty.BackColor = Color.Yellow
        sty.ForeColor = Color.Black


        sty = DG.Styles.Add(DOWN)
        sty.BackColor = Color.LightGreen
        sty.ForeColor = Color.Black


        sty = DG.Styles.Add(TOD)
        sty.BackColor = Color.LightPink
        sty.ForeColor = Color.Black


        sty = DG.Styles.Add(GROUP)
        sty.BackColor = Color.Blue
        sty.ForeColor = Color.White

        sty = DG.Styles.Add(UP & " lock")
        sty.BackColor = Color.FromArgb(255, 255, 180)

        sty = DG.Styles.Add(DOWN & " lock")
        sty.BackColor = Color.FromArgb(200, 255, 200)

        sty = DG.Styles.Add(TOD & " lock")
        sty.BackColor = Color.FromArgb(255, 200, 255)

        sty = DG.Styles.Add(GROUP & " lock")
        sty.BackColor = Color.FromArgb(200, 255, 255)

        ' In OwnerDraw mode the grid raises OwnerDrawCell for its cells, so drawing code can pick
        ' among these styles.
        DG.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw


        Dim data As DataSet
        ' Only the first config row is read, so an empty config table throws at Rows(0).
        data = connect("select * from config")


        Block2UP = data.Tables(0).Rows(0)("Block2UP")
        Block3UP = data.Tables(0).Rows(0)("Block3UP")
        Block2down = data.Tables(0).Rows(0)("Block2down")
        Block3down = data.Tables(0).Rows(0)("Block3down")
        Block2tod = data.Tables(0).Rows(0)("Block2tod")
        Block3tod = data.Tables(0).Rows(0)("Block3tod")
        BlockRunUp = data.Tables(0).Rows(0)("BlockRunUP")
        BlockRunDown = data.Tables(0).Rows(0)("BlockRunDown")

        SUMTOD = data.Tables(0).Rows(0)("sumtod")

        แปลงเลข_2โต๊ด = data.Tables(0).Rows(0)("แปลงเลข_2โต๊ด")
        แปลงเลข_วิ่งบน = data.Tables(0).Rows(0)("แปลงเลข_วิ่งบน")
        แปลงเลข_วิ่งล่าง = data.Tables(0).Rows(0)("แปลงเลข_วิ่งล่าง")
        แปลงเลข_3โต๊ด = data.Tables(0).Rows(0)("แปลงเลข_3โต๊ด")

        com_name = ชื่อเครื่องหลัก
        ' AutoTimer is in seconds; for example, 30 gives a 30000 ms interval and the caption
        ' "Summary[30 secs.]".
        TimerAuto.Interval = CInt(data.Tables(0).Rows(0)("AutoTimer")) * 1000
        CheckBox1.Text = "Summary[" & data.Tables(0).Rows(0)("AutoTimer") & " secs.]"
        Label35.Text = "Summary[" & data.Tables(0).Rows(0)("AutoTimer") & " secs.]"
        เครองทใชงานอยToolStripMenuItem.Text = "CM: " & ชื่อเครื่องหลัก


        Loaddata()

        loadแผ่นกระจาย()

        ISbuSy = False


        TextBoxX1.Focus()


        TimerAuto.Enabled = True
        Timer1.Enabled = True

        ' The interval is delayKey plus 92 ms; for example, a delayKey of 200 gives 292.
        TimerShowSum.Interval = delayKey + 92
        TimerShowSum.Enabled = True
        Timeronline.Enabled = True
        ' Setonline runs after Timeronline is enabled.
        Setonline()

        Me.WindowState = FormWindowState.Maximized

    End Sub


    Sub loadcust()

        ' Only admin rows whose type is 'cust' are listed, each showing its Name and AuthName.
        Dim data As DataSet = connect("select Name,AuthName from admin where type='cust'")
        Dim data_online As DataSet = Nothing
        ' data_online is fetched only under this flag, and the inner loop is guarded by the same
        ' flag, so the Nothing value is never dereferenced.
        If แสดงสีตามรายชื่อ = True Then
            data_online = connect("Select * from online")
        End If

        Dim i As Integer
        ListView1.Items.Clear()
        ListView1.BeginUpdate()
        For i = 0 To data.Tables(0).Rows.Count - 1
            ' ListView1 was cleared first, so item index i lines up with data row i.
            ListView1.Items.Add(data.Tables(0).Rows(i)("Name"))
            ListView1.Items(i).SubItems.Add(data.Tables(0).Rows(i)("AuthName"))
            If แสดงสีตามรายชื่อ = True Then
                Dim j As Integer
                ' Each online row's IP is compared with the customer Name; any match turns the
                ' item blue, at a cost of customers times online rows.
                For j = 0 To data_online.Tables(0).Rows.Count - 1
                    If data_online.Tables(0).Rows(j)("IP") = data.Tables(0).Rows(i)("Name") Then
                        ListView1.Items(i).ForeColor = Color.Blue
                    End If
                Next

            End If

        Next
        ListView1.EndUpdate()

        ' Timerกระจาย is enabled whenever IS_กระจาย is non-empty; nothing here disables it.
        If IS_กระจาย <> "" Then
            Timerกระจาย.Enabled = True
        End If

    End Sub


    Sub Loaddata()
        Label1.Text = "Date: " & Format(DateTime.Now, "dd/MM/yyyy")
        Dim com_name As String
        com_name = ชื่อเครื่องหลัก
        ' The local table is emptied before reloading, so repeated calls do not duplicate rows.
        data_local.DataInDB.Rows.Clear()

        com_name = ชื่อเครื่องหลัก
        Dim data As DataSet

        ' This fetches the newest 500 rows whose status is empty, highest id first.
        data = connect("select * from datainDB Where  status=''  order by id desc limit 0,500")

        Dim tmphd As String = ""
        Dim nId As Integer = 1

        Dim i As Integer
        DG.BeginUpdate()
        For i = 0 To data.Tables(0).Rows.Count - 1
            ' "[in]" in Number1 and Head1 becomes " lock", matching the " lock" style names
            ' registered in the load handler.
            data_local.DataInDB.AddDataInDBRow(data.Tables(0).Rows(i)("Number"), _
              data.Tables(0).Rows(i)("Number1").ToString.Replace("[in]", " lock"), _
              data.Tables(0).Rows(i)("Head"), _
              data.Tables(0).Rows(i)("Head1").ToString.Replace("[in]", " lock"), _
              data.Tables(0).Rows(i)("Type"), _
              data.Tables(0).Rows(i)("Total"), _
              data.Tables(0).Rows(i)("IP"), _
              data.Tables(0).Rows(i)("Name"), _
              data.Tables(0).Rows(i)("status"), _
              data.Tables(0).Rows(i)("Time").ToString, _
              data.Tables(0).Rows(i)("ID"))

            ' Rows arrive in descending id order, so MaxID ends as the last, smallest id loaded;
            ' for ids 900 down to 401 it ends at 401. With no rows, it keeps its previous value.
            MaxID = data.Tables(0).Rows(i)("ID")
        Next

        DG.EndUpdate()

        ' keychange is raised before SUM recomputes the totals from the refreshed table.
        keychange = True


        SUM()
        ISbuSy = False

        ' TimerAutoconvert is enabled again at the end of every Loaddata call.
        TimerAutoconvert.Enabled = True


    End Sub

End Class
