' Fills the customer list and reloads the betting grid from the database table named in com_use,
' then reacts to grid drawing, key presses and a clock timer. loadcust lists either the customers
' matching up to ten person codes or every customer, and colors blue those whose แสดง column
' equals com_use.Text. Loaddata copies the table's rows into data_local.DataInDB in runing order
' and calls SUM. It then trims DG back to row 0, adds five blank rows and ends with
' searchLastMode, keeping ISbuSy True until just before that call. Loaddata_only performs just the
' copy step, and the owner-draw handler recolors Button1 whenever a cell holds one of the UP,
' DOWN, TOD or GROUP markers.
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "มาตรฐาน"

#End Region

#Region "Load Data"
    Public Sub loadcust()
        Dim ds As DataSet
        Dim sql As String
        ' When the first code is empty, the Else branch lists every customer, and codes 2 to 10
        ' are read only inside this branch. Quotes are doubled before each code is embedded, so
        ' codes "A" and "B" give "เบอร์คน='A' OR เบอร์คน='B'".
        If รหัสบุคคลแสดง <> "" Then
            sql = "เบอร์คน='" & Replace(รหัสบุคคลแสดง, "'", "''") & "'"
            If รหัสบุคคลแสดง2 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง2, "'", "''") & "'"
            If รหัสบุคคลแสดง3 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง3, "'", "''") & "'"
            If รหัสบุคคลแสดง4 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง4, "'", "''") & "'"
            If รหัสบุคคลแสดง5 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง5, "'", "''") & "'"
            If รหัสบุคคลแสดง6 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง6, "'", "''") & "'"
            If รหัสบุคคลแสดง7 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง7, "'", "''") & "'"
            If รหัสบุคคลแสดง8 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง8, "'", "''") & "'"
            If รหัสบุคคลแสดง9 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง9, "'", "''") & "'"
            If รหัสบุคคลแสดง10 <> "" Then sql = sql & " OR เบอร์คน='" & Replace(รหัสบุคคลแสดง10, "'", "''") & "'"
            ' The parentheses keep the whole OR chain under the แสดง='1' condition, so only rows
            ' with that flag match any code.
            ds = connect("SELECT รหัสบุคคล,ชื่อบุคคล,แสดงสี FROM cust where แสดง='1' AND (" & sql & ")")

            ' ds2 stays Nothing unless coloring is on, and the inner loop below reads it only
            ' under the same flag.
            Dim ds2 As DataSet = Nothing
            If แสดงสีตามรายชื่อ = True Then
                ds2 = connect("SELECT รหัสบุคคล,ชื่อบุคคล FROM cust where แสดง='" & Replace(com_use.Text, "'", "''") & "'")
            End If
            ListView1.Items.Clear()
            ' Items are added in row order, so index i in ListView1 always refers to row i of ds.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ListView1.Items.Add(ds.Tables(0).Rows(i).Item("รหัสบุคคล"))
                ListView1.Items(i).SubItems.Add(ds.Tables(0).Rows(i).Item("ชื่อบุคคล"))
                If แสดงสีตามรายชื่อ = True Then
                    ' Each customer is compared with every row of ds2, so the work grows with the
                    ' product of the two row counts.
                    For x As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                        If ds2.Tables(0).Rows(x).Item("รหัสบุคคล") = ds.Tables(0).Rows(i).Item("รหัสบุคคล") Then
                            ListView1.Items(i).ForeColor = Color.Blue
                        End If
                    Next
                End If
            Next
            ' If no code matches, the form closes after the error, and the message names only the
            ' first code.
            If ListView1.Items.Count = 0 Then
                MessageBox.Show("ไม่พบบุคคล ""   " & รหัสบุคคลแสดง & "    ""ในระบบ", "LottoAnalyze", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        Else
            ' Unlike the filtered branch, ds2 is queried here even when coloring is off.
            Dim ds_All As DataSet = connect("SELECT รหัสบุคคล,ชื่อบุคคล FROM cust")
            Dim ds2 As DataSet = connect("SELECT รหัสบุคคล,ชื่อบุคคล FROM cust where แสดง='" & Replace(com_use.Text, "'", "''") & "'")
            ListView1.Items.Clear()
            ' BeginUpdate and EndUpdate suspend redrawing while the full customer list is filled.
            ListView1.BeginUpdate()
            For i As Integer = 0 To ds_All.Tables(0).Rows.Count - 1
                ListView1.Items.Add(ds_All.Tables(0).Rows(i).Item("รหัสบุคคล"))
                ListView1.Items(i).SubItems.Add(ds_All.Tables(0).Rows(i).Item("ชื่อบุคคล"))
                If แสดงสีตามรายชื่อ = True Then
                    For x As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                        If ds2.Tables(0).Rows(x).Item("รหัสบุคคล") = ds_All.Tables(0).Rows(i).Item("รหัสบุคคล") Then
                            ListView1.Items(i).ForeColor = Color.Blue
                        End If
                    Next
                End If
            Next
            ListView1.EndUpdate()
        End If

    End Sub
    Sub SET_CUST_color()
        ' With coloring on, it marks the first ListView1 item whose code equals รหัสบุคคล and
        ' every ListView2 item whose second column equals com_use.Text.
        If แสดงสีตามรายชื่อ = False Then Exit Sub
        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text = รหัสบุคคล Then
                ListView1.Items(i).ForeColor = Color.Blue
                Exit For
            End If
        Next

        For i As Integer = 0 To ListView2.Items.Count - 1
            If ListView2.Items(i).SubItems(1).Text = com_use.Text Then
                ListView2.Items(i).ForeColor = Color.Blue
            End If
        Next

    End Sub

    Public Sub Loaddata()
        ' If anything below throws before the end, ISbuSy stays True.
        ISbuSy = True

        IS_INSERT = False

        data_local.DataInDB.Rows.Clear()
        ' The table name is taken directly from com_use.Text without quoting, and rows arrive in
        ' ascending runing order.
        Dim ds As DataSet = connect("Select * from " & com_use.Text & " order by runing asc")
        Dim dgg As String = ""
        Dim c1 As Integer = 1

        DG.BeginUpdate()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Line feeds are stripped from POSE and bau here, and status is passed twice, once raw
            ' and once as text.
            data_local.DataInDB.AddDataInDBRow(ds.Tables(0).Rows(i).Item("runing"), ds.Tables(0).Rows(i).Item("POSE").ToString.Replace(vbLf, ""), ds.Tables(0).Rows(i).Item("BUY"), ds.Tables(0).Rows(i).Item("bau").ToString.Replace(vbLf, ""), ds.Tables(0).Rows(i).Item("BUY_FROM"), ds.Tables(0).Rows(i).Item("NUMBER"), ds.Tables(0).Rows(i).Item("รหัสบุคคล"), ds.Tables(0).Rows(i).Item("rate"), ds.Tables(0).Rows(i).Item("status"), ds.Tables(0).Rows(i).Item("status").ToString, ds.Tables(0).Rows(i).Item("lastupdate"))
        Next i
        DG.EndUpdate()

        keychange = True
        SUM()

        ' The bound is read once: one pass for each row below row 0, which is never removed, and
        ' each pass drops the row just below it.
        For i As Integer = 1 To DG.Rows.Count - 1
            DG.RemoveItem(1)
        Next

        ' These five blank rows follow row 0, and DG.Select(1, 1) places the cursor on the first
        ' of them.
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")

        DG.Select(1, 1)
        ListView2.Items.Clear()
        ISbuSy = False
        searchLastMode()
    End Sub

    Sub Loaddata_only()

        IS_INSERT = False

        data_local.DataInDB.Rows.Clear()
        Dim ds As DataSet = connect("Select * from " & com_use.Text & " order by runing asc")

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Unlike Loaddata, POSE and bau keep their line feeds here, and DG, ISbuSy and
            ' ListView2 are left untouched.
            data_local.DataInDB.AddDataInDBRow(ds.Tables(0).Rows(i).Item("runing"), ds.Tables(0).Rows(i).Item("POSE"), ds.Tables(0).Rows(i).Item("BUY"), ds.Tables(0).Rows(i).Item("bau"), ds.Tables(0).Rows(i).Item("BUY_FROM"), ds.Tables(0).Rows(i).Item("NUMBER"), ds.Tables(0).Rows(i).Item("รหัสบุคคล"), ds.Tables(0).Rows(i).Item("rate"), ds.Tables(0).Rows(i).Item("status"), ds.Tables(0).Rows(i).Item("status").ToString, ds.Tables(0).Rows(i).Item("lastupdate"))
        Next i

    End Sub

#End Region
#Region "Women Console/father"

    Private Sub dg_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles DG.OwnerDrawCell
        Dim ans As Boolean = False

        ' Each check compares the whole cell text with one marker. Because later cells overwrite
        ' earlier ones, Button1 keeps the colors of the most recently drawn cell that held a
        ' marker.
        If CStr(DG(e.Row, e.Col)) = UP Then
            e.Style = DG.Styles(UP)
            Button1.BackColor = Color.Yellow
            Button1.ForeColor = Color.Black
            ans = True
        End If

        If CStr(DG(e.Row, e.Col)) = DOWN Then
            e.Style = DG.Styles(DOWN)
            Button1.BackColor = Color.LightGreen
            Button1.ForeColor = Color.Black
            ans = True
        End If

        If CStr(DG(e.Row, e.Col)) = TOD Then
            e.Style = DG.Styles(TOD)
            Button1.BackColor = Color.LightPink
            Button1.ForeColor = Color.Black
            ans = True
        End If

        If CStr(DG(e.Row, e.Col)) = GROUP Then
            e.Style = DG.Styles(GROUP)
            Button1.BackColor = Color.Blue
            Button1.ForeColor = Color.White
            ans = True
        End If

    End Sub


    Private Sub _flex_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles DG.KeyPress
        ' Enter is swallowed so the grid does not handle it, and it runs searchLastMode instead.
        If e.KeyChar = vbCr Then
            e.Handled = True

            searchLastMode()
        End If
    End Sub

    Private Sub DG_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.StartEdit
        ' Any edit is ended as soon as it starts, so grid cells cannot be typed into directly.
        DG.FinishEditing()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' "hh" gives a 12-hour clock, shown in Ltime while PanelEx2 is visible and otherwise in
        ' Label39 with two trailing spaces.
        If PanelEx2.Visible = True Then
            Ltime.Text = Format(DateTime.Now, "hh:mm:ss")
        Else
            Label39.Text = Format(DateTime.Now, "hh:mm:ss") & "  "
        End If
    End Sub
#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A new blank row is appended only when column 1 of the row above the cursor holds none of
        ' the four markers; searchLastMode runs in both cases.
        If DG(DG.Row - 1, 1) = UP Or DG(DG.Row - 1, 1) = TOD Or DG(DG.Row - 1, 1) = DOWN Or DG(DG.Row - 1, 1) = GROUP Then
        Else
            DG.AddItem("")
        End If
        searchLastMode()
    End Sub

End Class
