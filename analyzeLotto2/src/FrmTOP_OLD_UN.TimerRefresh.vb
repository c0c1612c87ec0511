' Runs a countdown auto-refresh for the form. Each timer tick lowers the seconds shown in
' ButtonX1's caption. At zero, the form reloads today's bet_list rows into
' data_local.DataInReport2, rebuilds the eight list views through the LOAD_SEMI routines and calls
' SumALL. The caption is the only place the countdown is stored, so its text format must stay
' parseable. MaxID carries over between ticks: with RadioNew checked, only rows newer than MaxID
' are fetched, otherwise clear_data zeroes the totals and all of today's rows are reloaded.
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.SendKeys

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents RadioNew As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Does nothing while ButtonX1 is hidden. For example, "Auto Refresh In 5 Sec." parses to 5 and
    ''' becomes "Auto Refresh In 4 Sec."; at 0 the reload runs.
    ''' </summary>
    Private Sub TimerRefresh_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerRefresh.Tick
        If ButtonX1.Visible = False Then Exit Sub
        ' Strips the fixed prefix and suffix to leave the remaining seconds; any other caption
        ' text makes CInt throw.
        Dim iRF As Integer = CInt(ButtonX1.Text.Replace("Auto Refresh In ", "").Replace(" Sec.", ""))
        If iRF = 0 Then
            ' Disabled during the reload so the DoEvents calls below cannot run another tick in
            ' the middle of it.
            TimerRefresh.Enabled = False
            ButtonX1.Text = "Clear Data"
            PanelEx1.Text = "Clear Data"
            PanelEx1.Visible = True
            EndEditALL()
            Application.DoEvents()
            BginEditALL()
            SortNUM(L2up)
            SortNUM(L3up)
            SortNUM(L2down)
            SortNUM(L3down)
            SortNUM(L2tod)
            SortNUM(L3tod)
            SortNUM(LrunUp)
            SortNUM(LrunDown)
            If RadioNew.Checked = True Then
                ' Incremental mode fetches only today's rows with ID above MaxID, and
                ' DataInReport2 is emptied so it holds just this batch; unlike the full reload,
                ' clear_data is not called first.
                Dim dsL As DataSet = connect("SELECT * FROM bet_list WHERE ID > " & MaxID & " AND do_date = CURDATE()")
                data_local.DataInReport2.Rows.Clear()
                For iL As Integer = 0 To dsL.Tables(0).Rows.Count - 1
                    data_local.DataInReport2.AddDataInReport2Row(dsL.Tables(0).Rows(iL).Item("dn"), _
                                                                 dsL.Tables(0).Rows(iL).Item("UserID").ToString.Replace("Ä", " "), _
                                                                 dsL.Tables(0).Rows(iL).Item("UserName"), _
                                                                 dsL.Tables(0).Rows(iL).Item("ShopName").ToString.Replace("Ä", " "), _
                                                                 dsL.Tables(0).Rows(iL).Item("type_Num"), _
                                                                 dsL.Tables(0).Rows(iL).Item("bet_number"), _
                                                                 dsL.Tables(0).Rows(iL).Item("bet_price"), _
                                                                 dsL.Tables(0).Rows(iL).Item("bet_discount"))
                    ' MaxID ends as the ID of the last row in the result; when nothing new is
                    ' returned it keeps its previous value.
                    MaxID = dsL.Tables(0).Rows(iL).Item("ID")
                Next
                LOAD_SEMI_2UP()
                LOAD_SEMI_2Down()
                LOAD_SEMI_3UP()
                LOAD_SEMI_3Down()
                LOAD_SEMI_2Tod()
                LOAD_SEMI_3Tod()
                LOAD_SEMI_RunUp()
                LOAD_SEMI_RunDown()
            Else
                ' Full mode reloads every row dated today after zeroing the totals, and still
                ' advances MaxID so a later switch to RadioNew continues from here.
                Dim dsL As DataSet = connect("SELECT * FROM bet_list WHERE do_date = CURDATE()")
                clear_data()
                data_local.DataInReport2.Rows.Clear()
                For iL As Integer = 0 To dsL.Tables(0).Rows.Count - 1
                    data_local.DataInReport2.AddDataInReport2Row(dsL.Tables(0).Rows(iL).Item("dn"), _
                                                                 dsL.Tables(0).Rows(iL).Item("UserID").ToString.Replace("Ä", " "), _
                                                                 dsL.Tables(0).Rows(iL).Item("UserName"), _
                                                                 dsL.Tables(0).Rows(iL).Item("ShopName").ToString.Replace("Ä", " "), _
                                                                 dsL.Tables(0).Rows(iL).Item("type_Num"), _
                                                                 dsL.Tables(0).Rows(iL).Item("bet_number"), _
                                                                 dsL.Tables(0).Rows(iL).Item("bet_price"), _
                                                                 dsL.Tables(0).Rows(iL).Item("bet_discount"))
                    MaxID = dsL.Tables(0).Rows(iL).Item("ID")
                Next
                LOAD_SEMI_2UP()
                ' Lets the form handle pending messages between the eight loads so the UI keeps
                ' repainting.
                Application.DoEvents()
                LOAD_SEMI_2Down()
                Application.DoEvents()
                LOAD_SEMI_3UP()
                Application.DoEvents()
                LOAD_SEMI_3Down()
                Application.DoEvents()
                LOAD_SEMI_2Tod()
                Application.DoEvents()
                LOAD_SEMI_3Tod()
                Application.DoEvents()
                LOAD_SEMI_RunUp()
                Application.DoEvents()
                LOAD_SEMI_RunDown()
                Application.DoEvents()
            End If
            SumALL()
            EndEditALL()
            PanelEx1.Visible = False
            ' Restarts the countdown from TimeCount before re-enabling the timer.
            ButtonX1.Text = "Auto Refresh In " & TimeCount & " Sec."
            TimerRefresh.Enabled = True

        Else
            ButtonX1.Text = "Auto Refresh In " & iRF - 1 & " Sec."
        End If
    End Sub
    ''' <summary>
    ''' Sets column 1 of every item in the eight list views to 0, which becomes the text "0" through
    ''' implicit conversion.
    ''' </summary>
    Public Sub clear_data()
        For i = 0 To L2up.Items.Count - 1
            L2up.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(1).Text = 0
        Next
    End Sub
End Class
