' Adds up amounts from the rows of one table in LottoModule.data_local and writes the totals into
' the second column of the L2up ListView. The item at position N holds the running total for the
' two-character key N. LOAD2UP walks the table once and moves ProgressBarX1 one step per row. It
' filters rows by key length and by two other columns, then adds the row's 先 amount either to one
' item or to each item in a group built from a pattern key. When the row also has a 後 amount and a
' plain key, 後 is added to the item for the reversed key. Before this runs, every position a key
' can name must already exist and hold numeric text, because each update parses SubItems(1) with
' CDec and writes the new sum back.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports MySql.Data.MySqlClient
Imports System.Drawing.Color
Imports DevComponents.Editors

Partial Public Class FrmTOPSendServer_onTOP
    Inherits Office2007Form

    ''' <summary>
    ''' Adds on top of whatever SubItems(1) already shows and never clears it, so calling this twice
    ''' without resetting the column counts every row twice.
    ''' </summary>
    Public Sub LOAD2UP()


        ' The panel caption is replaced once, before any row is read.
        Me.PanelEx1.Text = hidden_text_image.GetText(374646)
        With LottoModule.data_local
            ' Value starts at 0 and Maximum is the row count, so one step per row leaves the bar
            ' exactly full at the end; with zero rows the loop body never runs.
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = .Tables(hidden_text_image.GetText(2554)).Rows.Count
            For _i As Integer = 0 To .Tables(hidden_text_image.GetText(2554)).Rows.Count - 1
                ProgressBarX1.Value += 1
                ' The raw key is kept for the branches that use it directly as a ListView
                ' position, at 38 and 138.
                Dim time_gameid As String = .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792))

                ' number_ stays empty unless 43 sets it, and the block at 143 adds 後 only when it
                ' is non-empty.
                Dim number_ As String = ""
                ' Both amounts default to 0, so a row whose amount cell reads as empty text adds
                ' nothing for that amount.
                Dim 先 As Decimal = 0 '先
                Dim 後 As Decimal = 0 '後
                ' Cell text is tested before the cell is assigned, so an empty cell is never
                ' converted to Decimal.
                If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4800)).ToString = "" Then
                    先 = .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4800))
                End If
                ' Same guard as for 先; the 後 cell is tested again at 42 before a reversed key is
                ' built.
                If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4828)).ToString = "" Then
                    後 = .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4828))
                End If
                ' Only rows whose key is exactly two characters go on past this test, which is
                ' what makes Chars(0) and Chars(1) below always valid.
                If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Length = 2 Then
                    '不是路單表，而是投注單
                ElseIf Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(311168)).ToString = hidden_text_image.GetText(158676) Then
                    '達标不處理
                Else
                    ' When this column matches, only 先 is added, at the key's own position;
                    ' number_ is not set on this path, so 後 is never applied to these rows.
                    If .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(345980)).ToString = hidden_text_image.GetText(345992) Then
                        ' IsNumeric guards CInt, so a key containing a non-digit character is
                        ' skipped here instead of throwing.
                        If IsNumeric(time_gameid) Then
                            ' Items is indexed by position, so key 42 updates the 43rd item; a
                            ' position past the end of Items throws.
                            CType(L2up, ListView).Items(CInt(time_gameid)).SubItems(1).Text = CStr(CDec(CType(L2up, ListView).Items(CInt(time_gameid)).SubItems(1).Text) + 先)
                        End If

                    Else
                        ' A reversed key is built only when the 後 cell has text and the key
                        ' contains neither marker text; the three tests are joined with And, so
                        ' all of them are evaluated.
                        If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4828)).ToString = "" And .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.IndexOf(hidden_text_image.GetText(118380)) = -1 And .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.IndexOf(hidden_text_image.GetText(115112)) = -1 Then
                            ' Swaps the two characters: a key of 37 gives number_ = 73.
                            number_ = .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0)
                        End If
                        ' An exact match on one whole key spreads 先 over the ten positions listed
                        ' below instead of one.
                        If .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString = hidden_text_image.GetText(345998) Then
                            Dim number_0_9 As New ArrayList
                            number_0_9.Add(hidden_text_image.GetText(345448))
                            number_0_9.Add(hidden_text_image.GetText(180154))
                            number_0_9.Add(hidden_text_image.GetText(346006))
                            number_0_9.Add(hidden_text_image.GetText(346014))
                            number_0_9.Add(hidden_text_image.GetText(346022))
                            number_0_9.Add(hidden_text_image.GetText(346030))
                            number_0_9.Add(hidden_text_image.GetText(346038))
                            number_0_9.Add(hidden_text_image.GetText(346046))
                            number_0_9.Add(hidden_text_image.GetText(346054))
                            number_0_9.Add(hidden_text_image.GetText(346062))
                            ' Each listed text is turned into a position with CInt, and the same 先
                            ' is added to all ten items, so the column total grows by ten times 先.
                            For a1 As Integer = 0 To number_0_9.Count - 1 '合併走，ex850
                                CType(L2up, ListView).Items(CInt(number_0_9(a1))).SubItems(1).Text = CStr(CDec(CType(L2up, ListView).Items(CInt(number_0_9(a1))).SubItems(1).Text) + 先)
                            Next

                        ' The marker sits in the first position: the second character is kept, and
                        ' each of ten leading texts is placed in front of it to form the ten
                        ' target keys.
                        ElseIf .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.IndexOf(hidden_text_image.GetText(118380)) = 0 Then
                            Dim number_xx0_xx9 As New ArrayList
                            ' Concatenating a String with a Char gives a two-character key, which
                            ' CInt at 74 turns into a position.
                            number_xx0_xx9.Add(hidden_text_image.GetText(118374) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(109746) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(118344) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(118350) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(118356) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(118314) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(118308) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(118320) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(118362) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            number_xx0_xx9.Add(hidden_text_image.GetText(118368) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(1))
                            ' If any two of the ten leading texts were equal, that key would
                            ' appear twice and receive 先 twice, because the loop does not check
                            ' for repeats.
                            For aqq As Integer = 0 To number_xx0_xx9.Count - 1 '合併走，ex10*
                                CType(L2up, ListView).Items(CInt(number_xx0_xx9(aqq))).SubItems(1).Text = CStr(CDec(CType(L2up, ListView).Items(CInt(number_xx0_xx9(aqq))).SubItems(1).Text) + 先)
                            Next
                        ' The marker sits in the second position: the first character is kept, and
                        ' each of ten trailing texts is appended to it.
                        ElseIf .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.IndexOf(hidden_text_image.GetText(118380)) = 1 Then
                            Dim number_xx0_xx9x As New ArrayList
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118374))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(109746))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118344))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118350))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118356))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118314))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118308))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118320))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118362))
                            number_xx0_xx9x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118368))
                            For aqq As Integer = 0 To number_xx0_xx9x.Count - 1 '合併走，ex01
                                ' Same update rule as 74; each key must parse as an integer within
                                ' the item count.
                                CType(L2up, ListView).Items(CInt(number_xx0_xx9x(aqq))).SubItems(1).Text = CStr(CDec(CType(L2up, ListView).Items(CInt(number_xx0_xx9x(aqq))).SubItems(1).Text) + 先)
                            Next
                        ElseIf Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.IndexOf(hidden_text_image.GetText(115112)) = -1 Then
                            ' The other marker appears somewhere in the key: this builds ten keys
                            ' that start with the key's first character and up to ten more that
                            ' end with it.
                            Dim number_x1_x9_2x As New ArrayList
                            ' The first group mirrors 78–87: the first character followed by each
                            ' of the ten trailing texts.
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118374))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(109746))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118344))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118350))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118356))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118314))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118308))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118320))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118362))
                            number_x1_x9_2x.Add(.Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) & hidden_text_image.GetText(118368))
                            ' Each test compares the first character with one leading text and
                            ' leaves out that reversed key on a match. Every match removes one
                            ' entry, so the list holds between 10 and 20 keys.
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118374) Then
                                ' The second group puts each leading text in front of the first
                                ' character, the opposite order from the first group.
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118374) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(109746) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(109746) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118344) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118344) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118350) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118350) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118356) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118356) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118314) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118314) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118308) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118308) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118320) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118320) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118362) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118362) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            If Not .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0) = hidden_text_image.GetText(118368) Then
                                number_x1_x9_2x.Add(hidden_text_image.GetText(118368) & .Tables(hidden_text_image.GetText(2554)).Rows(_i).Item(hidden_text_image.GetText(4792)).ToString.Chars(0))
                            End If
                            ' Each list entry adds 先 once, so a key present in both groups would
                            ' be counted twice.
                            For aqq As Integer = 0 To number_x1_x9_2x.Count - 1 '合併走，ex11*
                                CType(L2up, ListView).Items(CInt(number_x1_x9_2x(aqq))).SubItems(1).Text = CStr(CDec(CType(L2up, ListView).Items(CInt(number_x1_x9_2x(aqq))).SubItems(1).Text) + 先)
                            Next
                        Else
                            ' Fallback for two-character keys that matched none of the patterns: 先
                            ' goes to the key's own position, if the key is numeric.
                            If IsNumeric(time_gameid) Then
                                CType(L2up, ListView).Items(CInt(time_gameid)).SubItems(1).Text = CStr(CDec(CType(L2up, ListView).Items(CInt(time_gameid)).SubItems(1).Text) + 先)
                            End If
                        End If
                    End If

                    ' Runs after all branches of the else path. For example, a key of 37 with 先 5
                    ' and 後 2 that reaches the fallback adds 5 to item 37 and 2 to item 73.
                    If Not number_ = "" Then
                        If IsNumeric(number_) Then
                            ' number_ holds two characters from a two-character key, so CInt gives
                            ' a value from 0 to 99 when it is numeric; that position must exist in
                            ' the ListView.
                            CType(L2up, ListView).Items(CInt(number_)).SubItems(1).Text = CStr(CDec(CType(L2up, ListView).Items(CInt(number_)).SubItems(1).Text) + 後)
                        End If
                    End If
                End If
            Next
        End With
    End Sub

End Class
