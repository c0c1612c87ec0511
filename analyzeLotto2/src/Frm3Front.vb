' Totals the pay amounts in data_local's H1 table by their first three digits into a fixed
' 1000-row list (000 to 999) and shows the grand total in Tnet. Load sets keep to 100000 and
' starts Timer1. The first tick of Timer1 builds that list once through ยอดรวม, may sort it by
' amount, and maximizes the window on screens up to 768 pixels tall. Selecting a row rebuilds
' ListViewEx2 with the H1 numbers behind that row, using the same filter and multiplier, so the
' detail adds up to the row. ยอดส่งออก builds a separate 100-row two-digit list that keeps only
' the part of each amount above keep. Function keys and buttons share the sort, print, grid and
' close handlers, and the sort, print and grid handlers work on whatever ListViewEx1 holds at the
' time.
Imports VB = Microsoft.VisualBasic

Public Class Frm3Front
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const HL1 As String = "HL1"


    ''' <summary>
    ''' Untyped, so it holds an Object; it starts as HL1, and F3 compares it against HL1 to choose
    ''' the print title.
    ''' </summary>
    Public MODE = HL1
    Public PrintOnly As Boolean = False

    Dim pay As Decimal = 0
    Dim per As Decimal = 0
    ''' <summary>
    ''' Set to 100000 on load. ยอดส่งออก keeps only the part of each two-digit amount above it and
    ''' shows it in its title, and ยอดรวม uses it as the fallback in its DataKEEP2 lookup.
    ''' </summary>
    Dim keep As Decimal = 0
    ''' <summary>
    ''' Appended to the title that the timer passes to ยอดรวม; when empty it adds nothing.
    ''' </summary>
    Public MODE_TEXT = ""

    ''' <summary>
    ''' Each handled key is reported as handled after its handler runs; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' ProcessCmdKey runs before the focused control handles the key, so these keys work
        ' whichever control has focus.
        If keyData = Keys.F1 Then
            F1()
            Return True
        ElseIf keyData = Keys.F2 Then
            F2()
            Return True
        ElseIf keyData = Keys.F3 Then
            F3()
            Return True
        ElseIf keyData = Keys.F4 Then
            F4()
            Return True
        ElseIf keyData = Keys.Escape Then
            cc()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    ListViewEx1.Items.Clear()

    End Sub

    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        keep = 100000
        ' The list is built in the first Timer1 tick, not here, so this handler returns before the
        ' 1000 rows are filled.
        Timer1.Enabled = True
    End Sub

    Sub load_load_keep2()

        ' Cleared first, so calling this again replaces the keep2 rows instead of appending to
        ' them.
        data_local.DataKEEP2.Rows.Clear()

        Dim keepData As DataSet = connect("SELECT *  FROM keep2")
        For i As Integer = 0 To keepData.Tables(0).Rows.Count - 1
            ' Copies num, name and num_keep in that order; ยอดรวม later matches name against the
            ' padded three-digit key in column 3.
            data_local.DataKEEP2.AddDataKEEP2Row(keepData.Tables(0).Rows(i)("num"), keepData.Tables(0).Rows(i)("name"), keepData.Tables(0).Rows(i)("num_keep"))
        Next

    End Sub


    ''' <summary>
    ''' Rebuilds ListViewEx1 in two passes. The first creates rows 000 to 999 and adds each
    ''' qualifying H1 row's pay, times its multiplier, into the row of its first three digits. The
    ''' second pass sums the grand total, greys rows that are still zero and redraws each label with
    ''' spacing chosen by the length of the amount. The waiting panel stays visible until the list
    ''' is done.
    ''' </summary>
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 3 ตัวหน้า")


        PanelEx1.Text = "รอสักครู่.."
        PanelEx1.Visible = True

        Label1.Text = title
        Me.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ' Lets the waiting panel paint before the long fill; BeginUpdate above stops the list from
        ' redrawing for every row.
        Application.DoEvents()

        ' Nothing for a Decimal is 0, so the total starts at zero.
        Dim total As Decimal = Nothing

        '''''''''''Insert items''''''''''''''''

        For i As Integer = 0 To 999

            With ListViewEx1
                ' The index of the row about to be added always equals i, which is why later code
                ' can address row n directly by its number.
                Dim c As Integer = .Items.Count ' This gives your itemcount
                .Items.Add(Format(i, "000") & " :")
                .Items(c).SubItems.Add("")
                ' Column 2 starts as "0", so the string additions below have a number to add to.
                .Items(c).SubItems.Add("0")
                .Items(c).SubItems.Add(Format(i, "000"))
            End With
            PanelEx1.Text = "รอสักครู่.." & Format(i, "000")
        Next

        '''''''''load เลขไว้   H3F  H3B  TF TB ฯลฯ

        With data_local

            For i As Integer = 0 To .Tables("H1").Rows.Count - 1

                ' num must not be DBNull here, because it is assigned straight to a String.
                Dim Num_Mode As String = .Tables("H1").Rows(i)("num")
                Dim Num_Mode_2 As String = ""
                Dim Text_pay As Decimal = 0
                Dim Text_pay_10334 As Decimal = 0

                ' An empty or DBNull pay (both give "" from ToString) leaves the amount at 0.
                If .Tables("H1").Rows(i)("pay").ToString <> "" Then Text_pay = .Tables("H1").Rows(i)("pay")
                If .Tables("H1").Rows(i)("pay_10334").ToString <> "" Then Text_pay_10334 = .Tables("H1").Rows(i)("pay_10334")


                ' Four-character numbers and those shorter than three are skipped here and in the
                ' detail list alike, which keeps tile totals and detail sums equal.
                If .Tables("H1").Rows(i)("num").ToString.Length = 4 OrElse .Tables("H1").Rows(i)("num").ToString.Length < 3 Then


                ElseIf IsNumeric(Num_Mode) Then   'ถ้าเป็นระบบ  keep2

                    ' The result of GET_จำนวนชุดลาว for the row's num_rate is used below to
                    ' multiply the pay.
                    Dim nCount = GET_จำนวนชุดลาว(.Tables("H1").Rows(i)("num_rate").ToString)

                    ' The first three characters are joined and converted to Integer, so "12345"
                    ' gives row 123 and "012…" gives row 12. The number must be numeric with at
                    ' least three characters here, since four-character and shorter numbers were
                    ' skipped above.
                    Dim Trun_Index As Integer = Num_Mode(0) & Num_Mode(1) & Num_Mode(2)

                    ' In VB, a string plus a number adds numerically: with Text "0", pay 50 and
                    ' multiplier 2, the text becomes "100". Several H1 rows with the same first
                    ' three digits accumulate into one row.
                    ListViewEx1.Items(Trun_Index).SubItems(2).Text += Text_pay * nCount

                    ' Shows the last contributing full number with the running sum; the second
                    ' pass overwrites this label whenever the amount has 1 to 8 characters.
                    ListViewEx1.Items(Trun_Index).SubItems(0).Text = Num_Mode & " :" & ListViewEx1.Items(Trun_Index).SubItems(2).Text


                End If


            Next


        End With


        With ListViewEx1

            For Each item As ListViewItem In .Items

                ' The Decimal total converts the column text; every row holds a number here, since
                ' each started as "0" and only gained numeric sums.
                total += item.SubItems(2).Text

                ' Spaces and colons are stripped before CDec reads the text below.
                item.SubItems(2).Text = item.SubItems(2).Text.Replace(" ", "").Replace(":", "")

                ' Defaults to keep; the loop replaces it with num_keep from the first DataKEEP2
                ' row whose name equals this row's three-digit key.
                Dim ชุด2ประจำงวด = keep
                ''------------------------------------------------
                For i As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If item.SubItems(3).Text = data_local.DataKEEP2.Rows(i)("name") Then
                        ชุด2ประจำงวด = data_local.DataKEEP2.Rows(i)("num_keep")
                        Exit For
                    End If
                Next
                '---------------------------------------------

                If CDec(item.SubItems(2).Text) = 0 Then
                    item.ForeColor = Color.LightGray
                End If


                ' The spacing around the colon depends on how many characters the amount has. For
                ' example, key 123 with amount "100" (3 characters) gives "123  :100". Amounts
                ' longer than 8 characters keep the label set earlier.
                If Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 1 Then
                    Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " :" & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
                ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 2 Then
                    Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " : " & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
                ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 3 Then
                    Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & "  :" & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
                ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 4 Then
                    Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " :  " & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
                ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 5 Then
                    Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & "   :" & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
                ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 6 Then
                    Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " :   " & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
                ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 7 Then
                    Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & "    :" & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
                ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 8 Then
                    Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " :    " & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
                End If

            Next
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        End With

        ' Formatted with thousands separators, so 1234567 shows as "1,234,567".
        Tnet.Text = Format(total, "#,##0").Replace(" ", "").Replace(":", "")

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()

    End Sub



 ''' <summary>
 ''' Builds rows 00 to 99. For H1 rows whose num_rate is F, it spreads each pay over the two-digit
 ''' rows that the row's pattern covers. A final pass keeps only the amount above keep in each row,
 ''' colours and relabels the row, and totals the remainders into Tnet. Rows with a three-character
 ''' num are passed over.
 ''' </summary>
 Sub ยอดส่งออก()

     PanelEx1.Text = "รอสักครู่.."
     PanelEx1.Visible = True

     ' The title shows keep with thousands separators, for example 100000 as "100,000".
     Label1.Text = "เลขที่จำนวนไม่ถึง " & Format(keep, "#,##0") & " บาท"


     ListViewEx1.BeginUpdate()
     ListViewEx1.Items.Clear()
     Application.DoEvents()

     Dim total As Decimal = Nothing


     '''''''''Insert items''''''''''''''''

     For i As Integer = 0 To 99
        With ListViewEx1
            ' As in ยอดรวม, row i holds key i, so a two-digit number's integer value is its row
            ' index.
            Dim c As Integer = .Items.Count ' This gives your itemcount
            .Items.Add(Format(i, "00") & " :")
            .Items(c).SubItems.Add("")
            .Items(c).SubItems.Add("0")
            .Items(c).SubItems.Add(Format(i, "00"))
        End With

    Next

    '''''''''load เลขไว้   H3F  H3B  TF TB ฯลฯ


    With data_local


        For i As Integer = 0 To .Tables("H1").Rows.Count - 1

            Dim Num_Mode As String = .Tables("H1").Rows(i)("num")
            Dim Num_Mode_2 As String = ""
            Dim Text_pay As Decimal = 0
            Dim Text_pay_10334 As Decimal = 0

            If .Tables("H1").Rows(i)("pay").ToString <> "" Then Text_pay = .Tables("H1").Rows(i)("pay")
            If .Tables("H1").Rows(i)("pay_10334").ToString <> "" Then Text_pay_10334 = .Tables("H1").Rows(i)("pay_10334")

            ' Three-character numbers are skipped; only the "F" rate rows below are counted.
            If .Tables("H1").Rows(i)("num").ToString.Length = 3 Then

                '-------------

            Else
                ' Only F-rate rows contribute; all other rows are ignored.
                If .Tables("H1").Rows(i)("num_rate").ToString = "F" Then

                    ' With num_mode_2 set to B, only the number's own row gets pay; no reversed
                    ' number or pattern is applied.
                    If .Tables("H1").Rows(i)("num_mode_2").ToString = "B" Then

                        'ถ้าเป็นระบบ  keep2
                        If IsNumeric(Num_Mode) Then

                            ' CInt gives the row, so "07" becomes 7; the string sum adds
                            ' numerically as in ยอดรวม.
                            Me.ListViewEx1.Items(CInt(Num_Mode)).SubItems(2).Text += Text_pay

                            Me.ListViewEx1.Items(CInt(Num_Mode)).SubItems(0).Text = Num_Mode & " :" & Me.ListViewEx1.Items(CInt(Num_Mode)).SubItems(2).Text

                        End If

                    Else

                        ' For a number without # or * and with pay_10334 set, the first two
                        ' characters are swapped, so "12" gives "21". That row receives pay_10334
                        ' after the pattern branches.
                        If (.Tables("H1").Rows(i)("pay_10334").ToString <> "" And .Tables("H1").Rows(i)("num").ToString.IndexOf("#") = -1 And .Tables("H1").Rows(i)("num").ToString.IndexOf("*") = -1) Then
                            Num_Mode_2 = .Tables("H1").Rows(i)("num").ToString(1) & .Tables("H1").Rows(i)("num").ToString(0)
                        End If
                        '----------------------
                        If .Tables("H1").Rows(i)("num").ToString = "##10" Then
                            ' Covers the ten doubles 00, 11 up to 99. This case must stay ahead of
                            ' the leading-# test, because "##10" also starts with #.
                            Dim cnt As New ArrayList
                            cnt.Add("00")
                            cnt.Add("11")
                            cnt.Add("22")
                            cnt.Add("33")
                            cnt.Add("44")
                            cnt.Add("55")
                            cnt.Add("66")
                            cnt.Add("77")
                            cnt.Add("88")
                            cnt.Add("99")

                            For j As Integer = 0 To cnt.Count - 1
                                Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(2).Text += Text_pay
                                ' The label uses CInt, so row 00 reads "0 :" until the final pass
                                ' relabels it.
                                Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(0).Text = CInt(cnt(j)) & " :" & Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(2).Text
                            Next
                        ElseIf .Tables("H1").Rows(i)("num").ToString.IndexOf("#") = 0 Then
                            ' A leading # keeps the second character as the units digit, so "#5"
                            ' covers 05, 15 up to 95.
                            Dim cnt As New ArrayList
                            cnt.Add("0" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("1" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("2" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("3" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("4" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("5" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("6" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("7" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("8" & .Tables("H1").Rows(i)("num").ToString(1))
                            cnt.Add("9" & .Tables("H1").Rows(i)("num").ToString(1))
                            For j As Integer = 0 To cnt.Count - 1
                                Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(2).Text += Text_pay
                                Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(0).Text = CInt(cnt(j)) & " :" & Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(2).Text
                            Next
                        ElseIf .Tables("H1").Rows(i)("num").ToString.IndexOf("#") = 1 Then
                            ' A # in second place keeps the first character as the tens digit, so
                            ' "3#" covers 30 to 39.
                            Dim cnt As New ArrayList
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "0")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "1")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "2")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "3")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "4")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "5")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "6")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "7")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "8")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "9")
                            For j As Integer = 0 To cnt.Count - 1
                                Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(2).Text += Text_pay
                                Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(0).Text = CInt(cnt(j)) & " :" & Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(2).Text
                            Next
                            '--------------------------------
                        ElseIf .Tables("H1").Rows(i)("num").ToString.IndexOf("*") <> -1 Then
                            ' A * covers the two-digit numbers that contain the first character.
                            ' For example, "3*" gives 30 to 39 plus 03, 13, 23, 43 up to 93, which
                            ' is 19 rows. 33 is counted once because the second set of Adds skips
                            ' the double.
                            Dim cnt As New ArrayList
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "0")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "1")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "2")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "3")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "4")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "5")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "6")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "7")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "8")
                            cnt.Add(.Tables("H1").Rows(i)("num").ToString(0) & "9")

                            If .Tables("H1").Rows(i)("num").ToString(0) <> "0" Then cnt.Add("0" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "1" Then cnt.Add("1" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "2" Then cnt.Add("2" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "3" Then cnt.Add("3" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "4" Then cnt.Add("4" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "5" Then cnt.Add("5" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "6" Then cnt.Add("6" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "7" Then cnt.Add("7" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "8" Then cnt.Add("8" & .Tables("H1").Rows(i)("num").ToString(0))
                            If .Tables("H1").Rows(i)("num").ToString(0) <> "9" Then cnt.Add("9" & .Tables("H1").Rows(i)("num").ToString(0))

                            For j As Integer = 0 To cnt.Count - 1
                                Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(2).Text += Text_pay
                                Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(0).Text = CInt(cnt(j)) & " :" & Me.ListViewEx1.Items(CInt(cnt(j))).SubItems(2).Text
                            Next

                            '--------------------------------
                        Else
                            ' Any other numeric num lands on its own row; a non-numeric one is
                            ' dropped.
                            If IsNumeric(Num_Mode) Then
                                Me.ListViewEx1.Items(CInt(Num_Mode)).SubItems(2).Text += Text_pay
                                Me.ListViewEx1.Items(CInt(Num_Mode)).SubItems(0).Text = Num_Mode & " :" & Me.ListViewEx1.Items(CInt(Num_Mode)).SubItems(2).Text
                            End If
                        End If

                        ' Runs after the pattern branches; Num_Mode_2 is set only when num has no
                        ' # or *, so pattern rows never get a reversed entry.
                        If Num_Mode_2 <> "" Then
                            If IsNumeric(Num_Mode_2) Then
                                Me.ListViewEx1.Items(CInt(Num_Mode_2)).SubItems(2).Text += Text_pay_10334
                                Me.ListViewEx1.Items(CInt(Num_Mode_2)).SubItems(0).Text = Num_Mode_2 & " :" & Me.ListViewEx1.Items(CInt(Num_Mode_2)).SubItems(2).Text
                            End If
                        End If

                    End If

                End If

            End If

        Next

    End With


    With ListViewEx1
        For Each item As ListViewItem In .Items

            ''''''''''''''''''''''''''''''''ตรงนี้เอาเฉพาะที่ยอดยังไม่เกิน KEEP

            If CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text) > keep Then
                ' Amounts above keep retain only the excess and turn fuchsia; the others become 0
                ' and turn lime green. With keep at 100000, 130000 becomes 30000 and 80000 becomes
                ' 0.
                Me.ListViewEx1.Items(item.Index).SubItems(2).Text -= keep
                Me.ListViewEx1.Items(item.Index).ForeColor = Color.Fuchsia
            Else
                Me.ListViewEx1.Items(item.Index).SubItems(2).Text = 0
                Me.ListViewEx1.Items(item.Index).ForeColor = Color.LimeGreen
            End If

            ' Same spacing rule as in ยอดรวม, applied here to the remaining excess.
            If Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 1 Then
                Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " :" & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
            ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 2 Then
                Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " : " & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
            ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 3 Then
                Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & "  :" & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
            ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 4 Then
                Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " :  " & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
            ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 5 Then
                Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & "   :" & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
            ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 6 Then
                Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " :   " & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
            ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 7 Then
                Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & "    :" & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
            ElseIf Me.ListViewEx1.Items(item.Index).SubItems(2).Text.Length = 8 Then
                Me.ListViewEx1.Items(item.Index).SubItems(0).Text = Me.ListViewEx1.Items(item.Index).SubItems(3).Text & " :    " & CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)
            End If


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            total += CDec(Me.ListViewEx1.Items(item.Index).SubItems(2).Text)

        Next
    End With
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Tnet.Text = Format(total, "#,##0")

    PanelEx1.Visible = False
    ListViewEx1.EndUpdate()

End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub

    ''' <summary>
    ''' Sorts by column 3, the zero-padded number key, in ascending order.
    ''' </summary>
    Sub F1()

         Dim columnSorter As ListViewComparer
        ' Set the ListViewItemSorter property to a new ListViewComparer
        ' object. Setting this property immediately sorts the 
        ' ListView using the ListViewComparer object.


        Dim col1 As Integer = 3
        columnSorter = New ListViewComparer(col1, SortOrder.Ascending)
        Me.ListViewEx1.ListViewItemSorter = columnSorter
        ' Call the sort method to manually sort.
        Me.ListViewEx1.Sort()

    End Sub

    ''' <summary>
    ''' Sorts by column 2, the amount, in descending order; the timer calls this after the build
    ''' unless เรียงเลขล่าสุด is set.
    ''' </summary>
    Sub F2()
        Dim columnSorter As ListViewComparer

        Dim col1 As Integer = 2
        columnSorter = New ListViewComparer(col1, SortOrder.Descending)
        Me.ListViewEx1.ListViewItemSorter = columnSorter
        ' Call the sort method to manually sort.
        Me.ListViewEx1.Sort()

    End Sub

    ''' <summary>
    ''' Prints the current list by calling PrintSumStart, PrintSumLaos and PrintSumEnd(False) in
    ''' that order, passing the title, the list and Tnet's text. In HL1 mode the title is a fixed
    ''' text instead of Label1's.
    ''' </summary>
    Sub F3()

        Dim Title = Label1.Text

        If MODE = HL1 Then
            Title = "ยอดแต่ละตัวของหุ้น" & " "
        End If



        PrintSumStart()
        PrintSumLaos(MODE, Title, ListViewEx1, Tnet.Text, 0, Tnet.Text)
        PrintSumEnd(False)


    End Sub

    Sub cc()

        ' Closing raises FormClosing, whose handler clears the list.
        Me.Close()

     End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Disabled first, so the build runs on this one tick only.
        Timer1.Enabled = False
        ยอดรวม("ยอดรวมปิด ลูกโต" & MODE_TEXT)

        ' When เรียงเลขล่าสุด is true, the list stays in number order.
        If Not เรียงเลขล่าสุด Then F2()

        Dim rect As Rectangle = Screen.PrimaryScreen.Bounds
        ' Screens up to 768 pixels tall get a maximized window.
        If (rect.Height <= 768) Then Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Fills ListViewEx2 with each H1 number that contributed to the selected row of ListViewEx1,
    ''' showing pay times its multiplier, merging repeats and sorting by number.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged

        Dim row As Integer = -1
        ' SelectedItems can be empty when this event fires, for instance when the selection moves
        ' away from a row. The index lookup then throws, row stays -1, and the rebuild is skipped.
        Try
            row = Me.ListViewEx1.SelectedItems(0).Index
        Catch ex As Exception
        End Try

        If row <> -1 Then

            ListViewEx2.Items.Clear()


            ''-------------------------------
            Dim ListViewItemSorter = Nothing
           ' The sorter is removed while the rows are added; after the loop, a new ascending
           ' sorter on column 0 is set.
           Me.ListViewEx2.ListViewItemSorter = ListViewItemSorter
          ''-------------------------------


            With data_local

                For i As Integer = 0 To .Tables("H1").Rows.Count - 1

                    Dim Num_Mode As String = .Tables("H1").Rows(i)("num")
                    Dim Num_Mode_2 As String = ""
                    Dim Text_pay As Decimal = 0
                    Dim Text_pay_10334 As Decimal = 0

                    If .Tables("H1").Rows(i)("pay").ToString <> "" Then Text_pay = .Tables("H1").Rows(i)("pay")
                    If .Tables("H1").Rows(i)("pay_10334").ToString <> "" Then Text_pay_10334 = .Tables("H1").Rows(i)("pay_10334")


                    If .Tables("H1").Rows(i)("num").ToString.Length = 4 OrElse .Tables("H1").Rows(i)("num").ToString.Length < 3 Then


                    ElseIf IsNumeric(Num_Mode) Then 'ถ้าเป็นระบบ  keep2

                        Dim nCount = GET_จำนวนชุดลาว(.Tables("H1").Rows(i)("num_rate").ToString)

                        Text_pay = Text_pay * nCount


                        Dim Trun_Index As Integer = Num_Mode(0) & Num_Mode(1) & Num_Mode(2)


                        ' Comparing an Integer with a String compares numerically, so 7 matches
                        ' the key "007"; numbers that belong to other keys jump to NEXT_.
                        If Trun_Index <> Me.ListViewEx1.Items(row).SubItems(3).Text Then GoTo NEXT_

                        Dim ix As Integer = -1


                        ' Linear search for an existing line with the same full number.
                        For j As Integer = 0 To Me.ListViewEx2.Items.Count - 1
                            If Me.ListViewEx2.Items(j).SubItems(0).Text = Num_Mode Then ix = j : Exit For
                        Next

                        If ix = -1 Then
                            Me.ListViewEx2.Items.Add(Num_Mode)
                            Me.ListViewEx2.Items(Me.ListViewEx2.Items.Count - 1).SubItems.Add(Text_pay)
                        Else
                            ' Repeats add into one line: two rows for 12345 paying 10 and 20 with
                            ' multiplier 1 give 30.
                            Me.ListViewEx2.Items(ix).SubItems(1).Text += Text_pay
                        End If



                    End If

NEXT_:
                Next

                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


                Dim col As Integer = 0
                Dim columnSorter1 As ListViewComparer

                columnSorter1 = New ListViewComparer(col, SortOrder.Ascending)
                Me.ListViewEx2.ListViewItemSorter = columnSorter1
                ' Call the sort method to manually sort.
                Me.ListViewEx2.Sort()


          End With


        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub

    ''' <summary>
    ''' Hands the current list to Frm1000X1000 in its current order. It copies the title, resets
    ''' Label_SET to 0, clears numberArr and adds one {number, amount} pair per row from columns 3
    ''' and 2. The form then opens modally.
    ''' </summary>
    Sub F4()

        Frm1000X1000.Text = Label1.Text


        Frm1000X1000.Label_SET.Text = 0

        Frm1000X1000.numberArr.Clear()


        For i As Integer = 0 To ListViewEx1.Items.Count - 1


            Dim numberArr() As Object = {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm1000X1000.numberArr.Add(numberArr)

        Next

        Frm1000X1000.ShowDialog()

    End Sub

End Class
