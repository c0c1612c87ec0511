''' <summary>
''' Totals amounts from the shared data_local TABLE_FILTER table into ListViewEx1, one row per
''' three-digit key from 000 to 999, and shows in ListViewEx2 the four-character numbers behind
''' whichever key is selected. Each list row holds a label in column 0, the running total as text in
''' column 2 and the zero-padded key in column 3, and every routine here reads those columns, so
''' that layout must stay as built. Load sets keep and starts Timer1, whose single tick runs ยอดรวม
''' once the form is up and then sorts by total. ยอดส่งออก rebuilds the same list for keys 000 to
''' 099 and keeps only the part of each total above keep. Keys F1 to F4 and Buttons 1, 2, 3 and 5
''' run the same F1 to F4 routines for sorting, printing and the grid dialog, and Esc or Button4
''' closes the form.
''' </summary>
Public Class Frm3Back
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const ALL_BACK As String = "ALL_BACK"
    Private Const COL_ASSOCIATE As String = "COL_ASSOCIATE"
    Private Const COL_BOTTOM As String = "COL_BOTTOM"
    Private Const COL_NUMBER As String = "COL_NUMBER"
    Private Const COL_NUMBER7 As String = "COL_NUMBER7"
    Private Const COL_POINT As String = "COL_POINT"
    Private Const COL_TOP As String = "COL_TOP"
    Private Const LAO As String = "LAO"
    Private Const TABLE_FILTER As String = "TABLE_FILTER"

    ''' <summary>
    ''' MODE has no declared type, so it is an Object that starts as LAO; F3 compares it with LAO to
    ''' pick the printed title and passes it on to PrintSumLaos.
    ''' </summary>
    Public MODE = LAO
    Public PrintOnly As Boolean = False
#Region "variable"
    ''' <summary>
    ''' keep is the per-key threshold used by ยอดส่งออก and the amount shown in its title; it stays
    ''' zero until the Load handler sets it.
    ''' </summary>
    Dim pay, per, keep As Decimal

#End Region


    ''' <summary>
    ''' MODE_TEXT is appended to the title that the timer tick hands to ยอดรวม, so it has to be set
    ''' before the form loads to show up.
    ''' </summary>
    Public MODE_TEXT = ""

    ''' <summary>
    ''' Each F-key and Esc is reported as handled after its action; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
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
    ''' <summary>
    ''' Empties ListViewEx1 on every close, whether it comes from Esc, Button4 or the window's own
    ''' close box.
    ''' </summary>
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' keep is fixed at 100000 here, so ยอดส่งออก always measures the part of each total above
        ' that amount.
        keep = 100000
        ' The heavy work is deferred to the first timer tick so that Load returns and the form can
        ' appear before the list is filled.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Clears data_local.DataKEEP2 before the query, so calling this again replaces the rows rather
    ''' than doubling them; each keep2 row is copied as number, bet and point, and an empty result
    ''' leaves the table empty.
    ''' </summary>
    Public Sub load_load_keep2()
        Dim d As DataSet
        'ถ้าเคยเปิดไฟล์เก่าอ่านมาหมดแล้ว จะเจาะจงให้มาเลยเร็วกว่า
        data_local.DataKEEP2.Rows.Clear()
        d = connect("SELECT * FROM `keep2` ")
        For i As Integer = 0 To d.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(d.Tables(0).Rows(i)("number"), d.Tables(0).Rows(i)("bet"), d.Tables(0).Rows(i)("point"))
        Next
    End Sub

    ''' <summary>
    ''' Builds 1000 zero-total rows, adds each qualifying filter row's weighted amount to the row
    ''' for its last three characters, then sums, strips and pads the totals; the optional title
    ''' goes to both Label1 and the window caption.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = "กำลังคำนวน..."
        PanelEx1.Visible = True
        Label1.Text = title : Me.Text = title
        ' Redraw stays suspended until EndUpdate at the end, and DoEvents lets the progress panel
        ' and new title paint before the long loops start.
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()
        Dim d As DataSet = data_local
        ' Rows are added in key order, so an item's index equals its key number; the accumulation
        ' loop below relies on that to reach key 234 as Items(234).
        For main As Integer = 0 To 999
            With ListViewEx1
                Dim index As Integer = .Items.Count
                .Items.Add(Format(main, "000") & " แต้ม ")
                .Items(index).SubItems.Add("")
                .Items(index).SubItems.Add("0")
                .Items(index).SubItems.Add(Format(main, "000"))
            End With
            PanelEx1.Text = "กำลังคำนวน..." & Format(main, "000")
        Next
        ' Each filter row adds COL_TOP multiplied by GET_จำนวนชุดลาว of its COL_ASSOCIATE text;
        ' COL_BOTTOM is read but plays no part in this total.
        For i As Integer = 0 To d.Tables(TABLE_FILTER).Rows.Count - 1
            Dim num7 As String = d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7)
            Dim band As String = ""
            Dim piad As Decimal = 0
            Dim top As Decimal = 0
            ' An empty COL_TOP leaves piad at 0, so that row adds nothing to its key.
            If d.Tables(TABLE_FILTER).Rows(i)(COL_TOP).ToString <> "" Then piad = d.Tables(TABLE_FILTER).Rows(i)(COL_TOP)
            If d.Tables(TABLE_FILTER).Rows(i)(COL_BOTTOM).ToString <> "" Then top = d.Tables(TABLE_FILTER).Rows(i)(COL_BOTTOM)
            ' Only values exactly four characters long that IsNumeric accepts are counted; every
            ' other length falls into the empty branch and is skipped.
            If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString.Length <> 4 Then
            ElseIf IsNumeric(num7) Then
                Dim piad2 As Decimal = GET_จำนวนชุดลาว(d.Tables(TABLE_FILTER).Rows(i)(COL_ASSOCIATE).ToString)
                ' The last three characters become the item index, e.g. "5123" with COL_TOP 20 and
                ' a multiplier of 3 adds 60 to item 123.
                Dim index As Integer = num7(1) & num7(2) & num7(3)
                With ListViewEx1
                    .Items(index).SubItems(2).Text = CDec(.Items(index).SubItems(2).Text) + (piad * piad2)
                    ' This label uses the full four-character number, but the final loop rewrites
                    ' column 0 from the key for totals up to eight characters long.
                    .Items(index).SubItems(0).Text = num7 & " แต้ม " & .Items(index).SubItems(2).Text
                End With
            End If
        Next

        ' Second pass over all rows: totals are summed, reformatted, greyed out when zero and
        ' written back into the padded label.
        Dim allsum As Decimal = 0
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' allsum is added from the decimal value before the text is reformatted, so stripping
            ' commas below cannot change the sum.
            allsum += CDec(ListViewEx1.Items(i).SubItems(2).Text)
            'ตัดคอมม่า
            ListViewEx1.Items(i).SubItems(2).Text = ListViewEx1.Items(i).SubItems(2).Text.Replace(",", "").Replace(".00", "")

            Dim keep2_top As Decimal = keep
            For k2 As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                If ListViewEx1.Items(i).SubItems(3).Text = data_local.DataKEEP2.Rows(k2)(COL_NUMBER) Then
                    keep2_top = data_local.DataKEEP2.Rows(k2)(COL_POINT)
                    Exit For
                End If
            Next
            ' Keys that received nothing are shown in light gray.
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then
                ListViewEx1.Items(i).ForeColor = Color.LightGray
            End If
            ' Padding after the label shrinks as the total grows: one character gets three spaces,
            ' two get two, three get one and four to eight get none, e.g. key 123 with total 60
            ' reads "123 แต้ม  60"; longer totals keep the earlier label.
            If (ListViewEx1.Items(i).SubItems(2).Text.Length = 1) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 2) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 3) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 4) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 5) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 6) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 7) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 8) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If

        Next
        ' The grand total drops separators and a trailing ".00", e.g. 1234567 becomes
        ' "1,234,567.00" and then "1234567", while 12.5 stays "12.50".
        Tnet.Text = Format(allsum, "###,###,###,##0.00").Replace(",", "").Replace(".00", "")

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Builds rows for keys 000 to 099, adds amounts from two-character filter rows whose
    ''' COL_ASSOCIATE equals ALL_BACK, and then shows only how far each key's total goes above keep.
    ''' </summary>
    Public Sub ยอดส่งออก()
        PanelEx1.Text = "กำลังคำนวน..."
        PanelEx1.Visible = True
        Label1.Text = "ยอดส่งออกเกิน " & Format(keep, "###,###,###,##0.00") & " บาท ที่เป็น 1 ตัว"
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        Application.DoEvents()
        Dim d As DataSet = data_local
        ' As in ยอดรวม, item index equals key value, so CInt("37") addresses item 37.
        For main As Integer = 0 To 99
            With ListViewEx1
                Dim index As Integer = .Items.Count
                .Items.Add(Format(main, "000") & " แต้ม ")
                .Items(index).SubItems.Add("")
                .Items(index).SubItems.Add("0")
                .Items(index).SubItems.Add(Format(main, "000"))
            End With
        Next
        For i As Integer = 0 To d.Tables(TABLE_FILTER).Rows.Count - 1
            Dim num7 As String = d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7)
            Dim band As String = ""
            Dim piad As Decimal = 0
            Dim top As Decimal = 0
            If d.Tables(TABLE_FILTER).Rows(i)(COL_TOP).ToString <> "" Then piad = d.Tables(TABLE_FILTER).Rows(i)(COL_TOP)
            If d.Tables(TABLE_FILTER).Rows(i)(COL_BOTTOM).ToString <> "" Then top = d.Tables(TABLE_FILTER).Rows(i)(COL_BOTTOM)
            ' Rows whose COL_NUMBER7 is not exactly two characters long are skipped by the empty
            ' branch.
            If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString.Length <> 2 Then
            ElseIf d.Tables(TABLE_FILTER).Rows(i)(COL_ASSOCIATE).ToString = ALL_BACK Then
                If d.Tables(TABLE_FILTER).Rows(i)("").ToString = "" Then
                    If IsNumeric(num7) Then
                        ListViewEx1.Items(CInt(num7)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(num7)).SubItems(2).Text) + piad
                        ListViewEx1.Items(CInt(num7)).SubItems(0).Text = num7 & " แต้ม " & ListViewEx1.Items(CInt(num7)).SubItems(2).Text
                    End If
                Else
                    ' band is the pair reversed, e.g. "37" gives "73", and is set only when
                    ' COL_BOTTOM has a value and neither marker character appears.
                    If d.Tables(TABLE_FILTER).Rows(i)(COL_BOTTOM).ToString <> "" And d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString.IndexOf("°") = -1 And d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString.IndexOf("₪") = -1 Then band = d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1) & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0)
                    ' The cascade tests "°" at position 0, then "°" at position 1, then "₪"
                    ' anywhere; a plain numeric pair reaches the last branch and adds piad to its
                    ' own key.
                    If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString = "" Then
                        Dim doubles As New ArrayList
                        doubles.Add("000")
                        doubles.Add("")
                        doubles.Add("")
                        doubles.Add("")
                        doubles.Add("")
                        doubles.Add("")
                        doubles.Add("")
                        doubles.Add("")
                        doubles.Add("")
                        doubles.Add("")
                        For k As Integer = 0 To doubles.Count - 1
                            ListViewEx1.Items(CInt(doubles(k))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(doubles(k))).SubItems(2).Text) + piad
                            ListViewEx1.Items(CInt(doubles(k))).SubItems(0).Text = CInt(doubles(k)) & " แต้ม " & ListViewEx1.Items(CInt(doubles(k))).SubItems(2).Text
                        Next
                    ElseIf d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString.IndexOf("°") = 0 Then
                        Dim front As New ArrayList
                        front.Add("0" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        front.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(1))
                        For k As Integer = 0 To front.Count - 1
                            ListViewEx1.Items(CInt(front(k))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(front(k))).SubItems(2).Text) + piad
                            ListViewEx1.Items(CInt(front(k))).SubItems(0).Text = CInt(front(k)) & " แต้ม " & ListViewEx1.Items(CInt(front(k))).SubItems(2).Text
                        Next
                    ElseIf d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString.IndexOf("°") = 1 Then
                        Dim back As New ArrayList
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "0")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        back.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        For k As Integer = 0 To back.Count - 1
                            ListViewEx1.Items(CInt(back(k))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(back(k))).SubItems(2).Text) + piad
                            ListViewEx1.Items(CInt(back(k))).SubItems(0).Text = CInt(back(k)) & " แต้ม " & ListViewEx1.Items(CInt(back(k))).SubItems(2).Text
                        Next
                    ElseIf d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString.IndexOf("₪") <> -1 Then
                        Dim both As New ArrayList
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "0")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        both.Add(d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) & "")
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "0" Then both.Add("0" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0) <> "" Then both.Add("" & d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString()(0))
                        For k As Integer = 0 To both.Count - 1
                            ListViewEx1.Items(CInt(both(k))).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(both(k))).SubItems(2).Text) + piad
                            ListViewEx1.Items(CInt(both(k))).SubItems(0).Text = CInt(both(k)) & " แต้ม " & ListViewEx1.Items(CInt(both(k))).SubItems(2).Text
                        Next
                    Else
                        If IsNumeric(num7) Then
                            ListViewEx1.Items(CInt(num7)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(num7)).SubItems(2).Text) + piad
                            ListViewEx1.Items(CInt(num7)).SubItems(0).Text = num7 & " แต้ม " & ListViewEx1.Items(CInt(num7)).SubItems(2).Text
                        End If
                    End If
                    ' The reversed pair receives the COL_BOTTOM amount, e.g. "37" with COL_BOTTOM
                    ' 10 adds 10 to item 73.
                    If band <> "" Then
                        If IsNumeric(band) Then
                            ListViewEx1.Items(CInt(band)).SubItems(2).Text = CDec(ListViewEx1.Items(CInt(band)).SubItems(2).Text) + top
                            ListViewEx1.Items(CInt(band)).SubItems(0).Text = band & " แต้ม " & ListViewEx1.Items(CInt(band)).SubItems(2).Text
                        End If
                    End If
                End If
            End If
        Next

        Dim allsum As Decimal = 0
        ' Only the excess over keep remains, e.g. a total of 130000 with keep 100000 shows 30000
        ' in fuchsia, and a total at or below keep shows 0 in green.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            If CDec(ListViewEx1.Items(i).SubItems(2).Text) > keep Then
                ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - keep
                ListViewEx1.Items(i).ForeColor = Color.Fuchsia
            Else
                ListViewEx1.Items(i).SubItems(2).Text = 0
                ListViewEx1.Items(i).ForeColor = Color.LimeGreen
            End If
            ' Same padding rule as in ยอดรวม, applied to the excess rather than the raw total.
            If (ListViewEx1.Items(i).SubItems(2).Text.Length = 1) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม   " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 2) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม  " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 3) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 4) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 5) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 6) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 7) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            ElseIf (ListViewEx1.Items(i).SubItems(2).Text.Length = 8) Then
                ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " แต้ม" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
            End If
            ' The grand total is the sum of the excesses, not of the raw totals.
            allsum += CDec(ListViewEx1.Items(i).SubItems(2).Text)
        Next
        ' Unlike ยอดรวม, this total keeps its thousands separators and two decimals.
        Tnet.Text = Format(allsum, "#,###,##0.00")

        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub


    ''' <summary>
    ''' The buttons run the same routines as the matching function keys, so both paths behave
    ''' identically.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub
    ''' <summary>
    ''' Sorts ascending on column 3, the zero-padded key, which puts the rows back in key order
    ''' after F2.
    ''' </summary>
    Public Sub F1()
        Dim Column As Integer = 3
        Dim header As ColumnHeader = ListViewEx1.Columns(Column)
        ListViewEx1.ListViewItemSorter = New ListViewComparer(Column, SortOrder.Ascending)
        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Sorts descending on column 2, the total, so the largest amounts come first.
    ''' </summary>
    Public Sub F2()
        Dim Column As Integer = 2
        Dim header As ColumnHeader = ListViewEx1.Columns(Column)
        ListViewEx1.ListViewItemSorter = New ListViewComparer(Column, SortOrder.Descending)
        ListViewEx1.Sort()

    End Sub
    ''' <summary>
    ''' Label1's text is the title unless MODE equals LAO, which it does by default; the start, body
    ''' and end print calls must run in this order.
    ''' </summary>
    Public Sub F3()
        Dim title As String = Label1.Text
        If MODE = LAO Then title = "จำนวนชุด ยืน"
        PrintSumStart()
        PrintSumLaos(MODE, title, ListViewEx1, Tnet.Text, 0, Tnet.Text)
        PrintSumEnd(False)
    End Sub

    ''' <summary>
    ''' Hands every row's key and total, in the list's current order, to Frm1000X1000 as two-element
    ''' arrays.
    ''' </summary>
    Public Sub F4()
        Frm1000X1000.Text = Label1.Text
        Frm1000X1000.Label_SET.Text = LAO_PRICE3ตรง
        ' numberArr is cleared first so that pressing F4 again does not add the rows a second
        ' time.
        Frm1000X1000.numberArr.Clear()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim n4() As Object = {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm1000X1000.numberArr.Add(n4)
        Next
        ' The dialog is modal, so this form waits until it is closed.
        Frm1000X1000.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closing here raises FormClosing, which clears the list.
    ''' </summary>
    Public Sub cc()
        Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this a one-time run after Load.
        Timer1.Enabled = False

        ยอดรวม("ยอดรวม" & MODE_TEXT)
        ' Unless เรียงเลขล่าสุด is set, the new list is reordered by total, largest first.
        If Not เรียงเลขล่าสุด Then F2()
        Dim vcResolution As Rectangle = Screen.PrimaryScreen.Bounds
        ' Screens 768 pixels tall or less get a maximized window.
        If vcResolution.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub


    ''' <summary>
    ''' Lists each distinct four-character number whose last three characters match the selected
    ''' key, with its summed weighted amount, so the entries add up to that key's total in ยอดรวม.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged

        Dim selectedItem As Int32 = -1

        ' SelectedItems(0) throws when the event fires on deselection with nothing selected; the
        ' catch leaves selectedItem at -1 and the detail list untouched.
        Try
            selectedItem = ListViewEx1.SelectedItems(0).Index
        Catch ex As Exception
        End Try

        If selectedItem <> -1 Then
            ListViewEx2.Items.Clear()
            ' The sorter is removed so rows are added in table order and sorted only once, at the
            ' end.
            ListViewEx2.ListViewItemSorter = Nothing

            Dim d As DataSet = data_local
            For i As Integer = 0 To d.Tables(TABLE_FILTER).Rows.Count - 1
                Dim num7 As String = d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7)
                Dim band As String = ""
                Dim piad As Decimal = 0
                Dim top As Decimal = 0
                If d.Tables(TABLE_FILTER).Rows(i)(COL_TOP).ToString <> "" Then piad = d.Tables(TABLE_FILTER).Rows(i)(COL_TOP)
                If d.Tables(TABLE_FILTER).Rows(i)(COL_BOTTOM).ToString <> "" Then top = d.Tables(TABLE_FILTER).Rows(i)(COL_BOTTOM)
                If d.Tables(TABLE_FILTER).Rows(i)(COL_NUMBER7).ToString.Length <> 4 Then
                ElseIf IsNumeric(num7) Then
                    'กรองเฉพาะตัวที่เลือก
                    Dim piad2 As Decimal = GET_จำนวนชุดลาว(d.Tables(TABLE_FILTER).Rows(i)(COL_ASSOCIATE).ToString)
                    ' The same weighting as in ยอดรวม, so the detail amounts agree with the
                    ' totals.
                    piad *= piad2
                    ' Compares as numbers, e.g. "1234" gives 234, which equals the key text "234"
                    ' read as 234.
                    If CInt(num7(1) & num7(2) & num7(3)) = CDbl(ListViewEx1.Items(selectedItem).SubItems(3).Text) Then
                        Dim index As Integer = -1
                        ' A linear search merges repeated four-character numbers, e.g. two "1234"
                        ' rows worth 60 and 15 show as one row of 75.
                        For j As Integer = 0 To ListViewEx2.Items.Count - 1
                            If ListViewEx2.Items(j).SubItems(0).Text = num7 Then
                                index = j
                                Exit For
                            End If
                        Next
                        If index = -1 Then
                            With ListViewEx2
                                .Items.Add(num7)
                                .Items(.Items.Count - 1).SubItems.Add(piad)
                            End With
                        Else
                            ListViewEx2.Items(index).SubItems(1).Text = CDec(ListViewEx2.Items(index).SubItems(1).Text) + piad
                        End If
                    End If
                End If

            Next
            Dim Column As Integer = 0
            Dim header As ColumnHeader = ListViewEx2.Columns(Column)
            ' Details are sorted ascending on the four-character number in column 0.
            ListViewEx2.ListViewItemSorter = New ListViewComparer(Column, SortOrder.Ascending)
            ListViewEx2.Sort()
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub
End Class
