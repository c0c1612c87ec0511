' Builds and fills the tallies on a lottery-analysis form. Run creates one ListView row per
' possible number: 0000–9999 for the four-digit lists, 000–999 for the three-digit lists, and
' 00–99 for the two-digit lists. Each row's total starts at "0". Each LOAD method then walks the
' shared data_local "data_query" table and adds INPUT times a multiplier into the row at the index
' equal to the derived number. It finishes by calling Sort, whose order follows ComboBox1. Run
' must come before any LOAD, because LOAD looks rows up by position.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net
Imports DevComponents.DotNetBar

Partial Public Class FrmTOP_laos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Stops the refresh timer so it does not fire while the form is being torn down.
    ''' </summary>
    Private Sub FrmTOP_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TimerRefresh.Enabled = False
    End Sub

    Private Sub FrmTOP_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' Any non-empty MODE relabels the form and its label; an empty MODE keeps the designer
        ' text.
        If MODE <> "" Then
            Label1.Text = "บน"
            Me.Text = "บน"
        End If

        IS_LOADed = False

        ' Index 1 makes Sort order lists descending by the total column instead of ascending by
        ' number.
        ComboBox1.SelectedIndex = 1

        ' Records this machine's DNS host name in the shared com_use_name.
        com_use_name = Dns.GetHostName()

        Timer1.Enabled = True

        If program_login_mode <> "DEBUG_MODE" Then

        End If
    End Sub

    ''' <summary>
    ''' Copies every data_in_report row into the local DataInReport table tagged "ส่งออก". It
    ''' negates YEKE, so 50 becomes -50 and any sum over that table drops by the exported amount. It
    ''' does nothing when MODE is empty.
    ''' </summary>
    Sub ลบยอดส่งออก()

        If MODE <> "" Then

            Dim DTS As DataSet = connect("SELECT * FROM data_in_report")
            For I As Integer = 0 To DTS.Tables(0).Rows.Count - 1
                data_local.DataInReport.AddDataInReportRow(DTS.Tables(0).Rows(I).Item("NUMBER"), DTS.Tables(0).Rows(I).Item("YEKE") * -1, "", "", "ส่งออก", "", "", "")
            Next
        End If
    End Sub
    ''' <summary>
    ''' Row position must equal the number, because the LOAD methods use Items(CInt(key)). Each
    ''' Items(I) call assumes the list was empty before the loop, so calling Run twice would
    ''' misalign rows and leave new items without a total.
    ''' </summary>
    Sub Run()

        Dim LVIC2 As New List(Of ListViewItem)
        Dim LVIC2TOD As New List(Of ListViewItem)

        For I As Integer = 0 To 9999

            Dim LV1 As New ListViewItem(Format(I, "0000"))
            Dim LV2 As New ListViewItem(Format(I, "0000"))

            LV1.SubItems.Add("0")
            LV2.SubItems.Add("0")
            LVIC2.Add(LV1)
            LVIC2TOD.Add(LV2)

            If I <= 99 Then
                With L3
                    Dim L337 As Integer = .Items.Count
                    .Items.Add(Format(I, "000"))
                    .Items(I).SubItems.Add("0")
                End With

                With L3todd
                    .Items.Add(Format(I, "000"))
                    .Items(I).SubItems.Add("0")
                End With

                ' 3 ตัวหน้า
                With L3front
                    Dim L337f As Integer = .Items.Count
                    .Items.Add(Format(I, "000"))
                    .Items(I).SubItems.Add("0")
                End With

                '2 ตัวหน้า
                With L2front
                    .Items.Add(Format(I, "00"))
                    .Items(I).SubItems.Add("0")
                End With
                '2 ตัวท้าย
                With L2back
                    Dim L337f As Integer = .Items.Count
                    .Items.Add(Format(I, "00"))
                    .Items(I).SubItems.Add("0")
                End With


            ElseIf I <= 999 Then

                With L3
                    Dim L337 As Integer = .Items.Count
                    .Items.Add(Format(I, "000"))
                    .Items(I).SubItems.Add("0")
                End With

                With L3todd
                    .Items.Add(Format(I, "000"))
                    .Items(I).SubItems.Add("0")
                End With

                ' 3 ตัวหน้า
                With L3front
                    Dim L337f As Integer = .Items.Count
                    .Items.Add(Format(I, "000"))
                    .Items(I).SubItems.Add("0")
                End With

            End If

        Next
        L4.SuspendLayout()
        L4.Items.AddRange(LVIC2.ToArray)
        L4.ResumeLayout()
        L4.EndUpdate()
        L4tod.SuspendLayout()
        L4tod.Items.AddRange(LVIC2TOD.ToArray)
        L4tod.ResumeLayout()
        L4tod.EndUpdate()
    End Sub
    ''' <summary>
    ''' With ComboBox1 at index 0, rows are ordered ascending by the zero-padded number. Any other
    ''' index orders them descending by the total column.
    ''' </summary>
    Sub Sort(ByVal LV As ListView)


        Dim COL As Integer = 1

        If ComboBox1.SelectedIndex = 0 Then
            COL = 0
        Else
        End If
        Dim CL As ColumnHeader = LV.Columns(COL)
        Dim SO As SortOrder = SortOrder.Descending
        If ComboBox1.SelectedIndex = 0 Then SO = SortOrder.Ascending

        LV.ListViewItemSorter = New ListViewComparer(COL, SO)
        LV.Sort()


    End Sub
    ''' <summary>
    ''' Always orders ascending by the number column. Every number in a list is padded to the same
    ''' width, so text order matches numeric order. Afterwards each row again sits at the index
    ''' equal to its number, which the LOAD lookups depend on.
    ''' </summary>
    Sub SortNUM(ByVal LV As ListView)


        Dim COL As Integer = 0


        Dim CL As ColumnHeader = LV.Columns(COL)
        Dim SO As SortOrder = SortOrder.Ascending


        LV.ListViewItemSorter = New ListViewComparer(COL, SO)
        LV.Sort()


    End Sub
    ''' <summary>
    ''' Adds each four-digit entry to the L4 row of the same number, then sorts. Because Sort
    ''' reorders rows, the list must be back in numeric order before another LOAD run can use index
    ''' lookups.
    ''' </summary>
    Sub LOAD4UP()
        PanelEx1.Text = "2บนล่าง"
        With data_local
            For I As Integer = 0 To .Tables("data_query").Rows.Count - 1
                Dim KEY2 As String = .Tables("data_query").Rows(I).Item("NUM")
                Dim K2TOD As String = ""
                Dim K2INP As Decimal = 0
                Dim K2YEKE As Decimal = 0
                ' An empty INPUT counts as 0, so the row is still visited but adds nothing.
                If .Tables("data_query").Rows(I).Item("INPUT").ToString <> "" Then K2INP = .Tables("data_query").Rows(I).Item("INPUT")
                If .Tables("data_query").Rows(I).Item("YEKE").ToString <> "" Then K2YEKE = .Tables("data_query").Rows(I).Item("YEKE")


                ' Only NUM values exactly four characters long are tallied. A non-numeric key is
                ' also skipped, which keeps CInt from throwing.
                If .Tables("data_query").Rows(I).Item("NUM").ToString.Length <> 4 Then
                Else
                    If IsNumeric(KEY2) = True Then
                        Dim CC As Decimal = GET_จำนวนชุดลาว(.Tables("data_query").Rows(I).Item("NAME").ToString)
                        ' The amount added is INPUT times the multiplier for the entry's NAME. For
                        ' example, NUM "0123" with INPUT 10 and multiplier 2 adds 20 to row 123.
                        ' The running total is read back from the cell text with CDec.
                        L4.Items(CInt(KEY2)).SubItems(1).Text = CDec(L4.Items(CInt(KEY2)).SubItems(1).Text) + (K2INP * CC)
                    End If
                End If


            Next

            Sort(L4)
        End With
    End Sub
    ''' <summary>
    ''' Works like LOAD4UP but fills L4tod, with the key first passed through SortStringLaos.
    ''' </summary>
    Sub LOAD4tod()
        PanelEx1.Text = "บน4ตัว"
        With data_local
            For I As Integer = 0 To .Tables("data_query").Rows.Count - 1
                Dim KEY2 As String = .Tables("data_query").Rows(I).Item("NUM")
                Dim K2TOD As String = ""
                Dim K2INP As Decimal = 0
                Dim K2YEKE As Decimal = 0
                If .Tables("data_query").Rows(I).Item("INPUT").ToString <> "" Then K2INP = .Tables("data_query").Rows(I).Item("INPUT")
                If .Tables("data_query").Rows(I).Item("YEKE").ToString <> "" Then K2YEKE = .Tables("data_query").Rows(I).Item("YEKE")


                If .Tables("data_query").Rows(I).Item("NUM").ToString.Length <> 4 Then
                Else
                    ' The SortStringLaos result goes through CDec, which drops leading zeros
                    ' ("0123" becomes "123"). Row lookup is still correct because CInt reads the
                    ' same value.
                    KEY2 = CDec(SortStringLaos(KEY2))
                    If IsNumeric(KEY2) = True Then
                        Dim CC As Decimal = GET_จำนวนชุดลาว(.Tables("data_query").Rows(I).Item("NAME").ToString)
                        L4tod.Items(CInt(KEY2)).SubItems(1).Text = CDec(L4tod.Items(CInt(KEY2)).SubItems(1).Text) + (K2INP * CC)
                    End If
                End If


            Next

            Sort(L4tod)
        End With
    End Sub
    ''' <summary>
    ''' Tallies into L3 using the last three digits of each four-digit NUM.
    ''' </summary>
    Sub LOAD3()
        PanelEx1.Text = "3ตัวบน"
        With data_local

            For I As Integer = 0 To .Tables("data_query").Rows.Count - 1
                Dim KEY2 As String = .Tables("data_query").Rows(I).Item("NUM")
                Dim K2TOD As String = ""
                Dim K2INP As Decimal = 0
                Dim K2YEKE As Decimal = 0
                ' For example, "1234" becomes "234", and the amount goes to row 234 of the 000–999
                ' list.
                If KEY2.Length = 4 Then KEY2 = KEY2(1) & KEY2(2) & KEY2(3)
                If .Tables("data_query").Rows(I).Item("INPUT").ToString <> "" Then K2INP = .Tables("data_query").Rows(I).Item("INPUT")
                If .Tables("data_query").Rows(I).Item("YEKE").ToString <> "" Then K2YEKE = .Tables("data_query").Rows(I).Item("YEKE")

                If .Tables("data_query").Rows(I).Item("NUM").ToString.Length <> 4 Then
                Else
                    If IsNumeric(KEY2) = True Then
                        Dim CC As Decimal = GET_จำนวนชุดลาว(.Tables("data_query").Rows(I).Item("NAME").ToString)
                        L3.Items(CInt(KEY2)).SubItems(1).Text = CDec(L3.Items(CInt(KEY2)).SubItems(1).Text) + (K2INP * CC)
                    End If
                End If


            Next
            Sort(L3)
        End With
    End Sub
    ''' <summary>
    ''' Works like LOAD3, but the last three digits go through SortStringLaos before indexing
    ''' L3todd.
    ''' </summary>
    Sub LOAD3tod()
        PanelEx1.Text = "3บน"
        With data_local

            For I As Integer = 0 To .Tables("data_query").Rows.Count - 1
                Dim KEY2 As String = .Tables("data_query").Rows(I).Item("NUM")
                Dim K2TOD As String = ""
                Dim K2INP As Decimal = 0
                Dim K2YEKE As Decimal = 0
                If KEY2.Length = 4 Then KEY2 = SortStringLaos(KEY2(1) & KEY2(2) & KEY2(3))
                If .Tables("data_query").Rows(I).Item("INPUT").ToString <> "" Then K2INP = .Tables("data_query").Rows(I).Item("INPUT")
                If .Tables("data_query").Rows(I).Item("YEKE").ToString <> "" Then K2YEKE = .Tables("data_query").Rows(I).Item("YEKE")
                If .Tables("data_query").Rows(I).Item("NUM").ToString.Length <> 4 Then
                Else
                    If IsNumeric(KEY2) = True Then
                        Dim CC As Decimal = GET_จำนวนชุดลาว(.Tables("data_query").Rows(I).Item("NAME").ToString)
                        L3todd.Items(CInt(KEY2)).SubItems(1).Text = CDec(L3todd.Items(CInt(KEY2)).SubItems(1).Text) + (K2INP * CC)
                    End If
                End If


            Next

            Sort(L3todd)
        End With
    End Sub
    ''' <summary>
    ''' Tallies into L3front using the first three digits of each four-digit NUM, so "1234" lands on
    ''' row 123.
    ''' </summary>
    Sub LOAD3front()
        PanelEx1.Text = "3ตัวบน"
        With data_local

            For I As Integer = 0 To .Tables("data_query").Rows.Count - 1
                Dim KEY2 As String = .Tables("data_query").Rows(I).Item("NUM")
                Dim K2TOD As String = ""
                Dim K2INP As Decimal = 0
                Dim K2YEKE As Decimal = 0
                If KEY2.Length = 4 Then KEY2 = KEY2(0) & KEY2(1) & KEY2(2)
                If .Tables("data_query").Rows(I).Item("INPUT").ToString <> "" Then K2INP = .Tables("data_query").Rows(I).Item("INPUT")
                If .Tables("data_query").Rows(I).Item("YEKE").ToString <> "" Then K2YEKE = .Tables("data_query").Rows(I).Item("YEKE")

                If .Tables("data_query").Rows(I).Item("NUM").ToString.Length <> 4 Then
                Else
                    If IsNumeric(KEY2) = True Then
                        Dim CC As Decimal = GET_จำนวนชุดลาว(.Tables("data_query").Rows(I).Item("NAME").ToString)
                        L3front.Items(CInt(KEY2)).SubItems(1).Text = CDec(L3front.Items(CInt(KEY2)).SubItems(1).Text) + (K2INP * CC)
                    End If
                End If


            Next

            Sort(L3front)
        End With
    End Sub

End Class
