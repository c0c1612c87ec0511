' Adds up, for the "ติดลบ 2ตัวบน" view, how much has been bought on each two-digit top entry. It
' walks the rows of the shared data_local DataSet and adds each row's totals to the amount column
' of the matching L2down list items. Column names and key fragments come from ReadOnly string
' fields set with NameOf. Load2Down only ever adds to existing values, so L2down must already hold
' an item for every index it reaches. Each of those items' SubItems(1) must already parse as a
' Decimal, and calling the method twice adds the same totals again.
Imports C1.Win.C1Ribbon
Imports System.Management

Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each ReadOnly field holds its own identifier as text through NameOf. The first five are used
    ''' as column names in the "Data" table, so those columns must be named exactly like the fields.
    ''' </summary>
    Private ReadOnly c_tranid As String = NameOf(c_tranid)
    Private ReadOnly cChuadnum As String = NameOf(cChuadnum)
    Private ReadOnly cChuadnumHead As String = NameOf(cChuadnumHead)
    Private ReadOnly cTotalTopBuy As String = NameOf(cTotalTopBuy)
    Private ReadOnly cTotalTopBuySlide As String = NameOf(cTotalTopBuySlide)
    ''' <summary>
    ''' These prefixes are joined with one character of the transaction id to form keys, which CInt
    ''' then turns into indexes of L2down.Items.
    ''' </summary>
    Private ReadOnly StrHead1TopSet0 As String = NameOf(StrHead1TopSet0)
    Private ReadOnly StrHead1TopSet1 As String = NameOf(StrHead1TopSet1)
    Private ReadOnly StrHead1TopSet2 As String = NameOf(StrHead1TopSet2)
    Private ReadOnly StrHead1TopSet3 As String = NameOf(StrHead1TopSet3)
    Private ReadOnly StrHead1TopSet4 As String = NameOf(StrHead1TopSet4)
    Private ReadOnly StrHead1TopSet5 As String = NameOf(StrHead1TopSet5)
    Private ReadOnly StrHead1TopSet6 As String = NameOf(StrHead1TopSet6)
    Private ReadOnly StrHead1TopSet7 As String = NameOf(StrHead1TopSet7)
    Private ReadOnly StrHead1TopSet8 As String = NameOf(StrHead1TopSet8)
    Private ReadOnly StrHead1TopSet9 As String = NameOf(StrHead1TopSet9)
    ''' <summary>
    ''' The StrHead2TopSet fields are used only in the StrHead3ToSet branch, each with ".2" appended
    ''' to form a key.
    ''' </summary>
    Private ReadOnly StrHead2TopSet As String = NameOf(StrHead2TopSet)
    Private ReadOnly StrHead2TopSet0 As String = NameOf(StrHead2TopSet0)
    Private ReadOnly StrHead2TopSet1 As String = NameOf(StrHead2TopSet1)
    Private ReadOnly StrHead2TopSet10 As String = NameOf(StrHead2TopSet10)
    Private ReadOnly StrHead2TopSet2 As String = NameOf(StrHead2TopSet2)
    Private ReadOnly StrHead2TopSet3 As String = NameOf(StrHead2TopSet3)
    Private ReadOnly StrHead2TopSet4 As String = NameOf(StrHead2TopSet4)
    Private ReadOnly StrHead2TopSet5 As String = NameOf(StrHead2TopSet5)
    Private ReadOnly StrHead2TopSet6 As String = NameOf(StrHead2TopSet6)
    Private ReadOnly StrHead2TopSet7 As String = NameOf(StrHead2TopSet7)
    Private ReadOnly StrHead3ToSet As String = NameOf(StrHead3ToSet)
    ''' <summary>
    ''' These three values are compared against the cChuadnum and cChuadnumHead cells to decide
    ''' whether a row counts at all.
    ''' </summary>
    Private ReadOnly StrToChuad1Set As String = NameOf(StrToChuad1Set)
    Private ReadOnly StrToChuad2set As String = NameOf(StrToChuad2set)
    Private ReadOnly StrWinRewardHead3Top As String = NameOf(StrWinRewardHead3Top)


