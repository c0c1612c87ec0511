' Lists customers from the database and loads the bet rows for the product chosen in com_use, then
' prepares the grid DG for entry. loadcust fills ListView1 and colours in blue the customers whose
' type matches com_use.Text. Loaddata copies bet_customer rows into data_local.DataInDB, calls
' SUM, resets DG to blank rows and then calls searchLastMode. ISbuSy is true while Loaddata
' rebuilds. Cell drawing in DG applies a style per cell value UP, DOWN, TOD or GROUP and recolours
' Button1. Pressing Enter in the grid and clicking Button1 both end in searchLastMode.
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports System.Media
Imports DevComponents.DotNetBar
Imports System.Net.Mail

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "สี"
#End Region

    ''' <summary>
    ''' Builds ListView1 from one of two queries, chosen by whether รหัสบุคคลแสดง holds a filter.
    ''' </summary>
    Public Sub loadcust()

        ' Filters 2 to 10 are only appended as OR clauses, so they have no effect unless the first
        ' one is set.
        If รหัสบุคคลแสดง <> "" Then

            ' Quotes are doubled before the value is embedded, and the % on both sides matches
            ' substrings, so a filter "A1" also matches "XA12".
            Dim sql_bb As String = " Where  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง, "'", "''") & "%'"
            If รหัสบุคคลแสดง2 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง2, "'", "''") & "%'"
            If รหัสบุคคลแสดง3 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง3, "'", "''") & "%'"
            If รหัสบุคคลแสดง4 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง4, "'", "''") & "%'"
            If รหัสบุคคลแสดง5 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง5, "'", "''") & "%'"
            If รหัสบุคคลแสดง6 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง6, "'", "''") & "%'"
            If รหัสบุคคลแสดง7 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง7, "'", "''") & "%'"
            If รหัสบุคคลแสดง8 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง8, "'", "''") & "%'"
            If รหัสบุคคลแสดง9 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง9, "'", "''") & "%'"
            If รหัสบุคคลแสดง10 <> "" Then sql_bb += " or  customers.รหัสบุคคล like '%" & Replace(รหัสบุคคลแสดง10, "'", "''") & "%'"




            ' Starting from bet_customer lists only customers who have bet rows, and distinct
            ' collapses their repeats. The WHERE on customers columns drops bet rows with no
            ' matching customer.
            Dim x_cus As System.Data.DataSet = connect("SELECT distinct customers.รหัสบุคคล FROM  bet_customer left join customers on bet_customer.cus_id=customers.รหัสบุคคล " & sql_bb & " ")
            Dim ds_cus1 As System.Data.DataSet = Nothing
            ' ds_cus1 stays Nothing when colouring is off, and the loop below reads it only under
            ' the same flag.
            If แสดงสีตามรายชื่อ = True Then ds_cus1 = connect("  select รหัสบุคคล from customers where Active=0 and custype='" & Replace(com_use.Text, "'", "''") & "'")

            ListView1.Items.Clear()

            For X0 As Integer = 0 To x_cus.Tables(0).Rows.Count - 1


                ' The ID goes into both the item text and an added subitem, and X0 stays equal to
                ' the new item's index because the list was cleared first.
                ListView1.Items().Add(x_cus.Tables(0).Rows(X0).Item("รหัสบุคคล"))
                ListView1.Items(X0).SubItems().Add(x_cus.Tables(0).Rows(X0).Item("รหัสบุคคล"))

                If แสดงสีตามรายชื่อ = True Then
                    ' Each listed customer is compared with every row of its type. A match turns
                    ' the item blue.
                    For ioin2 As Integer = 0 To ds_cus1.Tables(0).Rows.Count - 1
                        If ds_cus1.Tables(0).Rows(ioin2).Item("รหัสบุคคล") = x_cus.Tables(0).Rows(X0).Item("รหัสบุคคล") Then


                            ListView1.Items(X0).ForeColor = Color.Blue


                        End If
                    Next
                End If
            Next

            ' With no matching customer the form shows an error and closes itself.
            If ListView1.Items.Count = 0 Then
                MessageBox.Show("ไม่พบ ชื่อเจ้ามือ ที่ใช้ประกาศในโปรแกรม " & รหัสบุคคลแสดง & " ให้ท่านไป บันทึก ประกาศ ชื่อเจ้ามือก่อน", "ข้อมูลผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

        Else

            ' Without a filter every customer with Active=0 is listed, and the coloured set is
            ' always queried here.
            Dim x_cus As System.Data.DataSet = connect("SELECT รหัสบุคคล FROM  customers where Active=0")
            Dim ds_cus1 As System.Data.DataSet = connect("  select รหัสบุคคล from customers where Active=0 and custype='" & Replace(com_use.Text, "'", "''") & "'")
            ListView1.Items.Clear()
            ' BeginUpdate and EndUpdate hold back redrawing while the rows are added.
            ListView1.BeginUpdate()
            For X0 As Integer = 0 To x_cus.Tables(0).Rows.Count - 1

                ListView1.Items().Add(x_cus.Tables(0).Rows(X0).Item("รหัสบุคคล"))
                ListView1.Items(X0).SubItems().Add(x_cus.Tables(0).Rows(X0).Item("รหัสบุคคล"))
                If แสดงสีตามรายชื่อ = True Then
                    For ioin2 As Integer = 0 To ds_cus1.Tables(0).Rows.Count - 1
                        If ds_cus1.Tables(0).Rows(ioin2).Item("รหัสบุคคล") = x_cus.Tables(0).Rows(X0).Item("รหัสบุคคล") Then


                            ListView1.Items(X0).ForeColor = Color.Blue


                        End If
                    Next
                End If
            Next


            ListView1.EndUpdate()
        End If

    End Sub
    ''' <summary>
    ''' Marks in blue the first ListView1 item whose text equals รหัสบุคคล and every ListView2 item
    ''' whose second column equals com_use.Text.
    ''' </summary>
    Public Sub SET_CUST_color()
        If แสดงสีตามรายชื่อ = False Then Exit Sub

        For X1 As Integer = 0 To ListView1.Items.Count - 1

            If ListView1.Items(X1).SubItems(0).Text = รหัสบุคคล Then


                ListView1.Items(X1).ForeColor = Color.Blue

                Exit For


            End If

        Next

        For X1 As Integer = 0 To ListView2.Items.Count - 1

            If ListView2.Items(X1).SubItems(1).Text = com_use.Text Then

                ListView2.Items(X1).ForeColor = Color.Blue


            End If
        Next
    End Sub
    ''' <summary>
    ''' Reloads the product's bets into DataInDB, totals them and resets the grid for a fresh entry.
    ''' </summary>
    Public Sub Loaddata()

        ISbuSy = True

        IS_INSERT = False
        ' Clearing first keeps a reload from duplicating rows.
        data_local.DataInDB.Rows.Clear()

        ' ORDER BY Pid keeps the rows in their stored order.
        Dim ds2 As System.Data.DataSet = connect("SELECT * FROM  bet_customer where flagproduct='" & Replace(com_use.Text, "'", "''") & "' ORDER BY Pid")


        Dim BET_TYPE As String = ""
        Dim NUM As Integer = 1

        DG.BeginUpdate()
        For X0 As Integer = 0 To ds2.Tables(0).Rows.Count - 1

            ' Spaces are stripped from numberplay and underplay, and the last field is always the
            ' literal "price".
            data_local.DataInDB.AddDataInDBRow(ds2.Tables(0).Rows(X0).Item("cus_id"), ds2.Tables(0).Rows(X0).Item("numberplay").ToString().Replace(" ", ""), ds2.Tables(0).Rows(X0).Item("typeplay"), ds2.Tables(0).Rows(X0).Item("underplay").ToString().Replace(" ", ""), ds2.Tables(0).Rows(X0).Item("abote"), ds2.Tables(0).Rows(X0).Item("a3up"), ds2.Tables(0).Rows(X0).Item("a3down"), ds2.Tables(0).Rows(X0).Item("a3tod"), ds2.Tables(0).Rows(X0).Item("a3gren"), ds2.Tables(0).Rows(X0).Item("man").ToString(), "price")

        Next
        DG.EndUpdate()

        ' keychange is set before SUM runs.
        keychange = True
        SUM()


        ' The bound is read once, so with 6 rows the loop runs 5 times, each time removing row 1,
        ' and leaves only row 0.
        For X0 As Integer = 0 To DG.Rows.Count - 2
            DG.RemoveItem(1)
        Next

        ' Five blank rows are added and the cursor is put at row 1, column 1.
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.Select(1, 1)

        ListView2.Items.Clear()
        ' ISbuSy is cleared before searchLastMode runs.
        ISbuSy = False
        Call searchLastMode()

    End Sub
    ''' <summary>
    ''' Refills DataInDB like Loaddata but keeps spaces in the numbers and leaves DG, the totals and
    ''' ISbuSy unchanged.
    ''' </summary>
    Public Sub Loaddata_only()
        IS_INSERT = False
        data_local.DataInDB.Rows.Clear()

        Dim ds2 As System.Data.DataSet = connect("SELECT * FROM  bet_customer where flagproduct='" & Replace(com_use.Text, "'", "''") & "' ORDER BY Pid")


        For X0 As Integer = 0 To ds2.Tables(0).Rows.Count - 1

            data_local.DataInDB.AddDataInDBRow(ds2.Tables(0).Rows(X0).Item("cus_id"), ds2.Tables(0).Rows(X0).Item("numberplay"), ds2.Tables(0).Rows(X0).Item("typeplay"), ds2.Tables(0).Rows(X0).Item("underplay"), ds2.Tables(0).Rows(X0).Item("abote"), ds2.Tables(0).Rows(X0).Item("a3up"), ds2.Tables(0).Rows(X0).Item("a3down"), ds2.Tables(0).Rows(X0).Item("a3tod"), ds2.Tables(0).Rows(X0).Item("a3gren"), ds2.Tables(0).Rows(X0).Item("man").ToString(), "price")

        Next


    End Sub


