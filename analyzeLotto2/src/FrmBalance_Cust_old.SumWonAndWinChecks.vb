' Totals a customer's winning entries on this balance form and checks bet numbers against the
' winning number. SUM_WON reads each ListView1 row's category (column 5) and amount (column 3) and
' adds the amount into the matching WIN_ label. It multiplies each WIN_ label by its PRICE_ label
' into a TOTAL_ label, then nets the summed payout against discounted sales into balance.
' check_num walks the WIN_ALL list and hands a number to the category checkers. Each checker
' compares against the shared WIN_NUM string and returns its category name or an empty string.
' Values pass between steps as "#,##0" text and are read back with CDec each time.
Imports MySql.Data.MySqlClient
Imports System.Management
Partial Public Class FrmBalance_Cust_old
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "*** SUB - FUNCTION  ***"
    ''' <summary>
    ''' Each WIN_ label is added to, not set, so it must already hold a number when this runs, and
    ''' calling again without resetting doubles the tallies. savecust and sumListviewAll are called
    ''' only after every label and the summary row are filled.
    ''' </summary>
    Sub SUM_WON()
        ' เช็คผลรางวัล
        Dim ii As Integer = 0
        ' Categories are matched by exact equality, so "3โต๊ด" and "3โต๊ดหน้า" stay separate here
        ' even though one contains the other. Rows whose column 5 text matches none of the ten
        ' names add nothing.
        For ii = 0 To ListView1.Items.Count - 1
            ' --- 4ตัว -----------------------------  
            If ListView1.Items(ii).SubItems(5).Text = "4ตรง" Then
                Me.WIN_4ตรง.Text = Format(CDec(Me.WIN_4ตรง.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "3โต๊ดหน้า" Then
                Me.WIN_3โต๊ดหน้า.Text = Format(CDec(Me.WIN_3โต๊ดหน้า.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "2หน้ากลับ" Then
                Me.WIN_2หน้ากลับ.Text = Format(CDec(Me.WIN_2หน้ากลับ.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "2หลังกลับ" Then
                Me.WIN_2หลังกลับ.Text = Format(CDec(Me.WIN_2หลังกลับ.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "4โต๊ด" Then
                Me.WIN_4โต๊ด.Text = Format(CDec(Me.WIN_4โต๊ด.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "3หน้า" Then
                Me.WIN_3หน้า.Text = Format(CDec(Me.WIN_3หน้า.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "3หลัง" Then
                Me.WIN_3หลัง.Text = Format(CDec(Me.WIN_3หลัง.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "3โต๊ด" Then
                Me.WIN_3โต๊ด.Text = Format(CDec(Me.WIN_3โต๊ด.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "2หน้า" Then
                Me.WIN_2หน้า.Text = Format(CDec(Me.WIN_2หน้า.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            ElseIf ListView1.Items(ii).SubItems(5).Text = "2หลัง" Then
                Me.WIN_2หลัง.Text = Format(CDec(Me.WIN_2หลัง.Text) + CDec(ListView1.Items(ii).SubItems(3).Text), "#,##0")
            End If
        Next

        รวมยอดขาย.Text = Format(CDec(รวมยอด.Text) * CDec(ราคา.Text), "#,##0")
        เหลือยอดขาย.Text = Format(CDec(รวมยอดขาย.Text) - ((CDec(รวมยอดขาย.Text) * CDec(ส่วนลด.Text) / 100)), "#,##0")

        ' Each payout is the rate times the winning amount, e.g. PRICE 500 and WIN 10 give 5,000.
        TOTAL_4ตรง.Text = Format(CDec(PRICE_4ตรง.Text) * CDec(WIN_4ตรง.Text), "#,##0")
        TOTAL_4โต๊ด.Text = Format(CDec(PRICE_4โต๊ด.Text) * CDec(WIN_4โต๊ด.Text), "#,##0")
        TOTAL_3หลัง.Text = Format(CDec(PRICE_3หลัง.Text) * CDec(WIN_3หลัง.Text), "#,##0")
        TOTAL_3หน้า.Text = Format(CDec(PRICE_3หน้า.Text) * CDec(WIN_3หน้า.Text), "#,##0")
        TOTAL_3โต๊ด.Text = Format(CDec(PRICE_3โต๊ด.Text) * CDec(WIN_3โต๊ด.Text), "#,##0")

        TOTAL_2หน้า.Text = Format(CDec(PRICE_2หน้า.Text) * CDec(WIN_2หน้า.Text), "#,##0")
        TOTAL_2หลัง.Text = Format(CDec(PRICE_2หลัง.Text) * CDec(WIN_2หลัง.Text), "#,##0")
        TOTAL_3โต๊ดหน้า.Text = Format(CDec(PRICE_3โต๊ดหน้า.Text) * CDec(WIN_3โต๊ดหน้า.Text), "#,##0")
        TOTAL_2หน้ากลับ.Text = Format(CDec(PRICE_2หน้ากลับ.Text) * CDec(WIN_2หน้ากลับ.Text), "#,##0")
        TOTAL_2หลังกลับ.Text = Format(CDec(PRICE_2หลังกลับ.Text) * CDec(WIN_2หลังกลับ.Text), "#,##0")

        ' WIN_TOTAL and TOTAL_WIN each sum all ten categories, but only the payout total,
        ' TOTAL_WIN, feeds balance below.
        WIN_TOTAL.Text = Format(CDec(WIN_3โต๊ดหน้า.Text) + CDec(WIN_2หน้ากลับ.Text) + CDec(WIN_2หลังกลับ.Text) + _
                           CDec(WIN_4ตรง.Text) + CDec(WIN_4โต๊ด.Text) + CDec(WIN_3หลัง.Text) + CDec(WIN_3หน้า.Text) + _
                           CDec(WIN_3โต๊ด.Text) + CDec(WIN_2หน้า.Text) + CDec(WIN_2หลัง.Text), "#,##0")
        TOTAL_WIN.Text = Format(CDec(TOTAL_3โต๊ดหน้า.Text) + CDec(TOTAL_2หน้ากลับ.Text) + CDec(TOTAL_2หลังกลับ.Text) + _
                           CDec(TOTAL_4ตรง.Text) + CDec(TOTAL_4โต๊ด.Text) + CDec(TOTAL_3หลัง.Text) + CDec(TOTAL_3หน้า.Text) + _
                           CDec(TOTAL_3โต๊ด.Text) + CDec(TOTAL_2หน้า.Text) + CDec(TOTAL_2หลัง.Text), "#,##0")

        ส่วนลด.Text = "ส่วนลด/หัก% " & Format(CDec(รวมยอดขาย.Text) * CDec(ส่วนลด.Text) / 100, "#,##0") & " ค่าจีเอส 0 ยอดขาย " & ส่วนลด.Text

        ' เหลือยอดขาย.Text เหลือยอดขาย 
        ' TOTAL_WIN.Text ยอดถูกรางวัล    
        balance.Text = Format(CDec(เหลือยอดขาย.Text) - CDec(TOTAL_WIN.Text), "#,##0")


        ' ถ้า ้balance ติดลบ
        If CDec(balance.Text) < 0 Then
            ' A negative balance means the payout exceeds the remaining sales. For example, 1,800
            ' remaining against 5,000 payout gives -3,200, which is shown as 3,200 on red, with
            ' the sign carried only into ListView2.
            balance.BackColor = Color.Red
            balance.Text = balance.Text.Replace("-", "")
            Labelสรุป.Text = "ได้เงิน" 'เปลี่ยนเป็น ได้เงิน
            ' SelectedItems(0) throws when no ListView2 row is selected; the empty Catch lets the
            ' totals computed above stand in that case.
            Try ' แก้ error กรณีบิลมาใหม่จะค้าง 
                ListView2.SelectedItems(0).SubItems(2).Text = "-" & balance.Text
                ListView2.SelectedItems(0).ForeColor = Color.Red
            Catch ex As Exception
            End Try
        Else
            Labelสรุป.Text = "เสียเงิน"
            balance.BackColor = Color.Green
            Try
                ListView2.SelectedItems(0).SubItems(2).Text = balance.Text
            Catch ex As Exception
            End Try
        End If
        Dim a As Decimal
        ' Sums column 4 over the rows present before the summary row is appended.
        For ifor = 0 To ListView1.Items.Count - 1
            a = a + CDec(ListView1.Items(ifor).SubItems(4).Text)
        Next
        ' The summary row gets six sub-items after its text, so the sum lands at index 4, under
        ' the column it was summed from.
        ListView1.Items.Add("รวมจำนวน") : ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("") : ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("") : ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("") : ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Format(a, "#,##0")) : ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("") : ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("") : ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightPink
        savecust()
        sumListviewAll()
    End Sub
    ''' <summary>
    ''' Returns the first category that matches num, in WIN_ALL order, or an empty string when none
    ''' matches or WIN_ALL is empty. Every checker compares against the same WIN_NUM, so the order
    ''' of WIN_ALL decides precedence. For example, a num equal to WIN_NUM yields "3หลัง" if that
    ''' entry comes before "4ตรง".
    ''' </summary>
    Function check_num(ByVal num As String, ByVal lindex As Integer) As String
        Dim ii As Integer
        Dim RS As String = ""
        For ii = 0 To WIN_ALL.Count - 1
            ' ------------------
            Dim CHK As String = ""
            ' Entries are matched by substring, so longer names are tested before the names they
            ' contain: "3โต๊ดหน้า" before "3โต๊ด", "2หน้ากลับ" before "2หน้า", and "2หลังกลับ"
            ' before "2หลัง". Reordering these branches would route the longer entries to the
            ' shorter checker.
            If WIN_ALL.Item(ii).ToString().IndexOf("4ตรง") <> -1 Then
                CHK = check_4ตรง(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("3โต๊ดหน้า") <> -1 Then
                CHK = check_3โต๊ดหน้า(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("2หน้ากลับ") <> -1 Then
                CHK = check_2หน้ากลับ(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("2หลังกลับ") <> -1 Then
                CHK = check_2หลังกลับ(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("4โต๊ด") <> -1 Then
                CHK = check_4โต๊ด(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("3หน้า") <> -1 Then
                CHK = check_3หน้า(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("3หลัง") <> -1 Then
                CHK = check_3หลัง(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("3โต๊ด") <> -1 Then
                CHK = check_3โต๊ด(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("2หน้า") <> -1 Then
                CHK = check_2หน้า(num)
            ElseIf WIN_ALL.Item(ii).ToString().IndexOf("2หลัง") <> -1 Then
                CHK = check_2หลัง(num)
            End If
            ' ----
            If CHK <> "" Then
                RS = CHK
                ' Stops at the first hit, so a number that would match several categories reports
                ' only one.
                Exit For
            End If
        Next
        Return RS
    End Function

    Function check_4ตรง(ByVal num As String) As String
        Dim RS As String = ""
        ' Whole-string equality, so WIN_NUM "1234" matches only "1234".
        If num = WIN_NUM Then
            RS = "4ตรง"
        End If
        Return RS
    End Function
    Function check_4โต๊ด(ByVal num As String) As String
        Dim RS As String = ""
        ' Both strings pass through SortStringLaos before comparison, so the match depends on that
        ' function's output for num and WIN_NUM alike.
        If SortStringLaos(num) = SortStringLaos(WIN_NUM) Then
            RS = "4โต๊ด"
        End If
        Return RS
    End Function
    Function check_3หน้า(ByVal num As String) As String
        Dim RS As String = ""
        ' Compares characters 0 to 2 by index, so both num and WIN_NUM need at least three
        ' characters or this throws.
        If num(0) & num(1) & num(2) = WIN_NUM(0) & WIN_NUM(1) & WIN_NUM(2) Then
            RS = "3หน้า"
        End If
        Return RS
    End Function
    Function check_3หลัง(ByVal num As String) As String
        Dim RS As String = ""
        ' Compares characters 1 to 3: WIN_NUM "1234" matches num "9234" here but not in
        ' check_3หน้า.
        If num(1) & num(2) & num(3) = WIN_NUM(1) & WIN_NUM(2) & WIN_NUM(3) Then
            RS = "3หลัง"
        End If
        Return RS
    End Function
    Function check_3โต๊ด(ByVal num As String) As String
        Dim RS As String = ""
        ' Takes characters 1 to 3 of each string before SortStringLaos, so the first character
        ' never affects this check.
        If SortStringLaos(num(1) & num(2) & num(3)) = SortStringLaos(WIN_NUM(1) & WIN_NUM(2) & WIN_NUM(3)) Then
            RS = "3โต๊ด"
        End If
        Return RS
    End Function
    Function check_2หน้า(ByVal num As String) As String
        Dim RS As String = ""
        ' Compares the first two characters: num "1299" matches WIN_NUM "1234".
        If num(0) & num(1) = WIN_NUM(0) & WIN_NUM(1) Then
            RS = "2หน้า"
        End If
        Return RS
    End Function
    Function check_2หลัง(ByVal num As String) As String
        Dim RS As String = ""
        ' Compares characters 2 and 3: num "5634" matches WIN_NUM "1234", and both strings need at
        ' least four characters.
        If num(2) & num(3) = WIN_NUM(2) & WIN_NUM(3) Then
            RS = "2หลัง"
        End If
        Return RS
    End Function
#End Region

End Class
