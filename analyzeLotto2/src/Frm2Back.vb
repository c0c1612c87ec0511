' Builds a 100-row table of the two-digit numbers 00 to 99 in ListViewEx1 from the rows of the
' data_input_table_name table in data_local. It totals each number's stake and offers sorting,
' printing and a grid view of the result. Load starts Timer1, and its first tick runs ยอดรวม once.
' ยอดส่งออก rebuilds the same table but keeps only the part of each total above the keep field.
' Both builders put the total in column 2, the number in column 3, the number plus a zero-padded
' amount in the item text, and the grand total in Tnet. F1 to F4 and Escape work from both buttons
' and function keys, and selecting a row fills ListViewEx2 with the four-digit entries behind it.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar.Controls
Public Class Frm2Back
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const data_input_table_name As String = "data_input_table_name"
    Private Const Mode1 As String = "Mode1"


    ''' <summary>
    ''' Overides the ProcessCmdKey function to include the event handlers
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, _
        ByVal keyData As Keys) As Boolean

        ' BEGIN: Slightly modified code from MSDN article on overriding
        ' ProcessCmdKey to handle the shortcut key requirement
        If keyData = (Keys.F1) Then
            ' Each key is reported as handled after its action; other keys go on to the base
            ' handling.
            F1()
            Return True
        ElseIf keyData = (Keys.F2) Then
            F2()
            Return True
        ElseIf keyData = (Keys.F3) Then
            F3()
            Return True
        ElseIf keyData = (Keys.F4) Then
            F4()
            Return True
        ElseIf keyData = (Keys.Escape) Then
            ' Escape closes the form through cc, the same path as Button4.
            cc()
            Return True
        End If
        ' END: Slightly modified code from MSDN article on overriding
        ' ProcessCmdKey to handle the shortcut key requirement
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    ''' <summary>
    ''' Defaults to Mode1, and F3 compares against this value to choose its print title, so a caller
    ''' that wants Label1's text printed must assign a different MODE before F3 runs.
    ''' </summary>
    Public MODE = Mode1
    Public PrintOnly As Boolean = False
    Private Sub Frm2UP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub
    ''' <summary>
    ''' Sets the keep threshold to 100000 and leaves the calculation to the first Timer1 tick, so it
    ''' runs only after Load has returned.
    ''' </summary>
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        keep = 100000
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Replaces the contents of data_local.DataKEEP2 with every row of the keep2 table returned by
    ''' connect, copying dateper, number and price in that order. ยอดรวม looks up number and price
    ''' in this table, so this must run first for those prices to be found.
    ''' </summary>
    Public Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim ds As DataSet = connect("select * from keep2")
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(i).Item("dateper"), ds.Tables(0).Rows(i).Item("number"), ds.Tables(0).Rows(i).Item("price"))
        Next
    End Sub
    ''' <summary>
    ''' Totals the four-digit entries grouped by their last two digits, showing the title on both
    ''' Label1 and the window caption. The rows are created first so that each row's index equals
    ''' its number, which lets later steps address a row directly by number.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = "กำลังคิดเลข"
        PanelEx1.Visible = True
        Label1.Text = title
        Me.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ' Lets PanelEx1 paint its new text before the loops below occupy the UI thread.
        Application.DoEvents()
        ' Each row gets the item text "NN ", an empty column 1, a starting total of 0 in column 2
        ' and the number NN in column 3. Because 0 to 99 are added in order, row index k holds
        ' number k.
        For i = 0 To 99
            With ListViewEx1
                Dim nn As Integer = .Items.Count
                .Items.Add(Format(i, "00") & " ")
                .Items(nn).SubItems.Add("")
                .Items(nn).SubItems.Add("0")
                .Items(nn).SubItems.Add(Format(i, "00"))
            End With
            Me.PanelEx1.Text = "กำลังคิดเลข" & Format(i, "00")
        Next

        With data_local
            For i = 0 To .Tables(data_input_table_name).Rows.Count - 1
                Dim tt As String = .Tables(data_input_table_name).Rows(i).Item("ตัวบน")
                Dim tt2 As String = ""
                Dim gg1 As Decimal = 0, gg2 As Decimal = 0
                ' A blank บน or ล่าง cell leaves that stake at 0 instead of failing the
                ' conversion.
                If .Tables(data_input_table_name).Rows(i).Item("บน").ToString <> "" Then
                    gg1 = .Tables(data_input_table_name).Rows(i).Item("บน")
                End If
                If .Tables(data_input_table_name).Rows(i).Item("ล่าง").ToString <> "" Then
                    gg2 = .Tables(data_input_table_name).Rows(i).Item("ล่าง")
                End If
                ' Only four-character numeric ตัวบน values count here; entries of any other length
                ' add nothing to this table.
                If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString.Length = 4 Then
                    If IsNumeric(tt) Then
                        ' The บน stake is multiplied by the count that GET_จำนวนชุดลาว returns for
                        ' the row's ลาว2 text.
                        Dim Qty As Decimal = GET_จำนวนชุดลาว(.Tables(data_input_table_name).Rows(i).Item("ลาว2").ToString)

                        ' The third and fourth characters form the row index. For ตัวบน 1234, the
                        ' string 34 converts to 34, so row 34 receives the stake.
                        Dim k As Integer = CStr(tt(2)) & CStr(tt(3))

                        ' Because one operand is a number, += adds numerically on the text. A row
                        ' at 0 with บน 250 and a multiplier of 2 becomes 500.
                        ListViewEx1.Items(k).SubItems(2).Text += gg1 * Qty

                        ' This item text is temporary; the padding pass below rewrites it for
                        ' totals one to eight characters long.
                        ListViewEx1.Items(k).SubItems(0).Text = tt & " " & ListViewEx1.Items(k).SubItems(2).Text
                    End If
                End If
            Next

            Dim ยอดรวมหมด As Decimal, f As Decimal
            For i As Integer = 0 To ListViewEx1.Items.Count - 1
                ยอดรวมหมด += ListViewEx1.Items(i).SubItems(2).Text
                ' Strips .00 and thousands separators so that the length tests below count only
                ' the digits.
                ListViewEx1.Items(i).SubItems(2).Text = ListViewEx1.Items(i).SubItems(2).Text.Replace(".00", "").Replace(",", "")
                ' f starts at keep and is replaced by the price of the first DataKEEP2 row whose
                ' number equals this row's number text.
                f = keep

                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If ListViewEx1.Items(i).SubItems(3).Text = data_local.DataKEEP2.Rows(j).Item("number") Then
                        f = data_local.DataKEEP2.Rows(j).Item("price")
                        Exit For
                    End If
                Next
                If CDec(ListViewEx1.Items(i).SubItems(2).Text) = 0 Then
                    ListViewEx1.Items(i).ForeColor = Color.LightGray
                End If
                ' Builds the item text as the number, a space, and the total zero-padded to six
                ' digits, so number 34 with a total of 500 becomes "34 000500". Totals six to
                ' eight characters long are appended unpadded, and longer ones keep the text from
                ' the first pass.
                If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 00000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 0000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 00" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 0" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                End If
            Next
            ' The grand total loses its separators and a whole .00 ending: 12345 formats as
            ' 12,345.00 and is shown as 12345.
            Tnet.Text = Format(ยอดรวมหมด, "#,##0.00").Replace(".00", "").Replace(",", "")

        End With
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Rebuilds the same 100 rows from two-character entries whose ลาว2 is 1, then keeps only the
    ''' part of each total above keep. Afterwards column 2 holds the excess over keep, and Tnet
    ''' holds the sum of those excesses.
    ''' </summary>
    Public Sub ยอดส่งออก()

        PanelEx1.Text = "กำลังคิดเลข"
        PanelEx1.Visible = True
        Label1.Text = "ยอดที่ส่งออกหลังจากหักเก็บแล้ว " & Format(keep, "#,##0.00") & " บาท"
        ListViewEx1.BeginUpdate()
        ' The sorter is removed while rows are added and totalled by index, and set again at the end.
        Dim savedSorter As System.Collections.IComparer = ListViewEx1.ListViewItemSorter
        ListViewEx1.ListViewItemSorter = Nothing
        ListViewEx1.Items.Clear()
        Application.DoEvents()
        For i = 0 To 99
            With ListViewEx1
                Dim nn As Integer = .Items.Count
                .Items.Add(Format(i, "00") & " ")
                .Items(nn).SubItems.Add("")
                .Items(nn).SubItems.Add("0")
                .Items(nn).SubItems.Add(Format(i, "00"))
            End With
        Next

        With data_local
            Dim ยอดรวมหมด2 As Decimal
            For i = 0 To .Tables(data_input_table_name).Rows.Count - 1
                Dim tt As String = .Tables(data_input_table_name).Rows(i).Item("ตัวบน")
                Dim tt2 As String = ""
                Dim gg1 As Decimal = 0, gg2 As Decimal = 0
                If .Tables(data_input_table_name).Rows(i).Item("บน").ToString <> "" Then
                    gg1 = .Tables(data_input_table_name).Rows(i).Item("บน")
                End If
                If .Tables(data_input_table_name).Rows(i).Item("ล่าง").ToString <> "" Then
                    gg2 = .Tables(data_input_table_name).Rows(i).Item("ล่าง")
                End If
                ' Only two-character ตัวบน values are used here; the four-digit entries that
                ' ยอดรวม counts are ignored.
                If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString.Length = 2 Then

                    If .Tables(data_input_table_name).Rows(i).Item("ลาว2").ToString <> "1" Then Continue For

                    ' Rows typed json1 add บน straight to their own number and never take a
                    ' reversed ล่าง stake.
                    If .Tables(data_input_table_name).Rows(i).Item("type").ToString = "json1" Then
                        If IsNumeric(tt) Then
                            ListViewEx1.Items(CInt(tt)).SubItems(2).Text += gg1
                            ListViewEx1.Items(CInt(tt)).SubItems(0).Text = tt & " " & ListViewEx1.Items(CInt(tt)).SubItems(2).Text
                        End If
                    Else
                        ' For other rows that have a ล่าง value, the two digits are swapped to
                        ' form tt2: 12 gives 21, and 11 gives 11 again, so a double takes both
                        ' stakes on one row. Values containing 50 get no reversed entry.
                        If .Tables(data_input_table_name).Rows(i).Item("ล่าง").ToString <> "" And .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString.IndexOf("5000") = -1 And .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString.IndexOf("50") = -1 Then
                            tt2 = .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(1) & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0)
                        End If

                        If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString = "ไม่ทำ" Then
                            Dim anys As ArrayList
                            anys = New ArrayList
                            anys.Add("00")
                            anys.Add("11")
                            anys.Add("22")
                            anys.Add("33")
                            anys.Add("44")
                            anys.Add("55")
                            anys.Add("66")
                            anys.Add("77")
                            anys.Add("88")
                            anys.Add("99")
                            For i1 As Integer = 0 To anys.Count - 1
                                ListViewEx1.Items(CInt(anys(i1))).SubItems(2).Text += gg1
                                ListViewEx1.Items(CInt(anys(i1))).SubItems(0).Text = CInt(anys(i1)) & " " & ListViewEx1.Items(CInt(anys(i1))).SubItems(2).Text
                            Next

                        ElseIf tt.IndexOf("5000") = 0 Then
                            Dim anys As ArrayList
                            anys = New ArrayList

                            anys.Add("0" & tt(1))
                            anys.Add("1" & tt(1))
                            anys.Add("2" & tt(1))
                            anys.Add("3" & tt(1))
                            anys.Add("4" & tt(1))
                            anys.Add("5" & tt(1))
                            anys.Add("6" & tt(1))
                            anys.Add("7" & tt(1))
                            anys.Add("8" & tt(1))
                            anys.Add("9" & tt(1))

                            For i1 As Integer = 0 To anys.Count - 1
                                ListViewEx1.Items(CInt(anys(i1))).SubItems(2).Text += gg1
                                ListViewEx1.Items(CInt(anys(i1))).SubItems(0).Text = CInt(anys(i1)) & " " & ListViewEx1.Items(CInt(anys(i1))).SubItems(2).Text
                            Next
                        ElseIf tt.IndexOf("5000") = 1 Then
                            Dim anys As ArrayList
                            anys = New ArrayList

                            anys.Add(tt(0) & "0")
                            anys.Add(tt(0) & "1")
                            anys.Add(tt(0) & "2")
                            anys.Add(tt(0) & "3")
                            anys.Add(tt(0) & "4")
                            anys.Add(tt(0) & "5")
                            anys.Add(tt(0) & "6")
                            anys.Add(tt(0) & "7")
                            anys.Add(tt(0) & "8")
                            anys.Add(tt(0) & "9")

                            For i1 As Integer = 0 To anys.Count - 1
                                ListViewEx1.Items(CInt(anys(i1))).SubItems(2).Text += gg1
                                ListViewEx1.Items(CInt(anys(i1))).SubItems(0).Text = CInt(anys(i1)) & " " & ListViewEx1.Items(CInt(anys(i1))).SubItems(2).Text
                            Next
                        ' With ตัวบน 50, the first digit 5 yields 50 to 59, then 05, 15, 25, 35,
                        ' 45, 65, 75, 85 and 95. The digit checks leave out a second 55, so 19
                        ' rows each receive บน.
                        ElseIf .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString.IndexOf("50") <> -1 Then

                            Dim anys As ArrayList
                            anys = New ArrayList

                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "0")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "1")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "2")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "3")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "4")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "5")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "6")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "7")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "8")
                            anys.Add(.Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) & "9")

                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "0" Then
                                anys.Add("0" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "1" Then
                                anys.Add("1" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "2" Then
                                anys.Add("2" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "3" Then
                                anys.Add("3" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "4" Then
                                anys.Add("4" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "5" Then
                                anys.Add("5" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "6" Then
                                anys.Add("6" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "7" Then
                                anys.Add("7" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "8" Then
                                anys.Add("8" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If
                            If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0) <> "9" Then
                                anys.Add("9" & .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString(0))
                            End If

                            For i1 As Integer = 0 To anys.Count - 1
                                ListViewEx1.Items(CInt(anys(i1))).SubItems(2).Text += gg1
                                ListViewEx1.Items(CInt(anys(i1))).SubItems(0).Text = CInt(anys(i1)) & " " & ListViewEx1.Items(CInt(anys(i1))).SubItems(2).Text
                            Next
                        Else
                            ' A plain numeric pair goes to its own row; a non-numeric pair adds
                            ' nothing.
                            If IsNumeric(tt) Then
                                ListViewEx1.Items(CInt(tt)).SubItems(2).Text += gg1
                                ListViewEx1.Items(CInt(tt)).SubItems(0).Text = tt & " " & ListViewEx1.Items(CInt(tt)).SubItems(2).Text
                            End If
                        End If

                        ' The reversed number receives the ล่าง stake after the บน stake was
                        ' added, so a double ends with the sum of both.
                        If Not tt2 = "" Then
                            If IsNumeric(tt2) Then
                                ListViewEx1.Items(CInt(tt2)).SubItems(2).Text += gg2
                                ListViewEx1.Items(CInt(tt2)).SubItems(0).Text = tt2 & " " & ListViewEx1.Items(CInt(tt2)).SubItems(2).Text
                            End If
                        End If
                    End If
                End If
            Next

            ' Totals above keep show only the excess, in fuchsia; all others become 0, in lime
            ' green. With keep at 100000, a total of 130000 shows 30000 and a total of 80000 shows
            ' 0.
            For i As Integer = 0 To ListViewEx1.Items.Count - 1
                If CDec(ListViewEx1.Items(i).SubItems(2).Text) > keep Then
                    ListViewEx1.Items(i).SubItems(2).Text = CDec(ListViewEx1.Items(i).SubItems(2).Text) - keep
                    ListViewEx1.Items(i).ForeColor = Color.Fuchsia
                Else
                    ListViewEx1.Items(i).SubItems(2).Text = 0
                    ListViewEx1.Items(i).ForeColor = Color.LimeGreen
                End If
                ' Uses the same padding as ยอดรวม, so number 12 with 30000 becomes "12 030000".
                If ListViewEx1.Items(i).SubItems(2).Text.Length = 1 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 00000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 2 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 0000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 3 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 000" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 4 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 00" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 5 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " 0" & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 6 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 7 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                ElseIf ListViewEx1.Items(i).SubItems(2).Text.Length = 8 Then
                    ListViewEx1.Items(i).SubItems(0).Text = ListViewEx1.Items(i).SubItems(3).Text & " " & CDec(ListViewEx1.Items(i).SubItems(2).Text)
                End If
                ยอดรวมหมด2 += ListViewEx1.Items(i).SubItems(2).Text
            Next
            ' Unlike ยอดรวม, Tnet keeps separators and decimals here, for example 30,000.00.
            Tnet.Text = Format(ยอดรวมหมด2, "#,##0.00")

        End With
        PanelEx1.Visible = False
        ' Restores the sorting that was in place before the rebuild.
        ListViewEx1.ListViewItemSorter = savedSorter
        ListViewEx1.EndUpdate()
    End Sub
    ''' <summary>
    ''' keep is the threshold ยอดส่งออก subtracts from each total and the starting value of f in
    ''' ยอดรวม; Load sets it to 100000.
    ''' </summary>
    Dim pay, per, keep As Decimal
    ''' <summary>
    ''' Appended to the title that the Timer1 tick passes to ยอดรวม.
    ''' </summary>
    Public MODE_TEXT = ""

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F2()
    End Sub


    ''' <summary>
    ''' Sorts by column 3, the two-digit number, in ascending order, which returns the list to the
    ''' 00 to 99 order.
    ''' </summary>
    Public Sub F1()
        Dim col As Integer = 3
        Dim ColumnClicked As ColumnHeader = ListViewEx1.Columns(col)
        Dim lvwColumnSorter = New ListViewComparer(col, SortOrder.Ascending)
        ListViewEx1.ListViewItemSorter = lvwColumnSorter
        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Sorts by column 2, the total, in descending order through ListViewComparer.
    ''' </summary>
    Public Sub F2()
        Dim col As Integer = 2
        Dim ColumnClicked As ColumnHeader = ListViewEx1.Columns(col)
        Dim lvwColumnSorter = New ListViewComparer(col, SortOrder.Descending)
        ListViewEx1.ListViewItemSorter = lvwColumnSorter
        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Prints the current list by calling PrintSumStart, PrintSumLaos and PrintSumEnd in that
    ''' order, passing Tnet.Text for two arguments. The title is Label1's text, or ส่งออก while MODE
    ''' equals Mode1.
    ''' </summary>
    Public Sub F3()
        Dim ss As String = Label1.Text
        If MODE = Mode1 Then
            ss = "ส่งออก"
        End If
        PrintSumStart()
        PrintSumLaos(MODE, ss, ListViewEx1, Tnet.Text, 0, Tnet.Text)
        PrintSumEnd(False)
    End Sub


    Public Sub cc()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cc()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F3()
    End Sub

    ''' <summary>
    ''' The timer disables itself before calling ยอดรวม. Otherwise Application.DoEvents inside
    ''' ยอดรวม could let another tick start the same work again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False


        ยอดรวม("เลข 2 ตัวหลัง " & MODE_TEXT)

        ' Unless เรียงเลขล่าสุด is set, F2 reorders the list by total; otherwise the order ยอดรวม
        ' produced is kept.
        If Not เรียงเลขล่าสุด Then F2()
        Dim rectangle As Rectangle = Screen.PrimaryScreen.Bounds
        ' On a primary screen 768 pixels tall or less, the window is maximized.
        If rectangle.Height <= 768 Then Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Fills ListViewEx2 with each four-digit entry whose last two digits equal the selected row's
    ''' number. It shows one line per distinct ตัวบน, with its บน stake multiplied by the
    ''' GET_จำนวนชุดลาว count and summed.
    ''' </summary>
    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged

        Dim currentIndex As Integer = -1
        ' SelectedItems(0) throws when nothing is selected, as happens while a selection changes;
        ' the catch leaves currentIndex at -1 and ListViewEx2 untouched.
        Try
            currentIndex = ListViewEx1.SelectedItems(0).Index
        Catch ex As Exception
        End Try

        If Not currentIndex = -1 Then
            ListViewEx2.Items.Clear()
            ' The sorter is dropped so that the appends and index lookups below see rows in
            ' insertion order; it is set again after the loop.
            ListViewEx2.ListViewItemSorter = Nothing
            With data_local
                For i = 0 To .Tables(data_input_table_name).Rows.Count - 1
                    Dim tt As String = .Tables(data_input_table_name).Rows(i).Item("ตัวบน")
                    Dim tt2 As String = ""
                    Dim gg1 As Decimal = 0, gg2 As Decimal = 0
                    If .Tables(data_input_table_name).Rows(i).Item("บน").ToString <> "" Then
                        gg1 = .Tables(data_input_table_name).Rows(i).Item("บน")
                    End If
                    If .Tables(data_input_table_name).Rows(i).Item("ล่าง").ToString <> "" Then
                        gg2 = .Tables(data_input_table_name).Rows(i).Item("ล่าง")
                    End If

                    If .Tables(data_input_table_name).Rows(i).Item("ตัวบน").ToString.Length = 4 Then
                        If IsNumeric(tt) Then
                            Dim Qty As Decimal = GET_จำนวนชุดลาว(.Tables(data_input_table_name).Rows(i).Item("ลาว2").ToString)
                            gg1 *= Qty


                            Dim k As Integer = CStr(tt(2)) & CStr(tt(3))
                            ' Column 3 of the selected row holds its number even after F1 or F2
                            ' reorder the list, so comparing against it rather than currentIndex
                            ' stays correct in a sorted list.
                            If Not k = CDbl(ListViewEx1.Items(currentIndex).SubItems(3).Text) Then Continue For
                            Dim jjj As Integer = -1
                            ' A linear search merges repeats: two entries of 1234 worth 200 and
                            ' 100 end as one line showing 300.
                            For jj = 0 To ListViewEx2.Items.Count - 1
                                If ListViewEx2.Items(jj).SubItems(0).Text = tt Then
                                    jjj = jj
                                    Exit For
                                End If
                            Next

                            If jjj = -1 Then
                                ListViewEx2.Items.Add(tt)
                                ListViewEx2.Items(ListViewEx2.Items.Count - 1).SubItems.Add(gg1)
                            Else
                                ListViewEx2.Items(jjj).SubItems(1).Text += gg1
                            End If
                        End If
                    End If

                Next


                Dim col As Integer = 0
                Dim ColumnClicked As ColumnHeader = ListViewEx2.Columns(col)
                ' Orders the detail lines by ตัวบน in column 0, ascending.
                Dim lvwColumnSorter2 = New ListViewComparer(col, SortOrder.Ascending)
                ' Assign the new sorter to the ListView.
                ListViewEx2.ListViewItemSorter = lvwColumnSorter2
                ListViewEx2.Sort()


            End With


        End If

    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4()
    End Sub
    ''' <summary>
    ''' Passes the caption, LAO_PRICE2หลัง and one {number, total} pair per row of ListViewEx1 to
    ''' Frm100X100, then shows that form modally. The pairs follow the list's current sort order,
    ''' and numberArr is cleared first so that earlier pairs are not carried over.
    ''' </summary>
    Public Sub F4()
        Frm100X100.Text = Label1.Text
        Frm100X100.Label_SET.Text = LAO_PRICE2หลัง
        Frm100X100.numberArr.Clear()
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim iy() As Object = {ListViewEx1.Items(i).SubItems(3).Text, ListViewEx1.Items(i).SubItems(2).Text}
            Frm100X100.numberArr.Add(iy)
        Next
        Frm100X100.ShowDialog()

    End Sub
End Class