#Region "Load2Down"
    ''' <summary>
    ''' Processes rows in table order and only ever adds to L2down amounts, never resetting them.
    ''' Rows whose transaction id is not exactly two characters long are ignored.
    ''' </summary>
    Public Sub Load2Down()
        PanelEx1.Text = "ติดลบ 2ตัวบน"

        Dim data As DataSet = data_local
        ' The upper bound is the row count minus one, so an empty table means the loop body never
        ' runs.
        Dim count As Integer = data.Tables("Data").Rows.Count - 1
        For i As Integer = 0 To count
            ' The row's id is read again through the row below, and this variable is used only in
            ' the plain numeric case.
            Dim tranid As String = data.Tables("Data").Rows(i).Item(c_tranid)

            Dim remain As String = ""
            Dim total_top_buy As Decimal = Decimal.Zero
            Dim total_top_buy_slide As Decimal = Decimal.Zero
            ' An empty cell, including DBNull whose ToString is empty, leaves the total at zero.
            ' Otherwise the cell value is converted implicitly to Decimal.
            If data.Tables("Data").Rows(i).Item(cTotalTopBuy).ToString <> "" Then total_top_buy = data.Tables("Data").Rows(i).Item(cTotalTopBuy)
            If data.Tables("Data").Rows(i).Item(cTotalTopBuySlide).ToString <> "" Then total_top_buy_slide = data.Tables("Data").Rows(i).Item(cTotalTopBuySlide)

            '********************************** case ติดลบ 2ตัวบน ************************************
            If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Length = 2 Then
                ' The first two branches are empty on purpose, so two kinds of row are skipped.
                ' These are rows whose cChuadnum is neither StrToChuad2set nor StrToChuad1Set, and
                ' StrToChuad1Set rows whose cChuadnumHead is not StrWinRewardHead3Top. Only the
                ' remaining rows reach the Else.
                If data.Tables("Data").Rows(i).Item(cChuadnum).ToString <> StrToChuad2set And data.Tables("Data").Rows(i).Item(cChuadnum).ToString <> StrToChuad1Set Then
                ElseIf data.Tables("Data").Rows(i).Item(cChuadnum).ToString = StrToChuad1Set And data.Tables("Data").Rows(i).Item(cChuadnumHead).ToString <> StrWinRewardHead3Top Then
                Else
                    ' For a StrToChuad1Set row with the matching head, the slide amount becomes
                    ' the main amount and the slide is set to zero. The reversed number below is
                    ' still computed, but it then receives zero.
                    If data.Tables("Data").Rows(i).Item(cChuadnum).ToString = StrToChuad1Set And data.Tables("Data").Rows(i).Item(cChuadnumHead).ToString = StrWinRewardHead3Top Then
                        total_top_buy = total_top_buy_slide
                        total_top_buy_slide = Decimal.Zero
                    End If

                    'โต๊ด
                    If data.Tables("Data").Rows(i).Item(cTotalTopBuySlide).ToString <> "" And data.Tables("Data").Rows(i).Item(c_tranid).ToString.IndexOf("-") = -1 And data.Tables("Data").Rows(i).Item(c_tranid).ToString.IndexOf(".") = -1 Then
                        ' Builds the reversed pair, so for tranid "12" remain becomes "21". The
                        ' test above reads the raw cTotalTopBuySlide cell, not
                        ' total_top_buy_slide, so it still passes after the swap has zeroed the
                        ' slide.
                        remain = data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1) & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0)
                    End If

                    ' The branches are exclusive and tested in this order: the StrHead3ToSet id, a
                    ' leading "-", a "-" in second place, any ".", and finally a plain id. The
                    ' remain step after them runs in every case.
                    If data.Tables("Data").Rows(i).Item(c_tranid).ToString = StrHead3ToSet Then
                        Dim list_num1 As ArrayList = New ArrayList
                        list_num1.Add(StrHead2TopSet10 & ".2")
                        list_num1.Add(StrHead2TopSet & ".2")
                        list_num1.Add(StrHead2TopSet0 & ".2")
                        list_num1.Add(StrHead2TopSet1 & ".2")
                        list_num1.Add(StrHead2TopSet2 & ".2")
                        list_num1.Add(StrHead2TopSet3 & ".2")
                        list_num1.Add(StrHead2TopSet4 & ".2")
                        list_num1.Add(StrHead2TopSet5 & ".2")
                        list_num1.Add(StrHead2TopSet6 & ".2")
                        list_num1.Add(StrHead2TopSet7 & ".2")
                        For cls As Integer = 0 To list_num1.Count - 1
                            ' Each key is converted with CInt and used as an index into
                            ' L2down.Items. The row's main total is added to the current
                            ' SubItems(1) text parsed as Decimal, and the sum is written back as
                            ' text.
                            L2down.Items(CInt(list_num1.Item(cls))).SubItems(1).Text = (CDec(L2down.Items(CInt(list_num1.Item(cls))).SubItems(1).Text) + total_top_buy)
                        Next
                    ElseIf data.Tables("Data").Rows(i).Item(c_tranid).ToString.IndexOf("-") = 0 Then
                        Dim list_num2 As ArrayList = New ArrayList
                        ' With a leading "-", the second character is kept and each of the ten
                        ' StrHead1TopSet prefixes is put in front of it, giving ten keys.
                        list_num2.Add(StrHead1TopSet0 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet1 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet2 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet3 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet4 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet5 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet6 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet7 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet8 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        list_num2.Add(StrHead1TopSet9 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(1))
                        For cls As Integer = 0 To list_num2.Count - 1
                            L2down.Items(CInt(list_num2.Item(cls))).SubItems(1).Text = (CDec(L2down.Items(CInt(list_num2.Item(cls))).SubItems(1).Text) + total_top_buy)
                        Next
                    ElseIf data.Tables("Data").Rows(i).Item(c_tranid).ToString.IndexOf("-") = 1 Then
                        Dim list_num3 As ArrayList = New ArrayList
                        ' With "-" in second place, the first character is followed by each of the
                        ' ten prefixes, the mirror image of the previous branch.
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet0)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet1)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet2)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet3)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet4)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet5)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet6)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet7)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet8)
                        list_num3.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet9)
                        For cls As Integer = 0 To list_num3.Count - 1
                            L2down.Items(CInt(list_num3.Item(cls))).SubItems(1).Text = (CDec(L2down.Items(CInt(list_num3.Item(cls))).SubItems(1).Text) + total_top_buy)
                        Next
                    ElseIf data.Tables("Data").Rows(i).Item(c_tranid).ToString.IndexOf(".") <> -1 Then
                        Dim list_num4 As ArrayList = New ArrayList
                        ' With a "." present, only the first character matters. The first ten keys
                        ' put it in front of each prefix, and the lines further down add the
                        ' reverse order.
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet0)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet1)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet2)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet3)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet4)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet5)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet6)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet7)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet8)
                        list_num4.Add(data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) & StrHead1TopSet9)
                        ' A reversed key is skipped when the first character equals the prefix. In
                        ' that case it would be identical to a key already in the list, and that
                        ' item would receive the total twice.
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet0 Then list_num4.Add(StrHead1TopSet0 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet1 Then list_num4.Add(StrHead1TopSet1 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet2 Then list_num4.Add(StrHead1TopSet2 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet3 Then list_num4.Add(StrHead1TopSet3 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet4 Then list_num4.Add(StrHead1TopSet4 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet5 Then list_num4.Add(StrHead1TopSet5 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet6 Then list_num4.Add(StrHead1TopSet6 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet7 Then list_num4.Add(StrHead1TopSet7 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet8 Then list_num4.Add(StrHead1TopSet8 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        If data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0) <> StrHead1TopSet9 Then list_num4.Add(StrHead1TopSet9 & data.Tables("Data").Rows(i).Item(c_tranid).ToString.Chars(0))
                        For cls As Integer = 0 To list_num4.Count - 1
                            ' This uses the same add-and-write-back step as the other branches,
                            ' over up to twenty keys.
                            L2down.Items(CInt(list_num4.Item(cls))).SubItems(1).Text = (CDec(L2down.Items(CInt(list_num4.Item(cls))).SubItems(1).Text) + total_top_buy)
                        Next
                    Else
                        ' A plain id adds to the single item it names, and it is skipped without
                        ' error when it is not numeric.
                        If IsNumeric(tranid) Then L2down.Items(CInt(tranid)).SubItems(1).Text = (CDec(L2down.Items(CInt(tranid)).SubItems(1).Text) + total_top_buy)
                    End If

                    ' Worked example: a StrToChuad2set row with tranid "12", main 100 and slide 50
                    ' reaches the plain branch, assuming "12" is not StrHead3ToSet. Item 12 gets
                    ' +100 there, then item 21 gets +50 here. For "11" the reversed key equals the
                    ' id, so item 11 gets both amounts.
                    If remain <> "" Then
                        If IsNumeric(remain) Then
                            L2down.Items(CInt(remain)).SubItems(1).Text = (CDec(L2down.Items(CInt(remain)).SubItems(1).Text) + total_top_buy_slide)
                        End If
                    End If
                End If
            End If

        Next


    End Sub
#End Region


End Class
