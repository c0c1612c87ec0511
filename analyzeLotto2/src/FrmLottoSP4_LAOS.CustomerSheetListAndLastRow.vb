' Runs the customer and sheet pickers on the lottery entry form and the grid's click actions.
' Choosing a customer in ListView1 loads that customer's sheets into ListView2 and resets DG to
' blank entry rows. Choosing a sheet sets แผ่นที่ and SEARCH_COM, starts the sound timer and calls
' LOADแผ่น. A click on DG deletes or inserts at SELECTROW depending on SELECTMODE, both set
' elsewhere. selectLastRow puts the cursor on the first of the trailing empty rows unless STOP_GO
' or the one-shot NotGOTO flag stops it.
Imports C1.Win.C1FlexGrid
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub DG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DG.MouseClick
        ' Edits are refused only when the server is unreachable and the login mode is not Local; a
        ' Local login may always edit.
        If Server_STATUS = "ไม่สามารถติดต่อกับ Server ได้" And program_login_mode <> "Local" Then
            MessageBox.Show("ไม่สามารถดำเนินการ ได้โปรแกรมกำลังทำงานที่ Local ไม่สามารถแก้ไข ข้อมูล ขณะนี้ (Local Mode)", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If SELECTMODE = "DEL" Then
            Dim X As Integer = SELECTROW
            ' The prompt shows columns 1 to 5 of the row joined together so the user can see which
            ' entry will go.
            If MessageBox.Show("ต้องการลบแถวที่ " & DG.Item(X, 1) & DG.Item(X, 2) & DG.Item(X, 3) & DG.Item(X, 4) & DG.Item(X, 5) & " [Y/N] ", "DEL", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                ' The database row is found by the value in column 6 together with the current
                ' com_use text, with single quotes doubled.
                connect("delete from dataorderlao14 where no='" & Replace(DG.Item(X, 6) & "", "'", "''") & "' and orderuse='" & Replace(com_use.Text, "'", "''") & "'")
                ' Matching rows in the local cache are deleted too, and AcceptChanges removes them
                ' from the table instead of leaving them marked as Deleted.
                Dim R_data() As DataRow = data_local.DataInDB.Select("no='" & DG.Item(X, 6) & "'")
                If Not R_data Is Nothing AndAlso R_data.Length > 0 Then
                    For i As Integer = 0 To R_data.Length - 1
                        R_data(i).Delete()
                    Next
                    data_local.DataInDB.AcceptChanges()
                End If
                DG.RemoveItem(X)
                Dim countgetbuy As Integer = 0
                ' Counts rows whose columns 1 to 6 are all blank and adds rows until there are
                ' six. For example, four blank rows left after the delete means two are added.
                For i As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(i, 1) = "" And DG.Item(i, 2) = "" And DG.Item(i, 3) = "" And DG.Item(i, 4) = "" And DG.Item(i, 5) = "" And DG.Item(i, 6) = "" Then
                        countgetbuy += 1
                    End If
                Next
                If countgetbuy < 6 Then DG.Rows.Add(6 - countgetbuy)
                keychange = True
                SUM()
            End If
        ElseIf SELECTMODE = "INSERT" Then
            Dim Y As Integer = SELECTROW

            ' A blank row is inserted at Y, which pushes the selected row down. Column 1 is seeded
            ' with "0", and the Enter keystroke is sent so the grid's own edit handling picks up
            ' the new row with IS_INSERT set.
            DG.Select(Y + 1, 1)
            DG.AddItem("", Y)
            IS_INSERT = True

            DG.Item(Y, 1) = "0"
            DG.Select(Y, 1)
            SendKeys.Send("{ENTER}")

        End If
    End Sub

    Private Sub ListView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        ' Count is used as a Boolean, so any selection passes. This handler only acts for a
        ' one-item list, where clicking the item that is already selected raises no
        ' SelectedIndexChanged.
        If ListView1.SelectedItems.Count Then
            If ListView1.Items.Count = 1 Then
                CHK_แทรก()
                For i As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(i).BackColor = Color.LightSkyBlue
                Next

                ListView1.SelectedItems(0).BackColor = Color.Cyan
                รหัสบุคคล = ListView1.SelectedItems(0).SubItems(0).Text
                typecsutid = ListView1.SelectedItems(0).SubItems(0).Text
                typecsutname = ListView1.SelectedItems(0).SubItems(1).Text
                TextBoxX1.Text = ListView1.SelectedItems(0).SubItems(0).Text
                TextBoxX2.Text = ""
                แผ่นที่ = ""
                SEARCH_COM = ""
                LOADแผ่นลูกค้า()
            End If
        End If

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count Then
            CHK_แทรก()
            For i As Integer = 0 To ListView1.Items.Count - 1
                ListView1.Items(i).BackColor = Color.Honeydew
            Next
            ListView1.SelectedItems(0).BackColor = Color.LightPink
            รหัสบุคคล = ListView1.SelectedItems(0).SubItems(0).Text
            typecsutid = ListView1.SelectedItems(0).SubItems(0).Text
            typecsutname = ListView1.SelectedItems(0).SubItems(1).Text

            TextBoxX1.Text = ListView1.SelectedItems(0).SubItems(0).Text
            TextBoxX2.Text = ""
            แผ่นที่ = ""
            SEARCH_COM = ""
            LOADแผ่นลูกค้า()
        End If
    End Sub

    Sub LOADแผ่นลูกค้า()

        ListView2.Items.Clear()
        Dim rsuse As DataSet = connect("Select * from orderusetype where autoid='" & Replace(รหัสบุคคล, "'", "''") & "'")
        ' typecsutname is overwritten from orderusetype only if a row exists; otherwise it keeps
        ' the list text.
        If rsuse.Tables(0).Rows.Count <> 0 Then typecsutname = rsuse.Tables(0).Rows(0).Item("typename")
        ' orderuse is stored as text, so it is cast in each database dialect to sort numerically,
        ' for example 2 before 10.
        Dim typeorder As String = "1"
        If Database_Mode = "ACCESS" Then
            typeorder = " CINT(orderuse) "
        ElseIf Database_Mode = "MYSQL" Then
            typeorder = " cast(orderuse as signed) "
        Else
            typeorder = " CAST([orderuse] As int) "
        End If
        Dim rs As DataSet = connect("Select orderuse, typename from dataorderlao14 where autoid='" & Replace(รหัสบุคคล, "'", "''") & "' group by orderuse, typename order by " & typeorder)

        For i As Integer = 0 To rs.Tables(0).Rows.Count - 1
            ListView2.Items.Add(rs.Tables(0).Rows(i).Item("orderuse"))
            ListView2.Items(i).SubItems.Add(rs.Tables(0).Rows(i).Item("typename"))
            If แสดงสีตามรายชื่อ Then
                ' Sheets whose typename matches com_use are drawn in blue.
                If com_use.Text = rs.Tables(0).Rows(i).Item("typename") Then ListView2.Items(i).ForeColor = Color.Blue
            End If
        Next

        ISbuSy = True
        ' Keeps row 0 and the last row. For example, 10 rows lose 8, and after the five AddItem
        ' calls 7 rows remain.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)

        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)
        ISbuSy = False
        Button1_Click(Nothing, Nothing)
        keychange = True
        SUM()
        Timer2.Enabled = True

    End Sub

    Sub selectLastRow()
        If STOP_GO Then Exit Sub
        If NotGOTO Then
            NotGOTO = False
            Exit Sub

        End If
        ' Walks up from the bottom while column 1 is empty, so k ends on the topmost row of that
        ' empty run. If the last row has text, k stays 0, and a failed select is swallowed.
        Dim LastRow As Integer = DG.Rows.Count - 1
        Dim k As Integer = 0
        For e As Integer = 0 To LastRow
            If DG.Item(LastRow - e, 1) = "" Then
                k = LastRow - e
            Else
                Exit For
            End If

        Next
        Try
            DG.Select(k, 1)
            DG.ShowCell(k, 1)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        If ListView2.SelectedItems.Count Then
            CHK_แทรก()
            For i As Integer = 0 To ListView2.Items.Count - 1
                ListView2.Items(i).BackColor = Color.Honeydew
            Next
            ListView2.SelectedItems(0).BackColor = Color.LightPink
            TextBoxX2.Text = ListView2.SelectedItems(0).SubItems(0).Text
            ' When the sheet's typename differs from com_use, the warning panel is shown and
            ' TimerGoTORows is not started. Only a matching sheet triggers the jump to rows.
            If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
                PanelEx4.Visible = True
                PanelEx4.Text = "คุณได้เลือกรายชื่อ " & ListView2.SelectedItems(0).SubItems(1).Text & " | แต่โปรแกรมเลือกรายชื่อ "
                If program_login_mode = "Local" Then PanelEx4.Text &= "(ระบบทำงานแบบ Local Mode)"
                แผ่นที่ = ListView2.SelectedItems(0).SubItems(0).Text
                SEARCH_COM = ListView2.SelectedItems(0).SubItems(1).Text
                ' The sheet number is handed to the sound timer before the sheet loads.
                Sound_Arr = แผ่นที่
                TimerPlaySoundArray.Enabled = True
                LOADแผ่น()
            Else
                PanelEx4.Visible = False
                แผ่นที่ = ListView2.SelectedItems(0).SubItems(0).Text
                SEARCH_COM = ListView2.SelectedItems(0).SubItems(1).Text
                Sound_Arr = แผ่นที่
                TimerPlaySoundArray.Enabled = True
                LOADแผ่น()
                TimerGoTORows.Enabled = True
            End If

        End If

    End Sub

End Class
