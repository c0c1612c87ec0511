''' <summary>
''' Works out, for every four-digit number 0000 to 9999, how much of the amount staked on it goes
''' over a keep limit, and lets the user save that excess as a new sheet. Load reads the default
''' keep from group_keep and the per-number overrides from group_only into SETONLY, then starts
''' Timer1. The first tick runs ยอดรวม, which builds the list from data_local's "lotto" table,
''' subtracts amounts already saved in keepname and then subtracts the keep. It then sorts the list
''' by amount. F1 to F5 and Escape, or the buttons, run CUT, the two sorts, the two rounding methods
''' and close. CUT writes every positive excess to keepname and then hands the list to a report or
''' to FormLaosLine.
''' </summary>
Public Class Frm4UP_CUT
    ' The amount format of the totals, as the form's other totals write it.
    Private Const msk As String = "#,##0 ต"

    ''' <summary>
    ''' Returning True marks the key as handled, so F1 to F5 and Escape never reach the focused
    ''' control; any other key falls through to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            CUT()
            Return True
        ElseIf keyData = Keys.F2 Then
            เรียงเลข()
            Return True
        ElseIf keyData = Keys.F3 Then
            เรียงเงิน()
            Return True
        ElseIf keyData = Keys.F4 Then
            ปัดขึ้น()
            Return True
        ElseIf keyData = Keys.F5 Then
            ปัดลง()
            Return True
        ElseIf keyData = Keys.Escape Then
            cc()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the Me.Close at the end of CUT, so anything that reads
        ' ListViewEx1 must do so before the form closes.
        ListViewEx1.Items.Clear()
    End Sub
    ''' <summary>
    ''' Shows the next sheet number as max(idno) + 1. For example, max 41 gives "ใบกก.ที่ 42". In VB
    ''' "+" binds tighter than "&amp;", so the addition happens before the concatenation. When
    ''' keepname is empty, or its max is NULL, it shows sheet 1.
    ''' </summary>
    Sub setHead()
        Dim dbug As DataSet = connect("select max(idno)as  maxid from keepname")
        If dbug.Tables(0).Rows.Count <> 0 AndAlso Not IsDBNull(dbug.Tables(0).Rows(0).Item("maxid")) Then
            Label1.Text = "ใบกก.ที่ " & dbug.Tables(0).Rows(0).Item("maxid") + 1
        Else
            Label1.Text = "ใบกก.ที่ 1"
        End If
    End Sub
    Dim pay As Decimal
    Dim per As Decimal
    ''' <summary>
    ''' Default keep limit per number, read at Load from price2 of the first group_keep row. ยอดรวม
    ''' uses it when group_only has no row for a number, and ยอดส่งออก uses it for every number.
    ''' </summary>
    Dim keep As Decimal

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        setHead()
        Dim keeps As DataSet = connect("select  *  from group_keep")
        ' group_keep must hold at least one row, or Rows(0) throws and the form fails to load.
        keep = keeps.Tables(0).Rows(0).Item("price2")

        SETONLY = connect("select *  from group_only")
        TextBoxKeep.Text = keep
        ' The heavy calculation is not run here; it starts on Timer1's first tick, after Load has
        ' returned.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds data_local.DataKEEP2 from KEEP_2UD, converting NUM, SPACE and price2 to strings.
    ''' Clearing first means repeated calls replace the rows instead of appending to them.
    ''' </summary>
    Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim keeps As DataSet = connect("select * from KEEP_2UD   ")

        For i As Integer = 0 To keeps.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(CStr(keeps.Tables(0).Rows(i).Item("NUM")), CStr(keeps.Tables(0).Rows(i).Item("SPACE")), CStr(keeps.Tables(0).Rows(i).Item("price2")))
        Next
    End Sub

    ''' <summary>
    ''' Fills ListViewEx1 in three passes over one amount column, SubItems(2). The passes are: add
    ''' stakes from data_local "lotto", subtract amounts already cut in keepname, then subtract each
    ''' number's keep. What is left is the excess, and its sum goes to Tnet. The title parameter
    ''' only sets the label and the window caption.
    ''' </summary>
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = ("กำลังคำนวณ")
        Me.PanelEx1.Visible = True
        Label1.Text = title
        Me.Text = title
        Me.ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()

        PanelEx1.Text = ("วิ่งเบอร์")
        Dim DBtotal As DataSet
        Dim dd As DataSet
        Dim list As New List(Of ListViewItem)

        ' Item i holds number i: SubItems(3) is the zero-padded number and SubItems(2) starts at
        ' "0". The later passes look items up with Items(CInt(num)), which is correct only while
        ' this order holds, that is, before any sort.
        For i1 As Integer = 0 To 9999
            Dim item As New ListViewItem(Format(i1, "0000") & "")
            item.SubItems.Add("")
            item.SubItems.Add("0")
            item.SubItems.Add(Format(i1, "0000"))

            list.Add(item)
        Next

        Me.ListViewEx1.SuspendLayout()
        Me.ListViewEx1.Items.AddRange(list.ToArray)
        Me.ListViewEx1.ResumeLayout()
        Me.ListViewEx1.EndUpdate()

        'start นับยอดจากใน lotto detail
        DBtotal = data_local

        PanelEx1.Text = ("นับยอดบ้างผิด")
        Application.DoEvents()
        Dim ii As Object = DBtotal.Tables("lotto").Rows.Count
        ' Only rows whose num is exactly four characters and numeric are counted. The stake is
        ' set_amount multiplied by GET_จำนวนชุดลาว(type_lotto). For example, num "0123",
        ' set_amount 10 and a multiplier of 2 add 20 to item 123. A blank set_amount counts as 0.
        For i As Integer = 0 To DBtotal.Tables("lotto").Rows.Count - 1
            Dim num_up2 As String = DBtotal.Tables("lotto").Rows(i)("num")
            Dim price_top As String = ""
            Dim price_left As Decimal = 0
            Dim price_right As Decimal = 0
            If Not DBtotal.Tables("lotto").Rows(i)("set_amount").ToString = "" Then
                price_left = DBtotal.Tables("lotto").Rows(i)("set_amount")
            End If
            If Not DBtotal.Tables("lotto").Rows(i)("re_amount").ToString = "" Then
                price_right = DBtotal.Tables("lotto").Rows(i)("re_amount")
            End If

            ' The empty Then branch skips rows whose num is not four characters long.
            If DBtotal.Tables("lotto").Rows(i)("num").ToString.Length <> 4 Then
            Else
                If IsNumeric(num_up2) Then
                    Dim pp As Decimal = GET_จำนวนชุดลาว(DBtotal.Tables("lotto").Rows(i)("type_lotto").ToString)
                    price_left = price_left * pp

                    ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text) + price_left
                    ' This label is only provisional; the final pass rewrites SubItems(0) for
                    ' every item.
                    ListViewEx1.Items(CInt(num_up2)).SubItems(0).Text = num_up2 & "" & ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text
                End If
            End If
        Next

        'ตรวจสอบเบอร์ซ้ำที่ keep อีกทีหนึ้ง
        dd = connect("select * from keepname where  modey=22 or modey=7 ")
        ' dd holds every keepname row with modey 22 or 7, meaning amounts already saved by an
        ' earlier cut. CUT saves its own rows as modey 22.
        ii = dd.Tables(0).Rows.Count
        PanelEx1.Text = ("จัดการยอดเงิน")
        Application.DoEvents()

        ' Subtracts each saved price2 from the number in space1. For example, a stake total of 500
        ' with an earlier cut of 300 leaves 200. Several saved rows for one number all subtract,
        ' and the amount can drop below zero; the next pass then clamps it to 0.
        For i1 As Integer = 0 To dd.Tables(0).Rows.Count - 1
            Dim num As Object = dd.Tables(0).Rows(i1)("space1")
            Dim price2 As Decimal = dd.Tables(0).Rows(i1)("price2")
            ListViewEx1.Items(CInt(num)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(num)).SubItems(2).Text) - price2
            ListViewEx1.Items(CInt(num)).SubItems(0).Text = num & "" & ListViewEx1.Items(CInt(num)).SubItems(2).Text
        Next

        Application.DoEvents()
        Dim total1 As Decimal = 0
        PanelEx1.Text = ("Count ยอดเงิน")
        ' Final pass over all 10,000 items: it finds the keep for the number, turns the amount
        ' into the excess over that keep, colours the row and sums the total.
        For i1 As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim keep1 As Decimal = keep
            Dim findKeep As Boolean = False
            ' The first group_only row whose SPACE equals the number's text replaces the default
            ' keep; Exit For ignores any later duplicates. Numbers with an override get a dark
            ' background.
            For i2 As Integer = 0 To SETONLY.Tables(0).Rows.Count - 1
                If SETONLY.Tables(0).Rows(i2).Item("SPACE") = ListViewEx1.Items(i1).SubItems(3).Text Then
                    keep1 = SETONLY.Tables(0).Rows(i2).Item("price2")
                    findKeep = True
                    Exit For
                End If
            Next

            If findKeep = True Then
                ListViewEx1.Items(i1).BackColor = Color.FromArgb(32, 32, 32)
            End If

            ' Only the part above the keep remains. For example, keep 1000 and amount 1500 leave
            ' 500, shown in crimson. An amount at or below the keep, negative ones included,
            ' becomes 0.
            If CDec(ListViewEx1.Items(i1).SubItems(2).Text) > keep1 Then
                ListViewEx1.Items(i1).SubItems(2).Text = CDec(ListViewEx1.Items(i1).SubItems(2).Text) - keep1
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "" & ListViewEx1.Items(i1).SubItems(2).Text
                ListViewEx1.Items(i1).ForeColor = Color.Crimson
            Else
                ListViewEx1.Items(i1).SubItems(2).Text = 0
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "" & 0
            End If
            total1 += CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ListViewEx1.Items(i1).SubItems(2).Text = ListViewEx1.Items(i1).SubItems(2).Text.Replace("ต", "").Replace("รายการ", "")
            ' Zero-excess rows turn green, which overrides the crimson colour for nothing; a row
            ' that already had excess stays crimson.
            If CDec(ListViewEx1.Items(i1).SubItems(2).Text) = 0 Then
                ListViewEx1.Items(i1).ForeColor = Color.Green
            End If
            ' The place-value word is chosen by the character count of the amount text, not by its
            ' numeric size. "500" has three characters, while "12.5" has four, because the decimal
            ' point counts. Text longer than eight characters keeps the label set earlier.
            If ListViewEx1.Items(i1).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "   หลักหน่วย " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "  หลักสิบ " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & " หลักร้อย " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "  หลักพัน" & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & " หลักหมื่น " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & " หลักแสน " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "  หลักล้าน" & CDec(ListViewEx1.Items(i1).SubItems(2).Text)

            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "  สิบล้าน" & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            End If
        Next
        ' The "ต" marker that msk adds is removed, so a zero total reads "0 ". CUT's zero check
        ' depends on this format once it trims the text.
        Me.Tnet.Text = Format(total1, msk).Replace("ต", "").Replace("รายการ", "")
        Me.PanelEx1.Visible = False
        Me.ListViewEx1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Two-digit version, rows 00 to 99 with index = number. Only "2top" rows with two-character
    ''' num or the all-doubles code "*1*" are counted. Unlike ยอดรวม, there is no group_only
    ''' override and no keepname deduction: one keep applies to every number.
    ''' </summary>
    Sub ยอดส่งออก()
        PanelEx1.Text = ("กำลังคำนวณ")
        Me.PanelEx1.Visible = True
        Label1.Text = "ยอดส่งออก .. ยอดเกิน" & Format(keep, msk) & "ต"
        Me.ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()
        Dim DBtotal As DataSet
        Dim num_item As Integer
        ' Item i again holds two-digit number i, so the Items(CInt(...)) lookups below find the
        ' right row.
        For i1 As Integer = 0 To 99
            With ListViewEx1
                num_item = .Items.Count
                .Items.Add(Format(i1, "00") & "")
                .Items(num_item).SubItems.Add("")
                .Items(num_item).SubItems.Add("0")
                .Items(num_item).SubItems.Add(Format(i1, "00"))
            End With

        Next

        'start นับยอดจากใน lotto detail
        DBtotal = data_local


        For i As Integer = 0 To DBtotal.Tables("lotto").Rows.Count - 1
            Dim num_up2 As String = DBtotal.Tables("lotto").Rows(i)("num")
            Dim price_top As String = ""
            Dim price_left As Decimal = 0
            Dim price_right As Decimal = 0
            If Not DBtotal.Tables("lotto").Rows(i)("set_amount").ToString = "" Then
                price_left = DBtotal.Tables("lotto").Rows(i)("set_amount")
            End If
            If Not DBtotal.Tables("lotto").Rows(i)("re_amount").ToString = "" Then
                price_right = DBtotal.Tables("lotto").Rows(i)("re_amount")
            End If

            ' Rows are counted only if num is two characters or the code "*1*", and only if
            ' type_lotto is "2top".
            If DBtotal.Tables("lotto").Rows(i)("num").ToString.Length <> 2 AndAlso DBtotal.Tables("lotto").Rows(i)("num").ToString <> "*1*" Then
            Else
                If DBtotal.Tables("lotto").Rows(i)("type_lotto").ToString = "2top" Then

                    ' For type_lao "L" the stake goes to the plain number only. Continue For skips
                    ' the reversal and pattern handling below.
                    If DBtotal.Tables("lotto").Rows(i)("type_lao").ToString = "L" Then
                        'เลขค่ายลาว
                        If IsNumeric(num_up2) Then
                            ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text) + price_left
                            ListViewEx1.Items(CInt(num_up2)).SubItems(0).Text = num_up2 & "" & ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text
                        End If
                        Continue For
                    End If
                    ' When re_amount is filled in and num has no "b" or "B", the swapped digits
                    ' get re_amount. For example, "37" also adds re_amount to 73. For "*1*" the
                    ' swap gives "1*", which the IsNumeric check further down skips.
                    If Not DBtotal.Tables("lotto").Rows(i)("re_amount").ToString = "" And DBtotal.Tables("lotto").Rows(i)("num").ToString.IndexOf("b") = -1 And DBtotal.Tables("lotto").Rows(i)("num").ToString.IndexOf("B") = -1 Then
                        price_top = DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1) & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0)
                    End If

                    ' "*1*" spreads set_amount over the ten doubles 00 to 99. The CInt in each
                    ' label drops the leading zero, but the final pass rewrites the labels anyway.
                    If DBtotal.Tables("lotto").Rows(i)("num").ToString = "*1*" Then
                        Dim kong_pair As New System.Collections.ArrayList
                        kong_pair.Add("00")
                        kong_pair.Add("11")
                        kong_pair.Add("22")
                        kong_pair.Add("33")
                        kong_pair.Add("44")
                        kong_pair.Add("55")
                        kong_pair.Add("66")
                        kong_pair.Add("77")
                        kong_pair.Add("88")
                        kong_pair.Add("99")

                        For ii As Integer = 0 To kong_pair.Count - 1
                            ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text) + price_left
                            ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(0).Text = CInt(kong_pair(ii)) & "" & ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text
                        Next

                    ElseIf DBtotal.Tables("lotto").Rows(i)("num").ToString.IndexOf("b") = 0 Then
                        Dim kong_pair As New System.Collections.ArrayList
                        kong_pair.Add("0" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("1" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("2" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("3" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("4" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("5" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("6" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("7" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("8" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        kong_pair.Add("9" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(1))
                        For ii As Integer = 0 To kong_pair.Count - 1
                            ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text) + price_left
                            ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(0).Text = CInt(kong_pair(ii)) & "" & ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text
                        Next
                    ElseIf DBtotal.Tables("lotto").Rows(i)("num").ToString.IndexOf("b") = 1 Then
                        Dim kong_pair As New System.Collections.ArrayList
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "0")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "1")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "2")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "3")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "4")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "5")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "6")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "7")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "8")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "9")
                        For ii As Integer = 0 To kong_pair.Count - 1
                            ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text) + price_left
                            ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(0).Text = CInt(kong_pair(ii)) & "" & ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text
                        Next
                    ElseIf Not DBtotal.Tables("lotto").Rows(i)("num").ToString.IndexOf("B") = -1 Then
                        Dim kong_pair As New System.Collections.ArrayList
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "0")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "1")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "2")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "3")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "4")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "5")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "6")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "7")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "8")
                        kong_pair.Add(DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) & "9")
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "0" Then kong_pair.Add("0" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "1" Then kong_pair.Add("1" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "2" Then kong_pair.Add("2" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "3" Then kong_pair.Add("3" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "4" Then kong_pair.Add("4" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "5" Then kong_pair.Add("5" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "6" Then kong_pair.Add("6" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "7" Then kong_pair.Add("7" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "8" Then kong_pair.Add("8" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))
                        If Not DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0) = "9" Then kong_pair.Add("9" & DBtotal.Tables("lotto").Rows(i)("num").ToString.Chars(0))

                        For ii As Integer = 0 To kong_pair.Count - 1
                            ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text) + price_left
                            ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(0).Text = CInt(kong_pair(ii)) & "" & ListViewEx1.Items(CInt(kong_pair(ii))).SubItems(2).Text
                        Next
                    Else
                        If IsNumeric(num_up2) Then
                            ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text) + price_left
                            ListViewEx1.Items(CInt(num_up2)).SubItems(0).Text = num_up2 & "" & ListViewEx1.Items(CInt(num_up2)).SubItems(2).Text
                        End If

                    End If
                    If Not price_top = "" Then
                        If IsNumeric(price_top) Then
                            ListViewEx1.Items(CInt(price_top)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(price_top)).SubItems(2).Text) + price_right
                            ListViewEx1.Items(CInt(price_top)).SubItems(0).Text = price_top & "" & ListViewEx1.Items(CInt(price_top)).SubItems(2).Text
                        End If

                    End If
                End If
            End If
        Next

        Dim total1 As Decimal = 0
        ' Every number uses the same keep. Fuchsia marks an excess and lime green marks zero.
        For i1 As Integer = 0 To ListViewEx1.Items.Count - 1
            If CDec(ListViewEx1.Items(i1).SubItems(2).Text) > keep Then
                ListViewEx1.Items(i1).SubItems(2).Text = CDec(ListViewEx1.Items(i1).SubItems(2).Text) - keep
                ListViewEx1.Items(i1).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(i1).SubItems(2).Text = 0
                ListViewEx1.Items(i1).ForeColor = Color.LimeGreen
            End If
            If ListViewEx1.Items(i1).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "   หลักหน่วย " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "  หลักสิบ " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & " หลักร้อย " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "  หลักพัน" & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & " หลักหมื่น " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & " หลักแสน " & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "  หลักล้าน" & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i1).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i1).SubItems(0).Text = ListViewEx1.Items(i1).SubItems(3).Text & "  สิบล้าน" & CDec(ListViewEx1.Items(i1).SubItems(2).Text)
            End If
            total1 += CDec(ListViewEx1.Items(i1).SubItems(2).Text)
        Next
        Me.Tnet.Text = Format(total1, "#,##0 ต")
        Me.PanelEx1.Visible = False
        Me.ListViewEx1.EndUpdate()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CUT()

    End Sub

    ''' <summary>
    ''' Confirms first, then stops when Tnet shows a zero total. Otherwise it saves every row with a
    ''' positive amount under one sheet ID as modey "22", count "1" and today's date.
    ''' </summary>
    Sub CUT()
        ' The ID taken here appears in the prompt and the label, and every row is saved under it,
        ' so one cut forms one sheet.
        Dim ID As String = get_id("keepname", "idno")
        If MessageBox.Show("คุณต้องการส่งออก CUT ... ใบกก. " & ID & " ?", "จบการคำนวณ 2 บน", _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' ยอดรวม writes a zero total as "0 " and รวมยอก writes it as "0 ต"; stripping "ต" and
        ' trimming makes both equal "0".
        If Tnet.Text.Replace("ต", "").Trim() = "0" Then
            MessageBox.Show("ไม่มียอดให้ keep", "แสดงยอด", _
                         MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.Label1.Text = "ใบกก.ที่ " & ID
        Me.PanelEx1.Visible = True
        PanelEx1.Text = "บันทึกยอด"
        Dim modey As String = 1
        ' In this custom format "/" is replaced by the current culture's date separator, so the
        ' stored text follows the machine's settings.
        Dim ddate As String = Format(System.DateTime.Now, "yyyy/MM/dd")
        LOG("บันทึกใบ " & ID, True)
        Dim TOTALx10 As Object = ListViewEx1.Items.Count
        ' All items are walked, so the current sort order does not matter. Only rows whose amount
        ' is above zero are saved; INSERT_KEEP repeats that check.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            PanelEx1.Text = "บันทึกยอด " & (i + 1) & "B" & TOTALx10
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then
                INSERT_KEEP(ID, "22", ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text, modey, ddate)
            End If
        Next
        Me.PanelEx1.Visible = False


        ' The dialog is modal. After it closes, its REPORT1 checkbox decides between printing the
        ' sheet and loading the list into FormLaosLine.
        Formถามส่งออกลาว.ShowDialog()

        If Formถามส่งออกลาว.REPORT1.Checked = True Then
            Call Print_ส่งออกลาว(CInt(ID), Label1.Text, Tnet.Text)
        Else
            ' The list is handed over before Me.Close, because closing runs the FormClosing
            ' handler, which clears ListViewEx1.
            FormLaosLine.loadtolist(ListViewEx1)
            FormLaosLine.ShowDialog()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inserts one keepname row with every value written as a quoted text literal. An empty price,
    ''' or a price of zero or less, inserts nothing. For example, price "0.4" is inserted, while "0"
    ''' is not.
    ''' </summary>
    Sub INSERT_KEEP(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String, ByVal ccount As String, ByVal ddate As String)
        If Sprice = "" Then Exit Sub
        If CDec(Sprice) <= 0 Then Exit Sub

        connect("insert into keepname (idno,modey,space1,price2,count,ddate) values('" & SID & "','" & Smode & "','" & SNUM & "','" & Sprice & "','" & ccount & "','" & ddate & "')")

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Sub cc()
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first, so the calculation runs only once per form load.
        Timer1.Enabled = False
        ยอดรวม(Label1.Text)
        เรียงเงิน()
        ' On screens 768 pixels tall or less the form is maximized after the calculation.
        If System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
    ''' <summary>
    ''' Filled from group_only at Load; ยอดรวม reads it for per-number keep overrides.
    ''' </summary>
    Dim SETONLY As DataSet = Nothing

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        เรียงเลข()
    End Sub
    ''' <summary>
    ''' Records which sort was applied last: 1 means by number and 0 means by amount.
    ''' </summary>
    Dim SORT_NUM As Decimal = 0
    ''' <summary>
    ''' Sorts ascending on SubItems(3), the padded number text. After any sort, an item's index no
    ''' longer equals its number.
    ''' </summary>
    Sub เรียงเลข()
        SORT_NUM = 1
        Dim columnNum As Integer = 3
        Dim column As ColumnHeader = Me.ListViewEx1.Columns(columnNum)

        ListViewEx1.ListViewItemSorter = _
          New ListViewComparer(columnNum, System.Windows.Forms.SortOrder.Ascending)
        ListViewEx1.Sort()
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        เรียงเงิน()
    End Sub
    ''' <summary>
    ''' Sorts descending on the amount column; the timer uses it to put the largest excess first.
    ''' </summary>
    Sub เรียงเงิน()

        SORT_NUM = 0
        Dim columnNum As Integer = 2
        Dim column As ColumnHeader = Me.ListViewEx1.Columns(columnNum)
        ListViewEx1.ListViewItemSorter = _
            New ListViewComparer(columnNum, System.Windows.Forms.SortOrder.Descending)
        ListViewEx1.Sort()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ปัดขึ้น()
    End Sub
    ''' <summary>
    ''' Rounds positive amounts up to a whole number, for example 12.25 to 13, and then relabels and
    ''' re-totals. Zero and negative amounts are left alone.
    ''' </summary>
    Sub ปัดขึ้น()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then

                ListViewEx1.Items(i).SubItems(2).Text = Math.Ceiling(CDec(ListViewEx1.Items(i).SubItems(2).Text))
            End If
        Next
        รวมยอก()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ปัดลง()
    End Sub
    ''' <summary>
    ''' Rounds positive amounts down, for example 12.75 to 12. An amount of 0.5 becomes 0, turns
    ''' green in รวมยอก and is not saved by CUT.
    ''' </summary>
    Sub ปัดลง()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > 0 Then

                ListViewEx1.Items(i).SubItems(2).Text = Math.Floor(CDec(ListViewEx1.Items(i).SubItems(2).Text))
            End If
        Next
        รวมยอก()
    End Sub
    ''' <summary>
    ''' Rebuilds every label from the current amount and recomputes Tnet. It sets green for zero
    ''' rows but never resets the colour of non-zero rows. The total keeps the "ต" marker, which
    ''' CUT's zero check strips.
    ''' </summary>
    Sub รวมยอก()
        Dim total1 As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "   หลักหน่วย " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  หลักสิบ " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " หลักร้อย " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  หลักพัน" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " หลักหมื่น " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " หลักแสน " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  หลักล้าน" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & "  สิบล้าน" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then
                ListViewEx1.Items(i).ForeColor = Color.Green
            End If
            total1 += CDec(ListViewEx1.Items(i).SubItems(2).Text)
        Next
        Me.Tnet.Text = Format(total1, "#,##0 ต")
    End Sub

End Class
