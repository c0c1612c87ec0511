' Loads and saves per-customer pricing for the balance form, and prepares a fresh calculation run
' against the latest winning number. loadcust reads customers into ListView2, and loadcust_price
' then fills each row's third column with a balance from custmoney. Clear zeroes the WIN_, PRICE_
' and TOTAL_ fields and sets price and discount, first from the setup defaults and then from the
' current CUST_ID's customers row, which savecust writes back by insert or update. StartAll calls
' Clear before load_WIN and reaches the calculation steps only when load_WIN found a result, which
' the two signal through the shared winNumMissing flag.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar.Controls


Partial Public Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal, as in O'Neil
    ''' becoming O''Neil; Nothing is passed back unchanged.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Needs loadcust to have filled ListView2 first, because it only writes into items that
    ''' already exist, matching them by the name in subitem 0.
    ''' </summary>
    Sub loadcust_price()
        Dim dataset1 As DataSet
        With dataset1
            dataset1 = connect("select * FROM custmoney ")

            For i As Integer = 0 To ListView2.Items.Count - 1
                For j As Integer = 0 To dataset1.Tables(0).Rows.Count - 1
                    If ListView2.Items(i).SubItems(0).Text = dataset1.Tables(0).Rows(j)("cust_name") Then
                        If dataset1.Tables(0).Rows(j)("balance").ToString <> "" Then
                            ' The format keeps two decimals and drops them only when they are .00,
                            ' then strips grouping: 1500 gives "1,500.00", then "1,500", then
                            ' "1500"; 1234.5 gives "1234.50"; -250 gives "-250"; 0 formats as
                            ' ".00" and ends up as an empty string.
                            ListView2.Items(i).SubItems(2).Text = Format(CDec(dataset1.Tables(0).Rows(j)("balance").ToString), "#,#.00").Replace(".00", "").Replace(",", "")
                            If CDec(dataset1.Tables(0).Rows(j)("balance").ToString) < 0 Then
                                ListView2.Items(i).ForeColor = Color.Red
                            End If
                            ' Ends the scan over custmoney rows for this item, so the first row
                            ' with this name and a non-empty balance wins. Rows with an empty
                            ' balance are skipped, and the scan goes on past them.
                            Exit For
                        End If

                    End If
                Next
            Next

        End With
        sumListviewAll()
    End Sub
    ''' <summary>
    ''' Does nothing when no customer is selected. It writes the form's price, discount and every
    ''' PRICE_ field to the customers row for CUST_ID, all as quoted string literals.
    ''' </summary>
    Sub savecust()
        If CUST_ID = "" Then Exit Sub
        Dim dataset1 As DataSet
        Dim strQuery As String
        Dim strBalance As String = balance.Text
        ' The balance box holds the amount without a sign, and a red background marks it as
        ' negative, so the minus sign is put back here before saving.
        If balance.BackColor = Color.Red Then
            strBalance = "-" & balance.Text
        End If

        dataset1 = connect("select * From customers where cust_id='" & EscapeSql(CUST_ID) & "'")
        ' No row exists for this id yet, so a new one is inserted. Otherwise the existing row is
        ' updated in place, and cust_id and cust_name are left as they are.
        If dataset1.Tables(0).Rows.Count = 0 Then
            strQuery = "INSERT INTO customers ("
            strQuery &= "cust_id"
            strQuery &= ",cust_name"
            strQuery &= ",balance"
            strQuery &= ",cust_price"
            strQuery &= ",cust_discount"
            strQuery &= ",PRICE_4ตรง"
            strQuery &= ",PRICE_4โต๊ด"
            strQuery &= ",PRICE_3หน้า"
            strQuery &= ",PRICE_3หลัง"
            strQuery &= ",PRICE_3โต๊ด"
            strQuery &= ",PRICE_2หน้า"
            strQuery &= ",PRICE_2หลัง"
            strQuery &= ",PRICE_3โต๊ดหน้า"
            strQuery &= ",PRICE_2หน้ากลับ"
            strQuery &= ",PRICE_2หลังกลับ"
            strQuery &= ") VALUES ("
            strQuery &= "'" & EscapeSql(CUST_ID) & "'"
            ' A new customer's name is stored as its id.
            strQuery &= ",'" & EscapeSql(CUST_ID) & "'"
            strQuery &= ",'" & EscapeSql(strBalance) & "'"
            strQuery &= ",'" & EscapeSql(ราคา.Text) & "'"
            ' Keeps only the text after the first ")" in the discount box, trimmed. If there is no
            ' ")", IndexOf returns -1, so the whole text is kept.
            strQuery &= ",'" & EscapeSql(Trim(ส่วนลด.Text.Substring(ส่วนลด.Text.IndexOf(")") + 1))) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_4ตรง.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_4โต๊ด.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_3หน้า.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_3หลัง.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_3โต๊ด.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_2หน้า.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_2หลัง.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_3โต๊ดหน้า.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_2หน้ากลับ.Text) & "'"
            strQuery &= ",'" & EscapeSql(PRICE_2หลังกลับ.Text) & "'"
            strQuery &= ")"
            connect(strQuery)
        Else
            strQuery = "Update customers set"
            strQuery &= " balance='" & EscapeSql(strBalance) & "'"
            strQuery &= " ,cust_price='" & EscapeSql(ราคา.Text) & "'"
            strQuery &= " ,cust_discount='" & EscapeSql(Trim(ส่วนลด.Text.Substring(ส่วนลด.Text.IndexOf(")") + 1))) & "'"
            strQuery &= " ,PRICE_4ตรง='" & EscapeSql(PRICE_4ตรง.Text) & "'"
            strQuery &= " ,PRICE_4โต๊ด='" & EscapeSql(PRICE_4โต๊ด.Text) & "'"
            strQuery &= " ,PRICE_3หน้า='" & EscapeSql(PRICE_3หน้า.Text) & "'"
            strQuery &= " ,PRICE_3หลัง='" & EscapeSql(PRICE_3หลัง.Text) & "'"
            strQuery &= " ,PRICE_3โต๊ด='" & EscapeSql(PRICE_3โต๊ด.Text) & "'"
            strQuery &= " ,PRICE_2หน้า='" & EscapeSql(PRICE_2หน้า.Text) & "'"
            strQuery &= " ,PRICE_2หลัง='" & EscapeSql(PRICE_2หลัง.Text) & "'"
            strQuery &= " ,PRICE_3โต๊ดหน้า='" & EscapeSql(PRICE_3โต๊ดหน้า.Text) & "'"
            strQuery &= " ,PRICE_2หน้ากลับ='" & EscapeSql(PRICE_2หน้ากลับ.Text) & "'"
            strQuery &= " ,PRICE_2หลังกลับ='" & EscapeSql(PRICE_2หลังกลับ.Text) & "'"
            strQuery &= " Where cust_id='" & EscapeSql(CUST_ID) & "'"
            connect(strQuery)

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ListView2 from customers in name order. Subitem 2 is left blank for loadcust_price
    ''' to fill.
    ''' </summary>
    Sub loadcust()
        Dim dataset1 As DataSet = connect("select * from customers order by cust_name")
        Dim dataset2 As DataSet = Nothing
        If แสดงสีตามรายชื่อ Then
            dataset2 = connect("select * from custusers ")
        End If

        ListView2.Items.Clear()
        ' Clearing first makes item i match row i, which the .Items(i) calls below rely on.
        ListView2.BeginUpdate()
        For i As Integer = 0 To dataset1.Tables(0).Rows.Count - 1
            With ListView2
                .Items.Add(dataset1.Tables(0).Rows(i)("cust_name"))
                .Items(i).SubItems.Add(dataset1.Tables(0).Rows(i)("cust_name"))
                .Items(i).SubItems.Add("")
                If แสดงสีตามรายชื่อ Then
                    For j As Integer = 0 To dataset2.Tables(0).Rows.Count - 1
                        ' When colouring by list is switched on, a customer whose name equals any
                        ' custusers userName is shown in blue. The check is made against every
                        ' user row, so duplicates only set the same colour again.
                        If dataset2.Tables(0).Rows(j)("userName") = dataset1.Tables(0).Rows(i)("cust_name") Then
                            .Items(i).ForeColor = Color.Blue
                        End If
                    Next
                End If
            End With
        Next
        ListView2.EndUpdate()

    End Sub

    Sub Clear()
        Dim DataSetstup As DataSet
        ' Expects a setup row with ref_id 1; its cust_price and cust_discount become the defaults,
        ' formatted in the same way as in loadcust_price.
        DataSetstup = connect("select * from setup where ref_id = 1")
        With ListView1
            .Items.Clear()
        End With
        With DataGridView1
            .Rows.Clear()
        End With
        รวมยอด.Text = 0
        ราคา.Text = Format(CDec(DataSetstup.Tables(0).Rows(0)("cust_price")), "#,#.00").Replace(".00", "").Replace(",", "")
        รวมยอดขาย.Text = 0
        ส่วนลด.Text = Format(CDec(DataSetstup.Tables(0).Rows(0)("cust_discount")), "#,#.00").Replace(".00", "").Replace(",", "")
        เหลือยอดขาย.Text = 0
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
        ' Green marks a balance that is not negative; savecust treats only red as negative.
        balance.BackColor = Color.Green
        Dim dataset1 As DataSet
        dataset1 = connect("select * from customers where cust_id='" & EscapeSql(CUST_ID) & "'")
        ' A saved customer row overrides the setup defaults for price and discount. For a new
        ' customer the setup values stay.
        If dataset1.Tables(0).Rows.Count <> 0 Then
            ราคา.Text = Format(CDec(dataset1.Tables(0).Rows(0)("cust_price")), "#,#.00").Replace(".00", "").Replace(",", "")
            ส่วนลด.Text = Format(CDec(dataset1.Tables(0).Rows(0)("cust_discount")), "#,#.00").Replace(".00", "").Replace(",", "")
        End If
    End Sub
    ''' <summary>
    ''' PanelEx3 is shown while the steps run, and it is hidden again only when all of them finish.
    ''' </summary>
    Sub StartAll()
        PanelEx3.Visible = True
        ' Lets the panel paint before the long run of steps below blocks the UI thread.
        Application.DoEvents()

        Call Clear()
        Call load_WIN()
        ' load_WIN closes the form when there is no result, so stop here in that case.
        If winNumMissing Then Exit Sub
        Call setArry()
        Call runall()

        Call SUM_WON()

        PanelEx3.Visible = False
    End Sub
    ''' <summary>
    ''' Set by load_WIN when the win table is empty, so that StartAll stops instead of calculating
    ''' on a form that is closing.
    ''' </summary>
    Private winNumMissing As Boolean
    Sub load_WIN()
        winNumMissing = False
        Dim dataset1 As DataSet
        dataset1 = connect("select * from win order by win_date desc")
        ' Rows are sorted by win_date descending, so row 0 is the most recent result.
        If dataset1.Tables(0).Rows.Count <> 0 Then
            WIN_NUM = dataset1.Tables(0).Rows(0)("win_num")
            ' Switches to en-US so the date is formatted with the Gregorian year instead of the
            ' th-TH Buddhist calendar, then sets th-TH again whatever culture was in use before.
            My.Application.ChangeCulture("en-US")
            DAteWin = Format(Date.FromOADate(dataset1.Tables(0).Rows(0)("win_date")), "dd/MM/yyyy")
            My.Application.ChangeCulture("th-TH")
        Else
            MessageBox.Show("ไม่มีผลรางวัล..." & vbCrLf & "กรุณาใส่ผลรางวัลก่อน", "ไม่พบผลรางวัล", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Sets the flag before closing, because StartAll checks it as soon as this method
            ' returns.
            winNumMissing = True
            Me.Close()
            Exit Sub
        End If
        LabelWin.Text = WIN_NUM
    End Sub
End Class
