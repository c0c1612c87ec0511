' Builds a printable summary from eight two-column list views and shows it as a report in a modal
' print window. PrintALL counts each list, creates as many numbered rows as the longest list has
' items, and copies every list's first two sub-item texts into its own pair of slots. When winMode
' is set, it looks up the user for winCid and puts that user's details on every row. The two
' mouse-down handlers send Tab keystrokes to move focus away from their text boxes.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient


Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL()

        ' Clearing first means the report shows only the rows added by this call, not those left
        ' from an earlier print.
        data_local.Data_SEND_ALL.Rows.Clear()

        Dim dsCenter, dsWin As DataSet


        ' Each counter ends equal to its list's Items.Count, because its loop adds one per item.
        Dim L2Upcount As Integer = 0
        Dim L2downcount As Integer = 0
        Dim L3upcount As Integer = 0
        Dim L3downcount As Integer = 0
        Dim L2Todcount As Integer = 0
        Dim L3Todcount As Integer = 0
        Dim LRundowncount As Integer = 0
        Dim LRunupcount As Integer = 0

        For i = 0 To L2up.Items.Count - 1
            L2Upcount += 1
        Next
        For i = 0 To L2down.Items.Count - 1
            L2downcount += 1
        Next
        For i = 0 To L3up.Items.Count - 1
            L3upcount += 1
        Next
        For i = 0 To L3down.Items.Count - 1
            L3downcount += 1
        Next
        For i = 0 To L2tod.Items.Count - 1
            L2Todcount += 1
        Next
        For i = 0 To L3tod.Items.Count - 1
            L3Todcount += 1
        Next
        For i = 0 To LrunUp.Items.Count - 1
            LRunupcount += 1
        Next
        For i = 0 To LrunDown.Items.Count - 1
            LRundowncount += 1
        Next


        ' The longest list sets the row count. For example, lists of 3, 5 and 2 items give 5 rows.
        ' If every list is empty, no rows are added, and the report opens with no data.
        Dim max As Integer = L2Upcount

        max = Math.Max(max, L2downcount)
        max = Math.Max(max, L3upcount)
        max = Math.Max(max, L3downcount)
        max = Math.Max(max, L2Todcount)
        max = Math.Max(max, L3Todcount)
        max = Math.Max(max, LRunupcount)
        max = Math.Max(max, LRundowncount)

        Dim d As New ArrayList()

        For i = 0 To max - 1

            ' Slot 0 holds the 1-based row number. The other 16 slots start blank, so a list
            ' shorter than max leaves its slots empty on the later rows.
            Dim arText() As String = {(i + 1), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            d.Add(arText)

        Next

        ' Each list writes to its own fixed pair of slots by row index: two-up uses 1–2, two-down
        ' 3–4, three-up 5–6, three-down 7–8, two-tod 9–10, three-tod 11–12, run-up 13–14 and
        ' run-down 15–16. The index never goes past max - 1, since max is at least every list's
        ' count.
        For i = 0 To L2up.Items.Count - 1
            d(i)(1) = L2up.Items.Item(i).SubItems(0).Text
            d(i)(2) = L2up.Items.Item(i).SubItems(1).Text
        Next

        For i = 0 To L3up.Items.Count - 1
            d(i)(5) = L3up.Items.Item(i).SubItems(0).Text
            d(i)(6) = L3up.Items.Item(i).SubItems(1).Text
        Next

        For i = 0 To L2down.Items.Count - 1
            d(i)(3) = L2down.Items.Item(i).SubItems(0).Text
            d(i)(4) = L2down.Items.Item(i).SubItems(1).Text

        Next
        For i = 0 To L3down.Items.Count - 1
            d(i)(7) = L3down.Items.Item(i).SubItems(0).Text
            d(i)(8) = L3down.Items.Item(i).SubItems(1).Text

        Next
        For i = 0 To L2tod.Items.Count - 1
            d(i)(9) = L2tod.Items.Item(i).SubItems(0).Text
            d(i)(10) = L2tod.Items.Item(i).SubItems(1).Text

        Next
        For i = 0 To L3tod.Items.Count - 1
            d(i)(11) = L3tod.Items.Item(i).SubItems(0).Text
            d(i)(12) = L3tod.Items.Item(i).SubItems(1).Text

        Next
        For i = 0 To LrunUp.Items.Count - 1
            d(i)(13) = LrunUp.Items.Item(i).SubItems(0).Text
            d(i)(14) = LrunUp.Items.Item(i).SubItems(1).Text

        Next
        For i = 0 To LrunDown.Items.Count - 1
            d(i)(15) = LrunDown.Items.Item(i).SubItems(0).Text
            d(i)(16) = LrunDown.Items.Item(i).SubItems(1).Text

        Next


        dsCenter = connect("select * from lotto_center where id = 1 ")

        Dim tcid, tname, tphone As String

        ' These blank defaults go into the rows when winMode is set but no user matches.
        tcid = ""
        tname = ""
        tphone = ""


        If winMode <> "" Then
            ' A Nothing winCid becomes an empty string, and the value is escaped before it is
            ' placed inside the quoted query text.
            dsWin = connect("select * from user where cid = '" + MySqlHelper.EscapeString(If(winCid, "")) + "' ")

            ' Only the first matching row is read. With no match, the three fields stay blank.
            If dsWin.Tables(0).Rows.Count <> 0 Then
                tcid = winCid
                tname = dsWin.Tables(0).Rows(0).Item("name")
                tphone = dsWin.Tables(0).Rows(0).Item("phone")
            End If

        End If

        ' Both timestamps come from Date.Now for each row, so rows added across a second boundary
        ' can carry different times.
        For i = 0 To d.Count - 1

            ' Slots 5–6 (three-up) go before slots 3–4 (two-down) to match the report row's column
            ' order. With winMode set, the rows carry the user's cid, name and phone.
            If winMode = "" Then
                'SEND All
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text, d(i)(0), d(i)(1), d(i)(2), d(i)(5), d(i)(6), d(i)(3), d(i)(4), d(i)(7), d(i)(8), d(i)(9), d(i)(10), d(i)(11), d(i)(12), d(i)(13), d(i)(14), d(i)(15), d(i)(16) _
                                                     , T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, "", "price_send", "", "", _
                                                     Format(Date.Now, "yyyy-MM-dd HH:mm:ss"), Format(Date.Now, "H:mm:s"), T1.Text, TRUN.Text)

            Else
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text, d(i)(0), d(i)(1), d(i)(2), d(i)(5), d(i)(6), d(i)(3), d(i)(4), d(i)(7), d(i)(8), d(i)(9), d(i)(10), d(i)(11), d(i)(12), d(i)(13), d(i)(14), d(i)(15), d(i)(16) _
                                                     , T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, tcid, tname, "", tphone, _
                                                     Format(Date.Now, "yyyy-MM-dd HH:mm:ss"), Format(Date.Now, "H:mm:s"), T1.Text, TRUN.Text)
            End If


        Next



        ' Closing any open print window first avoids calling ShowDialog on a form that is already
        ' showing.
        FrmPrint.Close()

        ' The report is bound to the whole data_local dataset, which includes the rows just added.
        ' ShowDialog blocks until the print window closes.
        Dim r1 As New ReportAll
        r1.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = r1
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub


    ''' <summary>
    ''' A click sends two Tab keystrokes, moving focus two controls forward in the tab order.
    ''' </summary>
    Private Sub TextBoxX18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX18.MouseDown
        SendKeys.Send("{Tab 2}")
    End Sub

    Private Sub TextBoxX18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX18.TextChanged
    End Sub

    ''' <summary>
    ''' This box sends three Tab keystrokes, moving focus three controls forward.
    ''' </summary>
    Private Sub TextBoxX19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX19.MouseDown
        SendKeys.Send("{Tab 3}")
    End Sub

    Private Sub TextBoxX19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX19.TextChanged
    End Sub
End Class
