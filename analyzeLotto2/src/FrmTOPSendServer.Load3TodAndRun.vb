' Adds bet amounts into three ListViews: Load3Tod into L3tod keyed by a three-digit number,
' LoadRunUp and LoadRunDown into LrunUp and LrunDown keyed by one digit. Each method reads the opt
' table of data_local, or for Load3Tod outside cut mode the L3tod_KEEP list on Frm_สู้รวม, and
' adds to the decimal text in sub-item 1 of the item whose index equals the number. The target
' lists must already hold one item per number with numeric text there. Each method also sets the
' shared progress bar maximum to 8 and advances it by one.
Imports System.Data.SqlClient
Imports PrintableListView_Renamed
Imports System.Net.Sockets
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' CUT_MODE is compared as text, so only the exact string "False" takes the copy branch; any
    ''' other value reads the opt table.
    ''' </summary>
    Sub Load3Tod()

        PanelEx1.Text = "3 ตัวบน"

        Dim dataset1 = data_local
        ProgressBarX1.Maximum = 8

        ProgressBarX1.Value += 1
        If CUT_MODE = "False" Then
            ' Each kept row gives the target index in sub-item 0 and the amount in sub-item 2; the
            ' amount is added rather than assigned, so repeated calls keep accumulating.
            For a = 0 To Frm_สู้รวม.L3tod_KEEP.Items.Count - 1
                Dim c0 = Frm_สู้รวม.L3tod_KEEP.Items(a).SubItems(0).Text
                Dim c1 = Frm_สู้รวม.L3tod_KEEP.Items(a).SubItems(2).Text
                L3tod.Items(CInt(c0)).SubItems(1).Text = CDec(L3tod.Items(CInt(c0)).SubItems(1).Text) + Cdec2(c1, False)
            Next
        Else
            For a1 = 0 To dataset1.Tables("opt").Rows.Count - 1

                ' DoEvents lets the form repaint and handle input during a long pass over the
                ' rows.
                Application.DoEvents()

                Dim stock As String = dataset1.Tables("opt").Rows(a1).Item("opt_id")

                Dim ratio = ""

                Dim ratio_s As Decimal = 0
                Dim ratio_t As Decimal = 0
                ' Empty ratio cells stay at zero instead of failing the implicit conversion to
                ' Decimal.
                If dataset1.Tables("opt").Rows(a1).Item("ratio_s").ToString <> "" Then
                    ratio_s = dataset1.Tables("opt").Rows(a1).Item("ratio_s")
                End If
                If dataset1.Tables("opt").Rows(a1).Item("ratio_t").ToString <> "" Then
                    ratio_t = dataset1.Tables("opt").Rows(a1).Item("ratio_t")
                End If

                ' Numbers shorter than three digits belong to the other lists and are skipped
                ' here.
                If dataset1.Tables("opt").Rows(a1).Item("opt_id").ToString.Length < 3 Then Continue For

                If dataset1.Tables("opt").Rows(a1).Item("type").ToString <> "3-" And dataset1.Tables("opt").Rows(a1).Item("type").ToString <> "3х" Then Continue For
                ' A plain three-digit entry goes to one slot: type "3х" adds ratio_t only when
                ' rflag is "o", type "3-" adds ratio_s; both use the number after SortString, so
                ' entries that give the same key sum into one item.
                If dataset1.Tables("opt").Rows(a1).Item("opt_id").ToString.Length = 3 Then
                    If dataset1.Tables("opt").Rows(a1).Item("type").ToString = "3х" And dataset1.Tables("opt").Rows(a1).Item("rflag").ToString = "o" Then
                        If IsNumeric(stock) Then
                            stock = SortString(stock)
                            L3tod.Items(CInt(stock)).SubItems(1).Text = CDec(L3tod.Items(CInt(stock)).SubItems(1).Text) + ratio_t

                        End If
                    ElseIf dataset1.Tables("opt").Rows(a1).Item("type").ToString = "3-" Then
                        If IsNumeric(stock) Then
                            stock = SortString(stock)
                            L3tod.Items(CInt(stock)).SubItems(1).Text = CDec(L3tod.Items(CInt(stock)).SubItems(1).Text) + ratio_s

                        End If

                    End If
                Else
                    ' Longer numbers spread ratio_s across every distinct three-digit set drawn
                    ' from their digits.
                    If IsNumeric(stock) Then
                        Dim seq As New ArrayList
                        Dim words As String = stock
                        ' The nested loops pick position triples i, ii, ix with no position
                        ' repeated, checked by searching the position string built so far.
                        For i As Integer = 0 To words.Length - 1
                            Dim findz As String = ""
                            For ii As Integer = 0 To words.Length - 1
                                findz = i
                                Dim checkz As Boolean = False
                                For x As Integer = 0 To findz.Length - 1
                                    If findz(x) = ii.ToString Then
                                        checkz = True
                                    End If
                                Next
                                If checkz = True Then
                                    Continue For
                                End If

                                For ix As Integer = 0 To words.Length - 1
                                    findz = i & ii
                                    Dim checkzx As Boolean = False
                                    For x As Integer = 0 To findz.Length - 1
                                        If findz(x) = ix.ToString Then
                                            checkzx = True
                                        End If
                                    Next
                                    If checkzx = True Then
                                        Continue For
                                    End If
                                    findz = findz & ix

                                    ' Positions become digits, sorted ascending so the order of
                                    ' picking does not matter, then kept once in seq. For "1223"
                                    ' the triples give 122, 123, 123 and 223, leaving seq as 122,
                                    ' 123, 223.
                                    findz = words(findz(0).ToString) & words(findz(1).ToString) & words(findz(2).ToString)
                                    Dim c(2) As String
                                    c(0) = findz(0)
                                    c(1) = findz(1)
                                    c(2) = findz(2)
                                    Array.Sort(c)
                                    Dim s1 As String

                                    findz = ""
                                    For Each s1 In c
                                        findz &= s1
                                    Next
                                    Dim checkd As Boolean = False
                                    For x As Integer = 0 To seq.Count - 1
                                        If seq.Item(x) = findz Then
                                            checkd = True
                                        End If
                                    Next
                                    If checkd = False Then
                                        seq.Add(findz)
                                    End If
                                Next
                            Next
                        Next


                        ' Each set gets CInt(ratio_s / seq.Count); with ratio_s 100 and three sets
                        ' each gets 33, and CInt rounds halves to even, so the parts need not sum
                        ' to ratio_s. CInt(c) also drops leading zeros, so "012" lands on item 12.
                        For ii As Integer = 0 To seq.Count - 1
                            Dim c As String = seq.Item(ii)
                            L3tod.Items(CInt(c)).SubItems(1).Text = CDec(L3tod.Items(CInt(c)).SubItems(1).Text) + CInt(ratio_s / seq.Count)
                        Next
                    End If
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Adds ratio_s of single-digit rows of type "3х" onto the LrunUp item indexed by that digit.
    ''' </summary>
    Sub LoadRunUp()
        PanelEx1.Text = "วิ่งบน"
        Dim dataset1 = data_local
        ProgressBarX1.Maximum = 8

        ProgressBarX1.Value += 1
        For a1 = 0 To dataset1.Tables("opt").Rows.Count - 1


            Dim stock As String = dataset1.Tables("opt").Rows(a1).Item("opt_id")

            Dim ratio = ""

            Dim ratio_s As Decimal
            Dim ratio_t As Decimal
            ratio_s = 0
            ratio_t = 0
            If dataset1.Tables("opt").Rows(a1).Item("ratio_s").ToString <> "" Then
                ratio_s = dataset1.Tables("opt").Rows(a1).Item("ratio_s")
            End If

            ' Rows whose opt_id is not one character fall through the empty branch to NextZ
            ' untouched, the same as rows sent there by GoTo.
            If dataset1.Tables("opt").Rows(a1).Item("opt_id").ToString.Length <> 1 Then
            ElseIf dataset1.Tables("opt").Rows(a1).Item("type").ToString <> "3х" Then
                GoTo NextZ
            ElseIf IsNumeric(stock) Then
                LrunUp.Items(CInt(stock)).SubItems(1).Text = CDec(LrunUp.Items(CInt(stock)).SubItems(1).Text) + ratio_s
            End If
NextZ:
        Next

    End Sub

    ''' <summary>
    ''' Works like LoadRunUp but takes single-digit rows of type "1-" and totals them into LrunDown.
    ''' </summary>
    Sub LoadRunDown()
        PanelEx1.Text = "วิ่งล่าง"
        Dim dataset1 = data_local
        ProgressBarX1.Maximum = 8

        ProgressBarX1.Value += 1
        For a1 = 0 To dataset1.Tables("opt").Rows.Count - 1


            Dim stock As String = dataset1.Tables("opt").Rows(a1).Item("opt_id")

            Dim ratio = ""

            Dim ratio_s As Decimal
            Dim ratio_t As Decimal
            ratio_s = 0
            ratio_t = 0
            If dataset1.Tables("opt").Rows(a1).Item("ratio_s").ToString <> "" Then
                ratio_s = dataset1.Tables("opt").Rows(a1).Item("ratio_s")
            End If

            If dataset1.Tables("opt").Rows(a1).Item("opt_id").ToString.Length <> 1 Then
            ElseIf dataset1.Tables("opt").Rows(a1).Item("type").ToString <> "1-" Then
                GoTo NextZ
            ElseIf IsNumeric(stock) Then
                LrunDown.Items(CInt(stock)).SubItems(1).Text = CDec(LrunDown.Items(CInt(stock)).SubItems(1).Text) + ratio_s
            End If
NextZ:
        Next

    End Sub
End Class