#Region "สี"
    ''' <summary>
    ''' The checks are independent, so when a cell's text equals one of the four markers that style
    ''' is used. Button1 takes the colour of the last matching cell drawn.
    ''' </summary>
    Private Sub dg_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles DG.OwnerDrawCell
        Dim changeStyle As Boolean
        changeStyle = False
        If CStr(DG(e.Row, e.Col)) = UP Then
            e.Style = DG.Styles(UP)

            Button1.BackColor = Color.Yellow
            Button1.ForeColor = Color.Black
            changeStyle = True

        End If

        If CStr(DG(e.Row, e.Col)) = DOWN Then
            e.Style = DG.Styles(DOWN)

            Button1.BackColor = Color.LightGreen
            Button1.ForeColor = Color.Black
            changeStyle = True

        End If

        If CStr(DG(e.Row, e.Col)) = TOD Then
            e.Style = DG.Styles(TOD)

            Button1.BackColor = Color.LightPink
            Button1.ForeColor = Color.Black
            changeStyle = True

        End If
        If CStr(DG(e.Row, e.Col)) = GROUP Then
            e.Style = DG.Styles(GROUP)
            Button1.BackColor = Color.Blue
            Button1.ForeColor = Color.White

            changeStyle = True
        End If

    End Sub
#End Region
    Private Sub _flex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DG.KeyPress
        ' Get the key pressed. Only interested in Enter key
        If CStr(e.KeyChar) = ChrW(Keys.Enter) Then

            ' Marking the key handled stops the grid's own Enter handling.
            e.Handled = True
            Call searchLastMode()
        End If
    End Sub

    Private Sub DG_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.StartEdit

        ' Editing is ended as soon as it starts.
        DG.FinishEditing()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' "hh" gives a 12-hour clock with no AM/PM marker.
        Ltime.Text = Format(Date.Now, "hh:mm:ss")
    End Sub


    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' A new blank row is added only when column 1 of the row above the cursor does not hold a
        ' marker.
        If DG(DG.Row - 1, 1) = UP Or _
            DG(DG.Row - 1, 1) = TOD Or _
            DG(DG.Row - 1, 1) = DOWN Or _
            DG(DG.Row - 1, 1) = GROUP Then

        Else
            DG.AddItem("")
        End If
        Call searchLastMode()

    End Sub

End Class
