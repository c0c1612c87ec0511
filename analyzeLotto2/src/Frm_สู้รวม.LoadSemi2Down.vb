' Adds amounts from every row of the TOTO table in data_local into per-number running totals in
' the L2down list, then passes the list to Sort once all rows are in. For each two-character round
' it picks an amount, normally demagic_3up, expands wildcard rounds ("XX", "*d", "d*", "dX") into
' the two-digit numbers they cover, and adds the amount to each matching row's second column.
' Plain numeric rounds also credit their reversed number with the demagic_2down amount. L2down
' rows are reached by numeric value, so row n must stand for number n (0 to 99), and its second
' column must already hold decimal text.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Windows.Forms.ComboBox
Imports DevComponents.DotNetBar
Imports System.Security
Imports System.IO.Directory
Imports System.IO.File
Imports System.Drawing.Image
Imports System.Drawing.Graphics
Imports System.Windows.Forms.DataGrid
Imports System.Data.DataSet
Imports System.Windows.Forms.DataGridView
Imports Microsoft.Win32

Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form


    '================================ตี2ฮกไม่กลับ
    Sub LOAD_SEMI_2Down()

        ' The panel caption is set before the loop, so it shows even if a row later throws.
        PanelEx1.Text = "ตี2ฮกไม่กลับ"

        With data_local
            ' Rows are visited in table order, but the order does not change the result because
            ' each row only adds to totals.
            For i As Integer = 0 To .Tables("TOTO").Rows.Count - 1
                Dim TY As String = .Tables("TOTO").Rows(i).Item("round")

                ' RET_PACK1 holds the reversed number and stays empty unless a plain two-digit
                ' round sets it, so rounds of any other length add nothing at all.
                Dim RET_PACK1 As String = ""
                Dim RET_PACK2 As Decimal = 0
                Dim RET_PACK3 As Decimal = 0

                ' An empty cell leaves the amount at 0 rather than failing conversion, so a row
                ' with no demagic_3up still passes through and adds zero.
                If .Tables("TOTO").Rows(i).Item("demagic_3up").ToString <> "" Then RET_PACK2 = .Tables("TOTO").Rows(i).Item("demagic_3up")

                If .Tables("TOTO").Rows(i).Item("demagic_2down").ToString <> "" Then RET_PACK3 = .Tables("TOTO").Rows(i).Item("demagic_2down")

                '==================ตัวเลข2ตัว
                If .Tables("TOTO").Rows(i).Item("round").ToString.Length = 2 Then
                    ' Only rows whose num_bet text is exactly " - " or " -" (with the leading
                    ' space) are counted; anything else is skipped.
                    If .Tables("TOTO").Rows(i).Item("num_bet").ToString <> " - " And .Tables("TOTO").Rows(i).Item("num_bet").ToString <> " -" Then Continue For

                    ' A " -" row counts only when num_two is "-" as well.
                    If .Tables("TOTO").Rows(i).Item("num_bet").ToString = " -" And .Tables("TOTO").Rows(i).Item("num_two").ToString <> "-" Then Continue For

                    ' For the " -" with "-" case the demagic_2down amount becomes the amount for
                    ' the round itself, and the reversed number gets 0, so that amount is not
                    ' counted twice.
                    If .Tables("TOTO").Rows(i).Item("num_bet").ToString = " -" And .Tables("TOTO").Rows(i).Item("num_two").ToString = "-" Then
                        RET_PACK2 = RET_PACK3
                        RET_PACK3 = 0
                    End If

                    ' Reversal needs two real digits, e.g. round "37" gives RET_PACK1 "73"; rounds
                    ' holding "*" or "X" never get a reversed entry.
                    If .Tables("TOTO").Rows(i).Item("demagic_2down").ToString <> "" And .Tables("TOTO").Rows(i).Item("round").ToString.IndexOf("*") = -1 And .Tables("TOTO").Rows(i).Item("round").ToString.IndexOf("X") = -1 Then
                        RET_PACK1 = .Tables("TOTO").Rows(i).Item("round").ToString(1) & .Tables("TOTO").Rows(i).Item("round").ToString(0)
                    End If


                    ' "XX" must be tested before the general "X" branch below, which would
                    ' otherwise catch it and read "X" as a digit.
                    If .Tables("TOTO").Rows(i).Item("round").ToString = "XX" Then
                        Dim KH As New ArrayList
                        KH.Add("10")
                        KH.Add("11")
                        KH.Add("12")
                        KH.Add("13")
                        KH.Add("14")
                        KH.Add("15")
                        KH.Add("16")
                        KH.Add("17")
                        KH.Add("18")
                        KH.Add("19")
                        For D1 As Integer = 0 To KH.Count - 1
                            ' The cell text is parsed with CDec, the amount is added, and the sum
                            ' is written back as text, so each row keeps a running decimal total
                            ' across all TOTO rows.
                            L2down.Items(CInt(KH(D1))).SubItems(1).Text = CDec(L2down.Items(CInt(KH(D1))).SubItems(1).Text) + RET_PACK2
                        Next

                    ' A leading "*" fixes the last digit, e.g. "*5" adds to 05, 15, through 95,
                    ' which CInt turns into row indexes 5, 15, through 95.
                    ElseIf .Tables("TOTO").Rows(i).Item("round").ToString.IndexOf("*") = 0 Then
                        Dim AR As New ArrayList
                        AR.Add("0" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("1" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("2" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("3" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("4" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("5" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("6" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("7" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("8" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        AR.Add("9" & .Tables("TOTO").Rows(i).Item("round").ToString(1))
                        For D1 As Integer = 0 To AR.Count - 1
                            L2down.Items(CInt(AR(D1))).SubItems(1).Text = CDec(L2down.Items(CInt(AR(D1))).SubItems(1).Text) + RET_PACK2
                        Next

                    ' A trailing "*" fixes the first digit, e.g. "5*" adds to rows 50 through 59.
                    ElseIf .Tables("TOTO").Rows(i).Item("round").ToString.IndexOf("*") = 1 Then
                        Dim AR As New ArrayList
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "0")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "1")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "2")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "3")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "4")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "5")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "6")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "7")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "8")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "9")
                        For D1 As Integer = 0 To AR.Count - 1
                            L2down.Items(CInt(AR(D1))).SubItems(1).Text = CDec(L2down.Items(CInt(AR(D1))).SubItems(1).Text) + RET_PACK2
                        Next

                    ' With the digit first, e.g. "3X", the amount goes to every number starting
                    ' with 3 (30 to 39) and to every number ending in 3 (03, 13, through 93).
                    ElseIf .Tables("TOTO").Rows(i).Item("round").ToString.IndexOf("X") <> -1 Then
                        Dim AR As New ArrayList
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "0")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "1")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "2")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "3")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "4")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "5")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "6")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "7")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "8")
                        AR.Add(.Tables("TOTO").Rows(i).Item("round").ToString(0) & "9")

                        ' Each of these checks skips the doubled number, e.g. 33 for "3X", which
                        ' is already in the first ten. That leaves 19 distinct rows, each credited
                        ' exactly once.
                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "0" Then
                            AR.Add("0" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "1" Then
                            AR.Add("1" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "2" Then
                            AR.Add("2" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "3" Then
                            AR.Add("3" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "4" Then
                            AR.Add("4" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "5" Then
                            AR.Add("5" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "6" Then
                            AR.Add("6" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "7" Then
                            AR.Add("7" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "8" Then
                            AR.Add("8" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If

                        If .Tables("TOTO").Rows(i).Item("round").ToString(0) <> "9" Then
                            AR.Add("9" & .Tables("TOTO").Rows(i).Item("round").ToString(0))
                        End If
                        For D1 As Integer = 0 To AR.Count - 1
                            L2down.Items(CInt(AR(D1))).SubItems(1).Text = CDec(L2down.Items(CInt(AR(D1))).SubItems(1).Text) + RET_PACK2
                        Next
                    Else
                        ' The IsNumeric guard keeps other two-character rounds from reaching CInt
                        ' and throwing. Those rounds are dropped.
                        If IsNumeric(TY) Then
                            L2down.Items(CInt(TY)).SubItems(1).Text = CDec(L2down.Items(CInt(TY)).SubItems(1).Text) + RET_PACK2
                        End If
                    End If
                End If

                ' This runs after the branch above, so a plain round such as "37" credits row 37
                ' with RET_PACK2 and row 73 with RET_PACK3. For "11" the reversal is the same
                ' number, so row 11 gets both amounts.
                If RET_PACK1 <> "" Then
                    If IsNumeric(RET_PACK1) Then
                        L2down.Items(CInt(RET_PACK1)).SubItems(1).Text = CDec(L2down.Items(CInt(RET_PACK1)).SubItems(1).Text) + RET_PACK3
                    End If
                End If
            Next
            ' Sort is called once, after every TOTO row has been added.
            Sort(L2down)
        End With
    End Sub
End Class
