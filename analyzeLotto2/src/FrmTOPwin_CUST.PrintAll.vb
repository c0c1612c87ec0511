' Collects the rows of eight ListViews (2-digit, 3-digit and "tod" up and down, plus run up and
' down) into one print table and shows it in a Crystal Reports viewer. Each list's items are laid
' side by side, so report row N holds item N of every list. When winMode is set, one customer's
' details are looked up in the database and stamped onto every row. The ListViews and text boxes
' must already be filled before PrintALL is called.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL()
        ' Clearing first means the report holds only the current lists; without it, rows from
        ' earlier prints would build up in the shared dataset.
        data_local.Data_SEND_ALL.Rows.Clear()


        Dim dtx As DataSet

        ' Each counter ends equal to its list's Items.Count after the loops below.
        Dim I2Up As Integer = 0
        Dim I2Down As Integer = 0
        Dim I3Up As Integer = 0
        Dim I3Down As Integer = 0
        Dim I2tod As Integer = 0
        Dim I3tod As Integer = 0
        Dim Irun_Up As Integer = 0
        Dim Irun_Down As Integer = 0
        For i = 0 To L2up.Items.Count - 1
            I2Up += 1
        Next


        For inx = 0 To L2down.Items.Count - 1
            I2Down += 1
        Next


        For inx = 0 To L3up.Items.Count - 1
            I3Up += 1
        Next

        For inx = 0 To L3down.Items.Count - 1
            I3Down += 1
        Next

        For inx = 0 To L2tod.Items.Count - 1
            I2tod += 1
        Next
        For inx = 0 To L3tod.Items.Count - 1
            I3tod += 1
        Next

        For inx = 0 To LrunUp.Items.Count - 1
            Irun_Up += 1
        Next

        For inx = 0 To LrunDown.Items.Count - 1
            Irun_Down += 1
        Next

        ' MaxINX is the length of the longest list, so every item of every list gets a row. For
        ' example, 3 items in L2up and 5 in L3tod give 5 rows, and rows 4 and 5 keep empty
        ' 2-digit-up cells.
        Dim MaxINX As Integer = 0
        MaxINX = I2Up
        MaxINX = Math.Max(MaxINX, I2Down)
        MaxINX = Math.Max(MaxINX, I3Up)
        MaxINX = Math.Max(MaxINX, I3Down)
        MaxINX = Math.Max(MaxINX, I2tod)
        MaxINX = Math.Max(MaxINX, I3tod)
        MaxINX = Math.Max(MaxINX, Irun_Up)
        MaxINX = Math.Max(MaxINX, Irun_Down)

        Dim Allrec As New ArrayList

        For i = 0 To MaxINX - 1
            ' Slot 0 is the 1-based row number. The other 16 slots hold the first two subitems of
            ' each list in pairs, and a slot stays empty where its list is shorter.
            Dim rec() As String = {CStr(i + 1), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            Allrec.Add(rec)
        Next


        ' Slot pairs per list: L2up 1-2, L2down 3-4, L3up 5-6, L3down 7-8, L2tod 9-10, L3tod
        ' 11-12, LrunUp 13-14, LrunDown 15-16.
        For inx = 0 To L2up.Items.Count - 1
            Allrec(inx)(1) = L2up.Items(inx).SubItems(0).Text
            Allrec(inx)(2) = L2up.Items(inx).SubItems(1).Text
        Next

        For inx = 0 To L3up.Items.Count - 1
            Allrec(inx)(5) = L3up.Items(inx).SubItems(0).Text
            Allrec(inx)(6) = L3up.Items(inx).SubItems(1).Text
        Next

        For inx = 0 To L2down.Items.Count - 1
            Allrec(inx)(3) = L2down.Items(inx).SubItems(0).Text
            Allrec(inx)(4) = L2down.Items(inx).SubItems(1).Text
        Next

        For inx = 0 To L3down.Items.Count - 1
            Allrec(inx)(7) = L3down.Items(inx).SubItems(0).Text
            Allrec(inx)(8) = L3down.Items(inx).SubItems(1).Text
        Next

        For inx = 0 To L2tod.Items.Count - 1
            Allrec(inx)(9) = L2tod.Items(inx).SubItems(0).Text
            Allrec(inx)(10) = L2tod.Items(inx).SubItems(1).Text
        Next

        For inx = 0 To L3tod.Items.Count - 1
            Allrec(inx)(11) = L3tod.Items(inx).SubItems(0).Text
            Allrec(inx)(12) = L3tod.Items(inx).SubItems(1).Text
        Next


        '------------------วิ่ง

        For inx = 0 To LrunUp.Items.Count - 1
            Allrec(inx)(13) = LrunUp.Items(inx).SubItems(0).Text
            Allrec(inx)(14) = LrunUp.Items(inx).SubItems(1).Text
        Next

        For inx = 0 To LrunDown.Items.Count - 1
            Allrec(inx)(15) = LrunDown.Items(inx).SubItems(0).Text
            Allrec(inx)(16) = LrunDown.Items(inx).SubItems(1).Text
        Next


        dtx = connect("select  * from  winning   limit 1")
        Dim CusID As String = ""
        Dim CusCode As String = ""
        Dim CusName As String = ""

        ' If winMode is set but no matching row is found, the customer ID, code and name stay
        ' empty. Rows are still added, with the prefix followed by an empty code. A Nothing winCid
        ' is queried as an empty string.
        If winMode <> "" Then
            dtx = connect("select * from winning_sub where sub_MEM× ='" & MySqlHelper.EscapeString(If(winCid, "")) & "'")
            If dtx.Tables(0).Rows.Count <> 0 Then
                CusID = winCid
                CusCode = dtx.Tables(0).Rows(0)("MEMÖ")
                CusName = dtx.Tables(0).Rows(0)("MEMØ")
            End If
        End If

        ' Slots 5-6 are passed before 3-4, so each row runs 2-up, 3-up, 2-down, 3-down, unlike the
        ' slot numbering. Every row repeats the same totals from the text boxes and the same date
        ' and time strings.
        For inx = 0 To Allrec.Count - 1

            ' With no winMode, the first field and all customer fields are left blank.
            If winMode = "" Then
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("", Allrec(inx)(0), Allrec(inx)(1), Allrec(inx)(2), Allrec(inx)(5), Allrec(inx)(6), Allrec(inx)(3), Allrec(inx)(4), Allrec(inx)(7), Allrec(inx)(8), Allrec(inx)(9), Allrec(inx)(10),
                                                                   Allrec(inx)(11), Allrec(inx)(12), Allrec(inx)(13), Allrec(inx)(14), Allrec(inx)(15), Allrec(inx)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text,
                                                                   T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, "", "", "", "", Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), T1.Text, TRUN.Text)
            Else

                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("ลูกค้า-" & CusCode, Allrec(inx)(0), Allrec(inx)(1), Allrec(inx)(2), Allrec(inx)(5), Allrec(inx)(6), Allrec(inx)(3), Allrec(inx)(4), Allrec(inx)(7), Allrec(inx)(8), Allrec(inx)(9), Allrec(inx)(10),
                                                                   Allrec(inx)(11), Allrec(inx)(12), Allrec(inx)(13), Allrec(inx)(14), Allrec(inx)(15), Allrec(inx)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text,
                                                                   T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, CusID, CusCode, "", CusName, Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), T1.Text, TRUN.Text)
            End If
        Next

        FrmPrint.Close()
        ' The report is bound to the whole data_local dataset, and ShowDialog blocks until the
        ' viewer is closed.
        Dim rpt As New ReportAll
        rpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()


    End Sub

    Private Sub PanelEx2_Click(sender As Object, e As EventArgs) Handles PanelEx2.Click
    End Sub
End Class
