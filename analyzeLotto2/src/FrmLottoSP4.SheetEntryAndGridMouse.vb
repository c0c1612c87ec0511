' Handles entry on the lotto sheet form: picking a customer in ListView1, picking or creating a
' page in ListView2 from TextBoxX2, and inserting or deleting grid rows through DG's Ins and Del
' columns. Picking a customer sets รหัสบุคคล, clears the current page and refills ListView2
' through LOADแผ่นลูกค้า. Entering a page number sets แผ่นที่ and SEARCH_COM, then calls LOADแผ่น.
' Pressing Enter sets ssshowErr before focus leaves, so the LostFocus handler validates with
' messages shown and then clears the flag. Mouse-enter events on DG store SELECTROW and SELECTMODE
' for the click handler, and SQL text literals have their single quotes doubled.
Imports System.Management
Imports System.Threading
Imports System.ServiceProcess
Imports ADODB
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Application.ProductName, used as the caption of this form's message boxes.
    ''' </summary>
    Private ReadOnly program As String = Application.ProductName

#Region "frmlosp4 3"
#Region "กรอกอย่างง่าย"
#Region "กรอกอย่างง่าย"

#Region "Event"
    Private Sub TextBoxX2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX2.KeyDown

        If e.KeyData = Keys.Enter Then
            ' Moving focus off TextBoxX2 fires its LostFocus handler. Setting ssshowErr first
            ' makes Enterแผ่น report an empty page number there.
            ssshowErr = True
            ListView2.Focus()
            Exit Sub

        End If

        Dim key As String = ""

        ' Top-row digits and keypad digits map to the same character, and both period keys map to
        ' "."; any other key leaves key empty and plays nothing.
        If e.KeyData = Keys.D1 Or e.KeyData = Keys.NumPad1 Then
            key = "1"
        ElseIf e.KeyData = Keys.D2 Or e.KeyData = Keys.NumPad2 Then
            key = "2"
        ElseIf e.KeyData = Keys.D3 Or e.KeyData = Keys.NumPad3 Then
            key = "3"
        ElseIf e.KeyData = Keys.D4 Or e.KeyData = Keys.NumPad4 Then
            key = "4"
        ElseIf e.KeyData = Keys.D5 Or e.KeyData = Keys.NumPad5 Then
            key = "5"
        ElseIf e.KeyData = Keys.D6 Or e.KeyData = Keys.NumPad6 Then
            key = "6"
        ElseIf e.KeyData = Keys.D7 Or e.KeyData = Keys.NumPad7 Then
            key = "7"
        ElseIf e.KeyData = Keys.D8 Or e.KeyData = Keys.NumPad8 Then
            key = "8"
        ElseIf e.KeyData = Keys.D9 Or e.KeyData = Keys.NumPad9 Then
            key = "9"
        ElseIf e.KeyData = Keys.D0 Or e.KeyData = Keys.NumPad0 Then
            key = "0"
        ElseIf e.KeyData = Keys.OemPeriod Or e.KeyData = Keys.Decimal Then
            key = "."
        End If
        If key <> "" Then
            ' The character goes into the shared field n before StartThreadSound is called.
            n = key
            StartThreadSound()
        End If
    End Sub

#End Region

#End Region
#End Region
#End Region

#Region "Declare Var"


    ' Get Chang Focus




#End Region

#Region "ลดความซ้ำซ้อน2"
    Private Sub TextBoxX2_LostFocus(sender As Object, e As EventArgs) Handles TextBoxX1.LostFocus, TextBoxX2.LostFocus
        ' For the customer box, a non-empty code that differs from LastCust is processed.
        ' ssshowErr is cleared even when nothing ran.
        If sender Is TextBoxX1 Then
            If TextBoxX1.Text <> "" Then
                If LastCust <> TextBoxX1.Text Then
                    Enterรหัส(ssshowErr)
                End If
            End If
            ssshowErr = False
        End If
        If sender Is TextBoxX2 Then
            ' A page is only processed once a customer code is present. An empty page box still
            ' calls Enterแผ่น, so the missing-page message can appear when ssshowErr is set.
            If TextBoxX1.Text <> "" Then
                If TextBoxX2.Text = "" Or LastPage <> TextBoxX2.Text Then
                    Enterแผ่น(ssshowErr)
                End If
                ssshowErr = False
            End If
        End If

        TextBoxX1.Text = Trim(Me.TextBoxX1.Text)
        If sender Is TextBoxX1 Then
            ' When ISfocus is set, the box text is put back to the current รหัสบุคคล or แผ่นที่
            ' and the flag is cleared.
            If ISfocus = True Then
                TextBoxX1.Text = รหัสบุคคล
                ISfocus = False
            End If
        End If
        If sender Is TextBoxX2 Then
            If ISfocus = True Then
                TextBoxX2.Text = แผ่นที่
                ISfocus = False
            End If
        End If

        CHK_แทรก()

    End Sub


#End Region
    ''' <summary>
    ''' Only called for a page that was missing from ListView2. If Po already holds rows for that
    ''' customer, page and com_use value, the list and the database disagree, so the user is warned.
    ''' </summary>
    Public Sub CHK_PAGE()
        Dim Dataab As DataSet
        Dataab = connect("Select * from Po where CUSTNO='" & Replace(รหัสบุคคล, "'", "''") & "' and PAGENO='" & Replace(แผ่นที่, "'", "''") & "' and COL_Sell='" & Replace(com_use.Text, "'", "''") & "'")
        If Dataab.Tables(0).Rows.Count <> 0 Then
            MessageBox.Show("ข้อมูลไม่ถูกกับโปรแกรม เรียกปิดไฟโปรแกรมรอสักครู่ แล้ว ขอเข้าอีกครั้ง", program, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Rejects text that is not numeric or that starts or ends with a dot. For example, "12"
    ''' passes, while ".5" and "5." fail. An empty box only shows a message when showErr is True.
    ''' </summary>
    Public Sub Enterแผ่น(Optional ByVal showErr As Boolean = False)
        If TextBoxX2.Text = "" Then
            If showErr Then
                MessageBox.Show("กรุณากรอกแผ่นที่")
            End If
        ElseIf Not IsNumeric(TextBoxX2.Text) Then
            MessageBox.Show("กรุณากรอกแผ่นที่เป็นตัวเลข")
            TextBoxX2.Focus()
        ElseIf TextBoxX2.Text.IndexOf(".") = 0 Then
            MessageBox.Show("กรุณากรอกแผ่นที่เป็นตัวเลข")
            TextBoxX2.Focus()
        ElseIf TextBoxX2.Text.IndexOf(".") = TextBoxX2.Text.Length - 1 Then
            MessageBox.Show("กรุณากรอกแผ่นที่เป็นตัวเลข")
            TextBoxX2.Focus()
        Else
            PanelEx4.Visible = False
            Panel_กรอกอย่างง่าย.Enabled = True
            CHK_แทรก()
            Dim found As Boolean = False
            ' Looks for a ListView2 item whose page text and sell column both match. The match is
            ' coloured Cyan, every other item LightSkyBlue, and the list is scrolled to it.
            For i As Integer = 0 To ListView2.Items.Count - 1
                If ListView2.Items(i).SubItems(0).Text = TextBoxX2.Text And ListView2.Items(i).SubItems(1).Text = com_use.Text Then
                    found = True
                    แผ่นที่ = ListView2.Items(i).SubItems(0).Text
                    SEARCH_COM = ListView2.Items(i).SubItems(1).Text
                    For j As Integer = 0 To ListView2.Items.Count - 1
                        ListView2.Items(j).BackColor = Color.LightSkyBlue
                    Next
                    ListView2.Items(i).BackColor = Color.Cyan
                    Try
                        ListView2.EnsureVisible(i)
                    Catch ex As Exception
                    End Try
                    Exit For
                End If
            Next
            ' No match means a new page. It is appended to ListView2 with the current com_use
            ' value and checked against Po before loading.
            If Not found Then
                For s As Integer = 0 To ListView2.Items.Count - 1
                    ListView2.Items(s).BackColor = Color.LightSkyBlue
                Next
                With ListView2
                    .Items.Add(TextBoxX2.Text)
                    .Items(.Items.Count - 1).SubItems.Add(com_use.Text)
                    .Items(.Items.Count - 1).BackColor = Color.Cyan
                End With
                ไปที่แผ่นสุดท้าย()
                แผ่นที่ = TextBoxX2.Text
                SEARCH_COM = com_use.Text
                CHK_PAGE()
                LOADแผ่น()
                DG.Focus()
                TimerGoTORows.Enabled = True
            Else
                LOADแผ่น()
                DG.Focus()
                TimerGoTORows.Enabled = True
            End If
            ' When the simple entry panel is showing, the row-jump timer started above is turned
            ' off again and focus goes to Tnum instead of DG.
            If Panel_กรอกอย่างง่าย.Visible Then
                TimerGoTORows.Enabled = False
                Tnum.Focus()
            End If
            SET_CUST_color()
        End If
    End Sub

#Region "แป้นREye"

#End Region
#Region "การปรับเมาส์บนตาราง"

    ''' <summary>
    ''' Records the row and mode only while the pointer is over a cell reading "Ins" in column 7 or
    ''' "Del" in column 8. Any other cell in those columns clears the selection, so a click acts
    ''' only on those cells.
    ''' </summary>
    Private Sub DG_MouseEnterCell(sender As Object, e As RowColEventArgs) Handles DG.MouseEnterCell

        If e.Col = 7 Then
            If CStr(DG.Item(e.Row, 7)) = "Ins" Then

                SELECTROW = e.Row
                SELECTMODE = "Ins"


            Else

                SELECTROW = 0
                SELECTMODE = ""

            End If
        End If
        If e.Col = 8 Then
            If CStr(DG.Item(e.Row, 8)) = "Del" Then

                SELECTROW = e.Row
                SELECTMODE = "Del"


            Else

                SELECTROW = 0
                SELECTMODE = ""

            End If
        End If

    End Sub

    Private Sub DG_MouseLeaveCell(sender As Object, e As RowColEventArgs) Handles DG.MouseLeaveCell

        SELECTROW = 0
        SELECTMODE = ""

    End Sub
    Private Sub DG_MouseClick(sender As Object, e As MouseEventArgs) Handles DG.MouseClick

        ' Non-staff logins are blocked from editing while Server_STATUS is "Open".
        If Server_STATUS = "Open" And program_login_mode <> "iamstaff" Then
            MessageBox.Show("ขณะนี้ปิดการเปิด WINBILL " & "วิน", program, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End If


        If SELECTMODE = "Del" Then
            Dim A As Integer = SELECTROW
            If System.Windows.Forms.DialogResult.Yes = MessageBox.Show("คุณต้องการลบโต๊ดท่านี้ หรือไม่ ?" & DG.Item(A, 1) & DG.Item(A, 2) & DG.Item(A, 3) & DG.Item(A, 4) & DG.Item(A, 5) & " หรือไม่ ?", "Del", MessageBoxButtons.YesNo) Then
                ' The row is removed from Po by its num_no in column 6, limited to the current
                ' customer and com_use value. Rows with the same num_no are then removed from the
                ' local DataInDB table so both copies match.
                connect("delete from Po where num_no='" & Replace(Convert.ToString(DG.Item(A, 6)), "'", "''") & "' and CUSTNO='" & Replace(รหัสบุคคล, "'", "''") & "' and COL_Sell = '" & Replace(com_use.Text, "'", "''") & "'")

                Dim Rows() As DataRow = data_local.DataInDB.Select("num_no='" & Replace(Convert.ToString(DG.Item(A, 6)), "'", "''") & "'")
                If Not Rows Is Nothing AndAlso Rows.Length > 0 Then
                    For B As Integer = 0 To Rows.Length - 1
                        Rows(B).Delete()
                    Next
                    data_local.DataInDB.AcceptChanges()
                End If
                DG.RemoveItem(A)

                ' Counts fully blank rows (columns 1 to 6 empty) from row 1 onward and tops the
                ' grid up to at least six. For example, two blank rows leads to four rows being
                ' added.
                Dim NUM_CHK As Integer = 0
                For n As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(n, 1) = "" And DG.Item(n, 2) = "" And DG.Item(n, 3) = "" And DG.Item(n, 4) = "" And DG.Item(n, 5) = "" And DG.Item(n, 6) = "" Then
                        NUM_CHK += 1


                    End If

                Next


                If NUM_CHK < 6 Then
                    DG.Rows.Add(6 - NUM_CHK)
                End If

                keychange = True

                SUM()
            End If

        ElseIf SELECTMODE = "Ins" Then
            Dim A As Integer = SELECTROW

            ' AddItem inserts an empty row at index A and pushes the clicked row down. Column 1 is
            ' preset to "0" and selected for editing.
            DG.Select(A + 1, 1)
            DG.AddItem("", A)
            IS_INSERT = True
            DG.Item(A, 1) = "0"
            DG.Select(A, 1)

            ' Sends the Alt+Down keystroke, the standard Windows key for dropping down a list, to
            ' the focused control.
            SendKeys.Send("%{down}")

        End If


    End Sub




#End Region


#Region " listview2 แผ่น"




#End Region

    Private Sub ListView1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick
        If ListView1.SelectedItems.Count <> 0 Then

            ' With only one customer listed, clicking it again does not change the selection, so
            ' SelectedIndexChanged does not fire. This repeats the load that handler does, except
            ' that ListView2 is not cleared first.
            If ListView1.Items.Count = 1 Then
                CHK_แทรก()

                For n As Integer = 0 To ListView1.Items.Count - 1

                    ListView1.Items(n).BackColor = Color.LightSkyBlue


                Next
                ListView1.SelectedItems(0).BackColor = Color.Cyan

                รหัสบุคคล = ListView1.SelectedItems(0).SubItems(0).Text
                typecsutid = ListView1.SelectedItems(0).SubItems(0).Text
                typecsutname = ListView1.SelectedItems(0).SubItems(1).Text
                TextBoxX1.Text = ListView1.SelectedItems(0).SubItems(0).Text
                TextBoxX2.Text = ""
                checkชื่อ()
                แผ่นที่ = ""
                SEARCH_COM = ""
                LOADแผ่นลูกค้า()

            End If
        End If


    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count <> 0 Then


            CHK_แทรก()
            For n As Integer = 0 To ListView1.Items.Count - 1

                ListView1.Items(n).BackColor = Color.LightSkyBlue


            Next
            ' Only the first selected item is used. Its code and name go into the shared customer
            ' fields, and the page state is reset so no earlier page stays active.
            ListView1.SelectedItems(0).BackColor = Color.Cyan

            รหัสบุคคล = ListView1.SelectedItems(0).SubItems(0).Text
            typecsutid = ListView1.SelectedItems(0).SubItems(0).Text
            typecsutname = ListView1.SelectedItems(0).SubItems(1).Text
            TextBoxX1.Text = ListView1.SelectedItems(0).SubItems(0).Text
            TextBoxX2.Text = ""
            checkชื่อ()
            แผ่นที่ = ""
            SEARCH_COM = ""
            ListView2.Items.Clear()
            LOADแผ่นลูกค้า()
        End If
    End Sub


    ''' <summary>
    ''' ยอดlimit is reset to 0 and stays 0 when Cdec0_Limit has no row for the customer or the
    ''' customer is not in ListView1. Only the first returned row's Xlimit1 is used. It goes through
    ''' LottoModule.Cdec0_Limit, is stored as an integer and is written into the customer's third
    ''' ListView1 column.
    ''' </summary>
    Public Sub หายอดlimit()
        ยอดlimit = 0
        Dim Dataอั้น As DataSet = connect("Select * from Cdec0_Limit where CUSTNO='" & Replace(รหัสบุคคล, "'", "''") & "'")

        If Dataอั้น.Tables(0).Rows.Count <> 0 Then
            For p As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(p).SubItems(0).Text = รหัสบุคคล Then
                    ยอดlimit = CInt(LottoModule.Cdec0_Limit(CStr(Dataอั้น.Tables(0).Rows(0)("Xlimit1"))))
                    ListView1.Items(p).SubItems(2).Text = LottoModule.Cdec0_Limit(CStr(Dataอั้น.Tables(0).Rows(0)("Xlimit1")))

                    Return
                End If
            Next

        End If
    End Sub

End Class
