' Totals the stake amounts in the thlottoplay table of the data_local data set into per-number
' lists on the form, with one method per list. Each method walks every row and keeps only rows
' whose lot_number has the expected length and whose lot_type or play_type codes match. It then
' adds a cost column to the second subitem of the item whose index is the number's integer value.
' Nothing is reset first, so the subitems must already hold numeric text such as 0, and a second
' call on the same data adds the amounts again. Each method also retitles PanelEx1 for the list it
' fills.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Keyboard
Imports DevComponents.DotNetBar.Rendering
Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills L3down from three-digit rows. Rows with lot_type "1tode" add cost_top to their own
    ''' number, play_type "3rute" spreads cost_bottom over the other orderings of the digits, and
    ''' "3tote" adds cost_bottom to the number itself. Items are looked up by CInt, so "045" lands
    ''' on item 45.
    ''' </summary>
    Public Sub Load3Down()
        PanelEx1.Text = " 3 ตัวล่าง "
        Dim dataSetLocal As DataSet
        dataSetLocal = data_local
        Dim i As Integer
        For i = 0 To dataSetLocal.Tables("thlottoplay").Rows.Count - 1
            Dim nn As String
            ' lot_number is converted straight to String, so a row with a null number would throw
            ' here before any filter runs.
            nn = dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number")
            Dim str As String = ""
            Dim cost1 As Decimal = 0
            Dim cost2 As Decimal = 0
            ' DBNull.ToString gives an empty string, so a missing cost leaves the amount at 0
            ' instead of failing the Decimal conversion.
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top").ToString <> "" Then
                cost1 = dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top")
            End If
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_bottom").ToString <> "" Then
                cost2 = dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_bottom")
            End If
            ' A row goes on only with exactly three characters and either lot_type "1tode" or
            ' play_type "3tote"; the empty branches just skip the rest of the row.
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number").ToString.Length <> 3 Then

            ElseIf dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_type").ToString <> "1tode" AndAlso dataSetLocal.Tables("thlottoplay").Rows(i).Item("play_type").ToString <> "3tote" Then

            Else
                ' Among rows that pass the filters, this test lets through only "1tode" rows,
                ' because "3tote" rows are excluded by the play_type check.
                If IsNumeric(dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number")) And dataSetLocal.Tables("thlottoplay").Rows(i).Item("play_type").ToString <> "3tote" Then
                    L3down.Items(CInt(nn)).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(nn)).SubItems(1).Text) + (cost1))
                End If
                If IsNumeric(nn) And dataSetLocal.Tables("thlottoplay").Rows(i).Item("play_type").ToString = "3rute" And cost2 <> 0 Then
                    Dim numrt As Decimal = 0
                    Dim rootbit As Boolean = False
                    Dim bit0 As String = nn.Chars(0)
                    Dim bit1 As String = nn.Chars(1)
                    Dim bit2 As String = nn.Chars(2)
                    ' A repeated digit leaves only three distinct orderings instead of six.
                    If bit0 = bit1 Or bit0 = bit2 Or bit1 = bit2 Then
                        rootbit = True
                    End If
                    Dim list_lrt As New ArrayList
                    If rootbit = True Then
                        Dim numss As String = ""
                        ' numss puts the odd digit first and then the pair. For example, "112"
                        ' gives "211", and the three arrangements listed below are "211", "121"
                        ' and "112".
                        If bit0 = bit1 Then
                            numss = bit2 & bit0 & bit0
                        ElseIf bit0 = bit2 Then
                            numss = bit1 & bit0 & bit0
                        ElseIf bit1 = bit2 Then
                            numss = bit0 & bit1 & bit1
                        End If
                        list_lrt.Add(numss.Chars(0) & numss.Chars(1) & numss.Chars(2))
                        list_lrt.Add(numss.Chars(1) & numss.Chars(0) & numss.Chars(2))
                        list_lrt.Add(numss.Chars(2) & numss.Chars(1) & numss.Chars(0))
                    Else
                        ' All six permutations of three distinct digits.
                        list_lrt.Add(bit0 & bit1 & bit2)
                        list_lrt.Add(bit0 & bit2 & bit1)
                        list_lrt.Add(bit1 & bit0 & bit2)
                        list_lrt.Add(bit1 & bit2 & bit0)
                        list_lrt.Add(bit2 & bit0 & bit1)
                        list_lrt.Add(bit2 & bit1 & bit0)
                    End If
                    Dim s As Integer
                    For s = 0 To list_lrt.Count - 1
                        ' The row's own ordering is skipped, so it gets no cost_bottom here. "123"
                        ' adds to 132, 213, 231, 312 and 321, while "111" yields only "111" three
                        ' times and adds nothing.
                        If list_lrt(s) = nn Then
                        Else
                            L3down.Items(CInt(list_lrt(s))).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(list_lrt(s))).SubItems(1).Text) + (cost2))
                        End If
                    Next
                End If
                ' "3tote" rows put cost_bottom on the exact number. A row can't be both "3rute"
                ' and "3tote", so at most one of these two blocks runs.
                If IsNumeric(nn) And dataSetLocal.Tables("thlottoplay").Rows(i).Item("play_type").ToString = "3tote" And cost2 <> 0 Then
                    L3down.Items(CInt(nn)).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(nn)).SubItems(1).Text) + (cost2))
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Fills L2tod from two-digit rows with lot_type "2tode", adding cost_top to the matching item.
    ''' </summary>
    Public Sub Load2Tod()
        PanelEx1.Text = " 2 ตัวบน "
        Dim dataSetLocal As DataSet
        dataSetLocal = data_local
        Dim i As Integer
        For i = 0 To dataSetLocal.Tables("thlottoplay").Rows.Count - 1
            Dim nn As String
            nn = dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number")
            Dim str As String = ""
            Dim cost1 As Decimal = 0
            Dim cost2 As Decimal = 0
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top").ToString <> "" Then
                cost1 = dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top")
            End If
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_bottom").ToString <> "" Then
                cost2 = dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_bottom")
            End If
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number").ToString.Length <> 2 Then

            ElseIf dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_type").ToString <> "2tode" Then

            ElseIf IsNumeric(nn) Then
                ' The item is chosen from the string LottoModule.SortString returns for the
                ' number, not from lot_number as entered.
                nn = LottoModule.SortString(nn)
                L2tod.Items(CInt(nn)).SubItems(1).Text = CStr(CDec(L2tod.Items(CInt(nn)).SubItems(1).Text) + (cost1))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills L3tod from three-digit rows. Rows with lot_type "1tote" and play_type "3start" add
    ''' cost_bottom, rows with lot_type "2tode" add cost_top, and "1tote" rows with any other
    ''' play_type add nothing.
    ''' </summary>
    Public Sub Load3Tod()
        PanelEx1.Text = " 3 ตัวโต๊ด "
        Dim dataSetLocal As DataSet
        dataSetLocal = data_local
        Dim i As Integer
        For i = 0 To dataSetLocal.Tables("thlottoplay").Rows.Count - 1
            Dim nn As String
            nn = dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number")
            Dim str As String = ""
            Dim cost1 As Decimal = 0
            Dim cost2 As Decimal = 0
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top").ToString <> "" Then
                cost1 = dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top")
            End If
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_bottom").ToString <> "" Then
                cost2 = dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_bottom")
            End If
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number").ToString.Length <> 3 Then

            ElseIf dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_type").ToString <> "2tode" And dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_type").ToString <> "1tote" Then


            ElseIf dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_type").ToString = "1tote" And dataSetLocal.Tables("thlottoplay").Rows(i).Item("play_type").ToString = "3start" Then
                If IsNumeric(nn) Then
                    ' As in Load2Tod, the index comes from the SortString result rather than the
                    ' raw lot_number.
                    nn = LottoModule.SortString(nn)
                    L3tod.Items(CInt(nn)).SubItems(1).Text = CStr(CDec(L3tod.Items(CInt(nn)).SubItems(1).Text) + (cost2))
                End If
            ElseIf dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_type").ToString = "2tode" Then
                If IsNumeric(nn) Then
                    nn = LottoModule.SortString(nn)
                    L3tod.Items(CInt(nn)).SubItems(1).Text = CStr(CDec(L3tod.Items(CInt(nn)).SubItems(1).Text) + (cost1))
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills LrunUp from one-digit rows with lot_type "1tote", adding cost_top; a row for "7" goes
    ''' to item 7. cost_bottom is not read.
    ''' </summary>
    Public Sub LoadRunUp()
        PanelEx1.Text = " วิ่งบน "
        Dim dataSetLocal As DataSet
        dataSetLocal = data_local
        Dim i As Integer
        For i = 0 To dataSetLocal.Tables("thlottoplay").Rows.Count - 1
            Dim nn As String
            nn = dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number")
            Dim str As String = ""
            Dim cost1 As Decimal = 0
            Dim cost2 As Decimal = 0
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top").ToString <> "" Then
                cost1 = dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top")
            End If
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number").ToString.Length <> 1 Then

            ElseIf dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_type").ToString <> "1tote" Then

            ElseIf IsNumeric(nn) Then
                LrunUp.Items(CInt(nn)).SubItems(1).Text = CStr(CDec(LrunUp.Items(CInt(nn)).SubItems(1).Text) + (cost1))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirrors LoadRunUp for LrunDown, taking one-digit rows with lot_type "1tode" instead.
    ''' </summary>
    Public Sub LoadRunDown()
        PanelEx1.Text = " วิ่งล่าง "
        Dim dataSetLocal As DataSet
        dataSetLocal = data_local
        Dim i As Integer
        For i = 0 To dataSetLocal.Tables("thlottoplay").Rows.Count - 1
            Dim nn As String
            nn = dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number")
            Dim str As String = ""
            Dim cost1 As Decimal = 0
            Dim cost2 As Decimal = 0
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top").ToString <> "" Then
                cost1 = dataSetLocal.Tables("thlottoplay").Rows(i).Item("cost_top")
            End If
            If dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_number").ToString.Length <> 1 Then

            ElseIf dataSetLocal.Tables("thlottoplay").Rows(i).Item("lot_type").ToString <> "1tode" Then

            ElseIf IsNumeric(nn) Then
                LrunDown.Items(CInt(nn)).SubItems(1).Text = CStr(CDec(LrunDown.Items(CInt(nn)).SubItems(1).Text) + (cost1))
            End If
        Next
    End Sub

End Class
