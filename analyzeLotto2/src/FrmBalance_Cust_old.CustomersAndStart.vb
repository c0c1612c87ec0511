' Keeps a per-customer price and discount record in the custdiy table and drives the form's
' recalculation run. Clear resets every total to zero and reloads prices from the application
' defaults, then from the saved custdiy row if one exists. StartAll then loads the latest result
' and runs the remaining steps; load_WIN sets winNumMissing, which StartAll checks before going
' on. savecust writes the form's current figures back, so it relies on the controls that Clear and
' the calculation steps have filled.
Imports MySql.Data.MySqlClient
Partial Public Class FrmBalance_Cust_old
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Saves the current customer's balance, prices and discount by looking up an existing custdiy
    ''' row first, so each CUST_ID has at most one row: it inserts when none is found and updates
    ''' otherwise.
    ''' </summary>
    Sub savecust()
        If CUST_ID = "" Then
            Exit Sub
        End If

        Dim blan As String = balance.Text

        ' A red balance is stored with the "ติดลบ " prefix, so the sign is carried in the text
        ' rather than the number. Clear resets the colour to green.
        If balance.BackColor = Color.Red Then blan = "ติดลบ " & balance.Text

        Dim dscus As DataSet = connect("SELECT * FROM custdiy WHERE CUSTDIY_ID = '" & MySqlHelper.EscapeString(CUST_ID) & "'")

        If dscus.Tables(0).Rows.Count = 0 Then 'ไม่เคยบันทึก

            Dim sqlc As String = "INSERT INTO custdiy(" _
                & "CUSTDIY_ID" _
                & ",BALANCE" _
                & ",PRICE" _
                & ",DISCOUNT" _
                & ",P_4ตรง" _
                & ",P_4โต๊ด" _
                & ",P_3บน" _
                & ",P_3ล่าง" _
                & ",P_3โต๊ด" _
                & ",P_2บน" _
                & ",P_2ล่าง" _
                & ",P_3บนโต๊ด" _
                & ",P_2บนกลับ" _
                & ",P_2ล่างกลับ" _
                & ") VALUES(" _
                & "'" & MySqlHelper.EscapeString(CUST_ID) & "'" _
                & ",'" & blan & "'" _
                & ",'" & ราคา.Text & "'" _
                & ",'" & Trim(If(ส่วนลด.Text.Contains("ส."), ส่วนลด.Text.Substring(ส่วนลด.Text.IndexOf("ส.") + 2), ส่วนลด.Text)) & "'" _
                & ",'" & PRICE_4ตรง.Text & "'" _
                & ",'" & PRICE_4โต๊ด.Text & "'" _
                & ",'" & PRICE_3หน้า.Text & "'" _
                & ",'" & PRICE_3หลัง.Text & "'" _
                & ",'" & PRICE_3โต๊ด.Text & "'" _
                & ",'" & PRICE_2หน้า.Text & "'" _
                & ",'" & PRICE_2หลัง.Text & "'" _
                & ",'" & PRICE_3โต๊ดหน้า.Text & "'" _
                & ",'" & PRICE_2หน้ากลับ.Text & "'" _
                & ",'" & PRICE_2หลังกลับ.Text & "'" _
                & ");"

            connect(sqlc)

        Else 'มีข้อมูลแล้ว ต้อง update


            Dim str As String = "UPDATE custdiy SET " _
                & "BALANCE = '" & blan & "'" _
                & ",PRICE = '" & ราคา.Text & "'" _
                & ",DISCOUNT = '" & Trim(If(ส่วนลด.Text.Contains("ส."), ส่วนลด.Text.Substring(ส่วนลด.Text.IndexOf("ส.") + 2), ส่วนลด.Text)) & "'" _
                & ",P_4ตรง = '" & PRICE_4ตรง.Text & "'" _
                & ",P_4โต๊ด = '" & PRICE_4โต๊ด.Text & "'" _
                & ",P_3บน = '" & PRICE_3หน้า.Text & "'" _
                & ",P_3ล่าง = '" & PRICE_3หลัง.Text & "'" _
                & ",P_3โต๊ด = '" & PRICE_3โต๊ด.Text & "'" _
                & ",P_2บน = '" & PRICE_2หน้า.Text & "'" _
                & ",P_2ล่าง = '" & PRICE_2หลัง.Text & "'" _
                & ",P_3บนโต๊ด = '" & PRICE_3โต๊ดหน้า.Text & "'" _
                & ",P_2บนกลับ = '" & PRICE_2หน้ากลับ.Text & "'" _
                & ",P_2ล่างกลับ = '" & PRICE_2หลังกลับ.Text & "'" _
                & " WHERE CUSTDIY_ID = '" & MySqlHelper.EscapeString(CUST_ID) & "'"

            connect(str)

        End If

    End Sub

    ''' <summary>
    ''' Fills ListView2 with one row per code entry: its name, its code and an empty third column.
    ''' </summary>
    Sub loadcust()

        Dim dscode As DataSet = connect("SELECT * FROM code ")
        Dim ds As DataSet = Nothing
        If แสดงสีตามรายชื่อ Then
            ' The cust table is queried only when the colour option is on, so ds stays Nothing
            ' otherwise and must not be read.
            ds = connect("SELECT * FROM cust")
        End If


        ListView2.Items.Clear()
        ListView2.BeginUpdate()

        For i = 0 To dscode.Tables(0).Rows.Count - 1


            With ListView2
                .Items.Add(dscode.Tables(0).Rows(i).Item("CODE_NAME"))
                ' Items(i) lines up with data row i only because the list was cleared just before
                ' the loop.
                .Items.Item(i).SubItems.Add(dscode.Tables(0).Rows(i).Item("CODE"))
                .Items.Item(i).SubItems.Add("")

                If แสดงสีตามรายชื่อ Then
                    For iz = 0 To ds.Tables(0).Rows.Count - 1

                        ' Any customer whose name equals the code name turns the row blue. The
                        ' loop keeps going after a match, which only sets the same colour again.
                        If ds.Tables(0).Rows(iz)("CUST_NAME") = dscode.Tables(0).Rows(i)("CODE_NAME") Then
                            .Items.Item(i).ForeColor = Color.Blue
                        End If
                    Next
                End If


            End With

        Next

        ListView2.EndUpdate()

    End Sub

    ''' <summary>
    ''' Resets all totals and result fields to zero. Price and discount start from the first
    ''' configaapplication row and are then replaced by the customer's saved values when a row
    ''' exists.
    ''' </summary>
    Sub Clear()

        Dim ds As DataSet = connect("SELECT * FROM configaapplication")

        ListView1.Items.Clear()
        DataGridView1.Rows.Clear()

        รวมยอด.Text = 0

        ราคา.Text = Format(CDec(ds.Tables(0).Rows(0).Item("P_4ตรง")), "##,##0.00").Replace(".00", "")
        รวมยอดขาย.Text = 0
        ส่วนลด.Text = Format(CDec(ds.Tables(0).Rows(0).Item("S_4ตรง")), "##,##0.00").Replace(".00", "")
        เหลือยอดขาย.Text = 0

        'เลขถูก
        WIN_4ตรง.Text = 0
        WIN_4โต๊ด.Text = 0
        WIN_3หลัง.Text = 0
        WIN_3หน้า.Text = 0
        WIN_3โต๊ด.Text = 0
        WIN_2หน้า.Text = 0
        WIN_2หลัง.Text = 0
        WIN_3โต๊ดหน้า.Text = 0
        WIN_2หน้ากลับ.Text = 0
        WIN_2หลังกลับ.Text = 0

        WIN_TOTAL.Text = 0

        PRICE_4ตรง.Text = 0
        PRICE_4โต๊ด.Text = 0
        PRICE_3หลัง.Text = 0
        PRICE_3หน้า.Text = 0
        PRICE_3โต๊ด.Text = 0
        PRICE_2หน้า.Text = 0
        PRICE_2หลัง.Text = 0
        PRICE_3โต๊ดหน้า.Text = 0
        PRICE_2หน้ากลับ.Text = 0
        PRICE_2หลังกลับ.Text = 0

        TOTAL_4ตรง.Text = 0
        TOTAL_4โต๊ด.Text = 0
        TOTAL_3หลัง.Text = 0
        TOTAL_3หน้า.Text = 0
        TOTAL_3โต๊ด.Text = 0
        TOTAL_2หน้า.Text = 0
        TOTAL_2หลัง.Text = 0
        TOTAL_3โต๊ดหน้า.Text = 0
        TOTAL_2หน้ากลับ.Text = 0
        TOTAL_2หลังกลับ.Text = 0

        TOTAL_WIN.Text = 0
        balance.Text = 0
        balance.BackColor = Color.Green

        ' Appending "" turns a Nothing CUST_ID into an empty string before it is escaped.
        Dim dsc As DataSet = connect("SELECT * FROM custdiy WHERE CUSTDIY_ID = '" & MySqlHelper.EscapeString(CUST_ID & "") & "'")
        If dsc.Tables(0).Rows.Count = 0 Then Exit Sub

        ราคา.Text = Format(CDec(dsc.Tables(0).Rows(0).Item("PRICE")), "##,##0.00").Replace(".00", "")
        ส่วนลด.Text = Format(CDec(dsc.Tables(0).Rows(0).Item("DISCOUNT")), "##,##0.00").Replace(".00", "")


    End Sub
    Sub StartAll()

        PanelEx3.Visible = True
        ' DoEvents lets PanelEx3 paint before the long run starts.
        Application.DoEvents()

        Clear()
        load_WIN()
        ' If no result exists, load_WIN has already closed the form, so the later steps are
        ' skipped and the panel is never hidden.
        If winNumMissing Then Exit Sub
        setArry()
        runall()
        SUM_WON()

        PanelEx3.Visible = False


    End Sub

    ''' <summary>
    ''' Set by load_WIN and read by StartAll to stop the run.
    ''' </summary>
    Private winNumMissing As Boolean

    Sub load_WIN()

        winNumMissing = False

        ' Sorting by WIN_DATE in descending order makes row 0 the most recent result.
        Dim ds As DataSet = connect("SELECT * FROM win order by WIN_DATE DESC")

        If ds.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("---- ยังไม่กำหนดผลรางวัล ----", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            winNumMissing = True
            Me.Close()
            Exit Sub
        End If

        WIN_NUM = ds.Tables(0).Rows(0).Item("WIN_NUM")

        ' The culture is switched to th-TH so the month name is written by that culture, then set
        ' to en-US afterwards rather than back to whatever culture was active before.
        My.Application.ChangeCulture("th-TH")

        ' WIN_DATE is read as an OLE Automation date number and converted with FromOADate.
        DAteWin = Format(DateTime.FromOADate(ds.Tables(0).Rows(0).Item("WIN_DATE")), "d MMMM yyyy")

        My.Application.ChangeCulture("en-US")

        LabelWin.Text = WIN_NUM

    End Sub

End Class
