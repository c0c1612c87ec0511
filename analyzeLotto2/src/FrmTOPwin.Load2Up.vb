' Totals bet amounts from the shared local lotto DataSet into the list L2up, keeping one running
' sum per number in each item's second column. LOAD2UP walks every row of the lotto table and
' keeps only two-character entries whose bet kind equals CON_TWO_TOP_UNDER. It turns each kept
' entry into one or more item keys: the entry itself, its reversed digits, or a ten- to twenty-key
' expansion built from fixed fragments. Each key is converted with CInt to pick an item by
' position, and the row's amount is added to that item's text with CDec. L2up is passed to Sort
' once every row has been summed.
Imports C1.C1Excel
Imports System.Math
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports System.Drawing.Imaging


Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each field holds the text of its own name, produced by NameOf, so renaming a field also
    ''' changes its value. The fields play three roles below: column names in the lotto table,
    ''' marker values compared against row cells, and fragments joined with one character to form
    ''' item keys.
    ''' </summary>
    Private ReadOnly CON_ABC_DUB_X As String = NameOf(CON_ABC_DUB_X)
    Private ReadOnly CON_ABC_EIGHT As String = NameOf(CON_ABC_EIGHT)
    Private ReadOnly CON_ABC_FIVE As String = NameOf(CON_ABC_FIVE)
    Private ReadOnly CON_ABC_FOUR As String = NameOf(CON_ABC_FOUR)
    Private ReadOnly CON_ABC_GROUP_X As String = NameOf(CON_ABC_GROUP_X)
    Private ReadOnly CON_ABC_LEVEN As String = NameOf(CON_ABC_LEVEN)
    Private ReadOnly CON_ABC_NIGHT As String = NameOf(CON_ABC_NIGHT)
    Private ReadOnly CON_ABC_RAW_X As String = NameOf(CON_ABC_RAW_X)
    Private ReadOnly CON_ABC_SEVEN As String = NameOf(CON_ABC_SEVEN)
    Private ReadOnly CON_ABC_SIX As String = NameOf(CON_ABC_SIX)
    Private ReadOnly CON_ABC_SUM_X As String = NameOf(CON_ABC_SUM_X)
    Private ReadOnly CON_ABC_TEN As String = NameOf(CON_ABC_TEN)
    Private ReadOnly CON_ABC_THREE As String = NameOf(CON_ABC_THREE)
    Private ReadOnly CON_ABC_TREE_DUB_X As String = NameOf(CON_ABC_TREE_DUB_X)
    Private ReadOnly CON_ABC_TWO As String = NameOf(CON_ABC_TWO)
    Private ReadOnly CON_TWO_TOP_A_AXB_X As String = NameOf(CON_TWO_TOP_A_AXB_X)
    Private ReadOnly CON_TWO_TOP_ABL_X As String = NameOf(CON_TWO_TOP_ABL_X)
    Private ReadOnly CON_TWO_TOP_ABR_X As String = NameOf(CON_TWO_TOP_ABR_X)
    Private ReadOnly CON_TWO_TOP_SPECIAL As String = NameOf(CON_TWO_TOP_SPECIAL)
    Private ReadOnly CON_TWO_TOP_UNDER As String = NameOf(CON_TWO_TOP_UNDER)
    Private ReadOnly CON_TWO_TOP_UNDER_X As String = NameOf(CON_TWO_TOP_UNDER_X)
    Private ReadOnly CON_TWO_TOP_UNDER_XA As String = NameOf(CON_TWO_TOP_UNDER_XA)
    Private ReadOnly CON_TWO_TOP_UP_X As String = NameOf(CON_TWO_TOP_UP_X)
    Private ReadOnly CON_TWO_TOP_UP_XA As String = NameOf(CON_TWO_TOP_UP_XA)
    Private ReadOnly CON_TWO_TYPE_DIRECT As String = NameOf(CON_TWO_TYPE_DIRECT)
    Private ReadOnly LOTTO_BET_MODIFY As String = NameOf(LOTTO_BET_MODIFY)
    Private ReadOnly LOTTO_TWO_BLOG As String = NameOf(LOTTO_TWO_BLOG)
    Private ReadOnly LOTTO_TWO_BLOG_VALUE As String = NameOf(LOTTO_TWO_BLOG_VALUE)
    Private ReadOnly LOTTO_TWO_CHOOLUE_VALUE As String = NameOf(LOTTO_TWO_CHOOLUE_VALUE)
    Private ReadOnly LOTTO_TWO_TYPE As String = NameOf(LOTTO_TWO_TYPE)
    Private ReadOnly TABLE_LOTTO As String = NameOf(TABLE_LOTTO)


    ''' <summary>
    ''' Adds into L2up without clearing column 1 first, so each call stacks new amounts on top of
    ''' whatever totals the items already hold.
    ''' </summary>
    Public Sub LOAD2UP()
        PanelEx1.Text = "เลขเบิ้ล"

        ' Reads directly from LottoModule.data_local. Tables returns Nothing for an unknown name,
        ' so the table named by TABLE_LOTTO must exist before the first row lookup.
        Dim dataGrid As DataSet = LottoModule.data_local


        For idx = 0 To dataGrid.Tables(TABLE_LOTTO).Rows.Count - 1
            ' Keeps the raw entry text so the direct and fallback branches can test it with
            ' IsNumeric before using it as an item index.
            Dim sTwoBlog As String = dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG)
            Dim sTwoChoolue As String = ""

            Dim totalblog As Decimal = 0
            Dim totalchoolue As Decimal = 0

            ' An empty or DBNull cell leaves the amount at 0, because DBNull.ToString returns an
            ' empty string. Any other value is converted to Decimal implicitly.
            If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG_VALUE).ToString <> "" Then
                totalblog = dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG_VALUE)
            End If

            If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_CHOOLUE_VALUE).ToString <> "" Then
                totalchoolue = dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_CHOOLUE_VALUE)
            End If

            ' Only entries of exactly two characters go on; for anything else, such as "7" or
            ' "123", the amounts read above are dropped. The marker branches index characters 0
            ' and 1 and rely on this length.
            If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString.Length <> 2 Then Continue For

            ' Rows of any other bet kind add nothing, because sTwoChoolue also stays empty for
            ' them.
            If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_BET_MODIFY).ToString = CON_TWO_TOP_UNDER Then

                ' Direct entries add only the blog amount to the entry's own number. No reversed
                ' key is built for them, so their choolue amount is never used.
                If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_TYPE).ToString = CON_TWO_TYPE_DIRECT Then

                    If IsNumeric(sTwoBlog) Then
                        ' CInt picks the item by position, so "07" lands on item 7. The cell text
                        ' is parsed with CDec, summed, and written back as text, so it must
                        ' already hold a number.
                        L2up.Items(CInt(sTwoBlog)).SubItems(1).Text = CDec(L2up.Items(CInt(sTwoBlog)).SubItems(1).Text) + totalblog
                    End If

                Else

                    ' The reversed key is built only when a reversed amount is present and the
                    ' entry contains neither marker. Marked entries get their spread from the
                    ' branches below instead.
                    If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_CHOOLUE_VALUE).ToString <> "" And dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString.IndexOf(CON_TWO_TOP_UP_XA) = -1 And dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString.IndexOf(CON_TWO_TOP_UNDER_XA) = -1 Then
                        ' Swaps the two characters, e.g. "35" becomes "53". For a pair such as
                        ' "33" the result equals the entry, so the same item receives both
                        ' amounts.
                        sTwoChoolue = dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1) & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0)
                    End If


                    ' The branches are tried in this order: exact special entry, UP marker at
                    ' position 0, UP marker at position 1, UNDER marker anywhere, then a plain
                    ' number. An entry that matches several takes only the first.
                    If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString = CON_TWO_TOP_SPECIAL Then

                        ' Ten fixed keys each receive the full blog amount, so the amount counts
                        ' ten times across the list.
                        Dim pList As New ArrayList
                        pList.Add(CON_ABC_LEVEN)
                        pList.Add(CON_ABC_TWO)
                        pList.Add(CON_ABC_THREE)
                        pList.Add(CON_ABC_FOUR)
                        pList.Add(CON_ABC_FIVE)
                        pList.Add(CON_ABC_SIX)
                        pList.Add(CON_ABC_SEVEN)
                        pList.Add(CON_ABC_EIGHT)
                        pList.Add(CON_ABC_NIGHT)
                        pList.Add(CON_ABC_TEN)


                        For ix = 0 To pList.Count - 1

                            L2up.Items(CInt(pList(ix))).SubItems(1).Text = CDec(L2up.Items(CInt(pList(ix))).SubItems(1).Text) + totalblog
                        Next

                    ElseIf dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString.IndexOf(CON_TWO_TOP_UP_XA) = 0 Then
                        ' Marker in front: the entry's second character is appended to each of ten
                        ' fragments, giving ten keys that share that trailing character.
                        Dim pList As New ArrayList
                        pList.Add(CON_TWO_TOP_UP_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_TWO_TOP_UNDER_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_TWO_TOP_ABL_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_TWO_TOP_ABR_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_TWO_TOP_A_AXB_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_ABC_RAW_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_ABC_SUM_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_ABC_DUB_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_ABC_TREE_DUB_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))
                        pList.Add(CON_ABC_GROUP_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(1))

                        ' Every key gets the whole amount; the amount is not divided among the ten
                        ' items.
                        For ix = 0 To pList.Count - 1

                            L2up.Items(CInt(pList(ix))).SubItems(1).Text = CDec(L2up.Items(CInt(pList(ix))).SubItems(1).Text) + totalblog
                        Next

                    ElseIf dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString.IndexOf(CON_TWO_TOP_UP_XA) = 1 Then
                        ' Marker behind: the entry's first character is placed before each
                        ' fragment, mirroring the previous branch.
                        Dim pList As New ArrayList
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_UP_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_UNDER_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_ABL_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_ABR_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_A_AXB_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_RAW_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_SUM_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_DUB_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_TREE_DUB_X)
                        pList.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_GROUP_X)

                        For ix = 0 To pList.Count - 1

                            L2up.Items(CInt(pList(ix))).SubItems(1).Text = CDec(L2up.Items(CInt(pList(ix))).SubItems(1).Text) + totalblog

                        Next

                    ElseIf dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString.IndexOf(CON_TWO_TOP_UNDER_XA) <> -1 Then
                        ' UNDER marker: the first character goes before every fragment, and then
                        ' every fragment goes before it, covering that character in both
                        ' positions.
                        Dim pList2 As New ArrayList

                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_UP_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_UNDER_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_ABL_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_ABR_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_TWO_TOP_A_AXB_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_RAW_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_SUM_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_DUB_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_TREE_DUB_X)
                        pList2.Add(dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) & CON_ABC_GROUP_X)

                        ' Each reverse key is skipped when its fragment equals the first
                        ' character. In that case fragment & character equals character &
                        ' fragment, a key already added above, and without the check that item
                        ' would get the amount twice. Up to twenty keys result.
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_TWO_TOP_UP_X Then
                            pList2.Add(CON_TWO_TOP_UP_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_TWO_TOP_UNDER_X Then
                            pList2.Add(CON_TWO_TOP_UNDER_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_TWO_TOP_ABL_X Then
                            pList2.Add(CON_TWO_TOP_ABL_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_TWO_TOP_ABR_X Then
                            pList2.Add(CON_TWO_TOP_ABR_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_TWO_TOP_A_AXB_X Then
                            pList2.Add(CON_TWO_TOP_A_AXB_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_ABC_RAW_X Then
                            pList2.Add(CON_ABC_RAW_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_ABC_SUM_X Then
                            pList2.Add(CON_ABC_SUM_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_ABC_DUB_X Then
                            pList2.Add(CON_ABC_DUB_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_ABC_TREE_DUB_X Then
                            pList2.Add(CON_ABC_TREE_DUB_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If
                        If dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0) <> CON_ABC_GROUP_X Then
                            pList2.Add(CON_ABC_GROUP_X & dataGrid.Tables(TABLE_LOTTO).Rows(idx)(LOTTO_TWO_BLOG).ToString(0))
                        End If

                        ' Each collected key receives the same full blog amount.
                        For xi = 0 To pList2.Count - 1
                            L2up.Items(CInt(pList2(xi))).SubItems(1).Text = CDec(L2up.Items(CInt(pList2(xi))).SubItems(1).Text) + totalblog
                        Next

                    Else

                        ' Unmarked entries that are not numeric are passed over without adding
                        ' anything.
                        If IsNumeric(sTwoBlog) Then
                            L2up.Items(CInt(sTwoBlog)).SubItems(1).Text = CDec(L2up.Items(CInt(sTwoBlog)).SubItems(1).Text) + totalblog
                        End If

                    End If

                End If

            End If

            ' Runs after the branch chain, so the reversed number gets the choolue amount on top
            ' of whatever the branches added. For example, a non-direct entry "35" with amounts 10
            ' and 5 adds 10 to item 35 and 5 to item 53.
            If sTwoChoolue <> "" Then
                If IsNumeric(sTwoChoolue) Then
                    L2up.Items(CInt(sTwoChoolue)).SubItems(1).Text = CDec(L2up.Items(CInt(sTwoChoolue)).SubItems(1).Text) + totalchoolue
                End If

            End If

        Next
        ' Called once, after every row has been added, so Sort sees the finished totals.
        Sort(L2up)
    End Sub


End Class
