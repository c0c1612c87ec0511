' Loads customer lists and saved bets for this form, and keeps the grid and status labels in step
' with them. Customer rows come from my_customer into ListView1, either for up to ten chosen IDs
' or for every customer. Rows whose name matches a customer with a non-empty value in the column
' named by com_use.Text are painted blue. Loaddata and Loaddata_only read lotto_buy rows for the
' same com_use.Text into data_local.DataInDB, and only Loaddata then resets the grid. Text pasted
' into SQL passes through SqlText, and column names pass through SqlIdentifier.
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Timers
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Escapes a value for a single-quoted MySQL literal with MySqlHelper.EscapeString; a Nothing
    ''' value is escaped as an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Wraps a column name in backticks and doubles any backtick inside it, so a`b becomes `a``b`;
    ''' Nothing gives the empty identifier ``.
    ''' </summary>
    Private Shared Function SqlIdentifier(ByVal name As String) As String
        Return "`" & If(name, "").Replace("`", "``") & "`"
    End Function

    ''' <summary>
    ''' Fills ListView1 with name, code and Cdec0_Limit of CUS_Bank, one row per customer, sorted by
    ''' CUS_Code.
    ''' </summary>
    Public Sub loadcust()


        debugSMS("(prc)LottoSP4.loadcust")

        Dim strQuery As String
        Dim data_cus As DataSet = Nothing
        Dim data_cus_Color As DataSet = Nothing
        Dim i As Integer
        ' "0" marks an unused slot. With IDs 5, 0 and 9 in the first three slots, the filter is
        ' CUS_ID='5' OR CUS_ID='9'. Slot 1 being "0" sends control to the load-everything branch,
        ' whatever the other slots hold.
        If รหัสบุคคลแสดง <> "0" Then
            strQuery = " CUS_ID='" & SqlText(รหัสบุคคลแสดง) & "' "
            If รหัสบุคคลแสดง2 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง2) & "' "
            End If
            If รหัสบุคคลแสดง3 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง3) & "' "
            End If
            If รหัสบุคคลแสดง4 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง4) & "' "
            End If
            If รหัสบุคคลแสดง5 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง5) & "' "
            End If
            If รหัสบุคคลแสดง6 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง6) & "' "
            End If
            If รหัสบุคคลแสดง7 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง7) & "' "
            End If
            If รหัสบุคคลแสดง8 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง8) & "' "
            End If
            If รหัสบุคคลแสดง9 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง9) & "' "
            End If
            If รหัสบุคคลแสดง10 <> "0" Then
                strQuery = strQuery & " OR CUS_ID='" & SqlText(รหัสบุคคลแสดง10) & "' "
            End If
            data_cus = connect(("Select CUS_ID,CUS_Name_Sname,CUS_Code,CUS_Bank,CUS_BankName from my_customer WHERE   " & strQuery & " ORDER BY CUS_Code ASC"))
            If แสดงสีตามรายชื่อ = True Then
                ' Lists the names of customers whose column named after com_use.Text is not empty.
                ' Only these names can turn a ListView1 row blue.
                data_cus_Color = connect(("Select CUS_Name_Sname from my_customer WHERE " & SqlIdentifier(com_use.Text) & " != '' ORDER BY CUS_Code ASC"))
            End If

            ListView1.Items.Clear()
            ' Items(i) addresses the row just added, which holds only because the list was cleared
            ' first.
            For i = 0 To data_cus.Tables(0).Rows.Count - 1
                With ListView1
                    .Items.Add(data_cus.Tables(0).Rows(i).Item("CUS_Name_Sname"))
                    .Items(i).SubItems.Add(data_cus.Tables(0).Rows(i).Item("CUS_Code"))
                    .Items(i).SubItems.Add(Cdec0_Limit(data_cus.Tables(0).Rows(i).Item("CUS_Bank")))
                    If แสดงสีตามรายชื่อ = True Then
                        For k As Integer = 0 To data_cus_Color.Tables(0).Rows.Count - 1
                            ' Each customer row is compared with every colour row, so the work
                            ' grows with the product of the two row counts.
                            If data_cus_Color.Tables(0).Rows(k).Item("CUS_Name_Sname") = data_cus.Tables(0).Rows(i).Item("CUS_Name_Sname") Then
                                .Items(i).ForeColor = Color.Blue
                            End If
                        Next
                    End If
                End With
            Next

            ' An empty result means none of the chosen IDs exist. The message names only the first
            ' slot, and the form closes.
            If ListView1.Items.Count = 0 Then
                MessageBox.Show("กรุณาเพิ่มรายชื่อ รหัส : " & รหัสบุคคลแสดง & " ก่อน", "ตรวจสอบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        Else
            Dim data_cus2 As DataSet = connect(("Select CUS_ID,CUS_Name_Sname,CUS_Code,CUS_Bank from my_customer ORDER BY CUS_Code ASC"))
            ' This query runs even when colouring is off, but its result is only read when
            ' แสดงสีตามรายชื่อ is True.
            Dim data_cus_Color2 As DataSet = connect(("Select CUS_Name_Sname from my_customer WHERE " & SqlIdentifier(com_use.Text) & " != '' ORDER BY CUS_Code ASC"))

            Dim s As Integer
            ListView1.Items.Clear()
            ' Unlike the filtered branch, this one suspends ListView1 repainting while it may add
            ' many rows.
            ListView1.BeginUpdate()
            For i = 0 To data_cus2.Tables(0).Rows.Count - 1
                With ListView1
                    .Items.Add(data_cus2.Tables(0).Rows(i).Item("CUS_Name_Sname"))
                    .Items(i).SubItems.Add(data_cus2.Tables(0).Rows(i).Item("CUS_Code"))
                    .Items(i).SubItems.Add(Cdec0_Limit(data_cus2.Tables(0).Rows(i).Item("CUS_Bank")))
                    If แสดงสีตามรายชื่อ = True Then
                        For k As Integer = 0 To data_cus_Color2.Tables(0).Rows.Count - 1
                            If data_cus_Color2.Tables(0).Rows(k).Item("CUS_Name_Sname") = data_cus2.Tables(0).Rows(i).Item("CUS_Name_Sname") Then
                                .Items(i).ForeColor = Color.Blue
                            End If
                        Next
                    End If
                End With
            Next
            ListView1.EndUpdate()
        End If

    End Sub

    ''' <summary>
    ''' Does nothing unless colouring by name is on. It paints blue at most one ListView1 row, the
    ''' first whose item text equals รหัสบุคคล.
    ''' </summary>
    Sub SET_CUST_color()
        If แสดงสีตามรายชื่อ = False Then Exit Sub
        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text = รหัสบุคคล Then
                ListView1.Items(i).ForeColor = Color.Blue
                Exit For
            End If
        Next
        For i As Integer = 0 To ListView2.Items.Count - 1
            ' Every ListView2 row whose second column equals com_use.Text turns blue, not just the
            ' first.
            If ListView2.Items(i).SubItems(1).Text = com_use.Text Then
                ListView2.Items(i).ForeColor = Color.Blue
            End If
        Next
    End Sub


    ''' <summary>
    ''' Reloads the saved bets, recomputes totals and resets the grid to row 0 plus five blank rows.
    ''' </summary>
    Public Sub Loaddata()
        debugSMS("(prc)LottoSP4.Loaddata")
        ' ISbuSy stays True until the grid reset below is done.
        ISbuSy = True

        Dim data_Buy As DataSet
        Dim cus_ID As String
        Dim i As Integer

        IS_INSERT = False

        data_local.DataInDB.Rows.Clear()

        ' The bets that CHKROW saved in lotto_buy under this workstation, sorted by number.
        data_Buy = connect("SELECT * FROM lotto_buy WHERE user ='" & SqlText(com_use.Text) & "' ORDER BY number ASC")

        cus_ID = ""
        Dim index As Integer = 1
        DG.BeginUpdate()
        For i = 0 To data_Buy.Tables(0).Rows.Count - 1
            ' The columns go in the order in which CHKROW's AddDataInDBRow fills DataInDB.
            data_local.DataInDB.AddDataInDBRow(data_Buy.Tables(0).Rows(i).Item("number"), data_Buy.Tables(0).Rows(i).Item("price1"), data_Buy.Tables(0).Rows(i).Item("price2"), data_Buy.Tables(0).Rows(i).Item("price3"), data_Buy.Tables(0).Rows(i).Item("row_mode"), data_Buy.Tables(0).Rows(i).Item("user"), data_Buy.Tables(0).Rows(i).Item("pers_id"), data_Buy.Tables(0).Rows(i).Item("buy_phase"), data_Buy.Tables(0).Rows(i).Item("row_id"), data_Buy.Tables(0).Rows(i).Item("op"), "")
        Next
        DG.EndUpdate()

        'BackUP สำหรับการ insert row
        BackUpRows = data_local.DataInDB.Rows.Count

        keychange = True



        ' SUM runs only after DataInDB holds the reloaded rows and keychange is set.
        SUM()



        ' Row 1 is removed once for each row below row 0, so row 0 is never removed. Five blank
        ' rows are then added and the cursor goes to row 1, column 1.
        For i = 1 To DG.Rows.Count - 1
            ' VB evaluates the For bound once at the start. A grid of 4 rows runs i = 1 to 3,
            ' removing row 1 three times and leaving 1 row; adding five gives 6.
            DG.RemoveItem(1)

        Next
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        ' The cursor lands on the first blank row.
        DG.Select(1, 1)
        ListView2.Items.Clear()
        ISbuSy = False


        ' searchLastMode is called only after ISbuSy is cleared.
        searchLastMode()
    End Sub

    ''' <summary>
    ''' Refreshes only data_local.DataInDB from lotto_buy for the current com_use.Text.
    ''' </summary>
    Public Sub Loaddata_only()
        debugSMS("(prc)LottoSP4.Loaddata_only")

        Dim CUS_Code As String
        Dim data_Buy As DataSet
        Dim i As Integer

        IS_INSERT = False

        data_local.DataInDB.Rows.Clear()

        CUS_Code = com_use.Text

        data_Buy = connect("SELECT * FROM lotto_buy WHERE user ='" & SqlText(CUS_Code) & "' ORDER BY number ASC")

        For i = 0 To data_Buy.Tables(0).Rows.Count - 1
            ' Unlike Loaddata, this leaves the grid, BackUpRows and ISbuSy untouched.
            data_local.DataInDB.AddDataInDBRow(data_Buy.Tables(0).Rows(i).Item("number"), data_Buy.Tables(0).Rows(i).Item("price1"), data_Buy.Tables(0).Rows(i).Item("price2"), data_Buy.Tables(0).Rows(i).Item("price3"), data_Buy.Tables(0).Rows(i).Item("row_mode"), data_Buy.Tables(0).Rows(i).Item("user"), data_Buy.Tables(0).Rows(i).Item("pers_id"), data_Buy.Tables(0).Rows(i).Item("buy_phase"), data_Buy.Tables(0).Rows(i).Item("row_id"), data_Buy.Tables(0).Rows(i).Item("op"), "")
        Next

    End Sub


    ''' <summary>
    ''' Called for each cell paint. A cell whose text equals UP, DOWN, TOD or GROUP gets the grid
    ''' style of that name.
    ''' </summary>
    Private Sub dg_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles DG.OwnerDrawCell

        Dim isDrawn As Boolean = False
        ' Button1 is recoloured on every matching paint, so it ends with the colours of the last
        ' such cell painted.
        If CStr(DG(e.Row, e.Col)) = Me.UP Then
            e.Style = DG.Styles(Me.UP)
            Me.Button1.BackColor = Color.Yellow
            Me.Button1.ForeColor = Color.Black
            isDrawn = True
        End If
        If CStr(DG(e.Row, e.Col)) = Me.DOWN Then
            e.Style = DG.Styles(Me.DOWN)
            Me.Button1.BackColor = Color.LightGreen
            Me.Button1.ForeColor = Color.Black
            isDrawn = True
        End If
        If CStr(DG(e.Row, e.Col)) = Me.TOD Then
            e.Style = DG.Styles(Me.TOD)
            Me.Button1.BackColor = Color.LightPink
            Me.Button1.ForeColor = Color.Black
            isDrawn = True
        End If

        If CStr(DG(e.Row, e.Col)) = Me.GROUP Then
            e.Style = DG.Styles(Me.GROUP)
            Me.Button1.BackColor = Color.Blue
            Me.Button1.ForeColor = Color.White
            isDrawn = True
        End If


    End Sub

    Private Sub _flex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DG.KeyPress
        ' Escape is marked handled, so the grid does not process it, and searchLastMode runs
        ' instead.
        If CStr(e.KeyChar) = Chr(Keys.Escape) Then
            e.Handled = True
            searchLastMode()
        End If
    End Sub
    Private Sub DG_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.StartEdit
        ' Each edit is told to finish as soon as it starts.
        DG.FinishEditing()
    End Sub



    ''' <summary>
    ''' On each tick, shows the clock in Ltime when PanelEx2 is visible, otherwise in Label39 before
    ''' the printer caption.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerเวลา.Tick
        If PanelEx2.Visible = True Then
            Ltime.Text = Format(Date.Now, "HH:mm:ss")
        Else
            Label39.Text = Format(Date.Now, "HH:mm:ss") & " " & "  เครื่องพิมพ์ : "
        End If

        LabelselectNo.Text = รหัสบุคคล
        LabelselectNanr.Text = ชื่อบุคคล
        LabelselectPage.Text = แผ่นที่

        ' Both print buttons follow แผ่นที่: enabled when it is non-empty, disabled when it is
        ' empty. They change only on the next tick after แผ่นที่ does.
        If แผ่นที่ <> "" Then
            ButtonPrintA4.Enabled = True
            ButtonPrintSlip.Enabled = True
        Else
            ButtonPrintA4.Enabled = False
            ButtonPrintSlip.Enabled = False
        End If
    End Sub


#Region "กำหนดค่าสี"
#End Region

#Region "ตัวแปรใหม่"




#End Region

End Class
