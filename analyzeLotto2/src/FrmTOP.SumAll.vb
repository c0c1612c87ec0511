' Totals the stake amounts in eight list views on the form and colours each row by whether its
' amount exceeds that number's limit. Each list is handled by its own loop, and every loop works
' the same way. It reformats each row's amount in place, adds it to a running total, and works out
' that row's limit. The limit starts as the default held in a matching text box and can be
' replaced by a per-number entry from the shared DataKEEP2 table. Once all eight loops finish, the
' per-list totals and two grand totals are written to their text boxes.
Imports System.Data.SqlClient
Imports analyze_Lotto2.LottoModule
Imports ADODB
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs synchronously on the form's controls and changes only their text and colours. The limit
    ''' override for a row depends on what data_local.DataKEEP2 holds at the time of the call.
    ''' </summary>
    Sub SumALL()
        ' Sets the panel caption from the Long_CNAME lookup before any list is processed.
        Me.PanelEx1.Text = Long_CNAME(375060)
        ' Each list gets one Decimal total, which keeps accumulating across its rows. It also gets
        ' one limit variable, which is reset and recomputed for every row of that list.
        Dim _2U, _2D, _3U, _3D, _2T, _3T, _2Run, _3Run As Decimal
        Dim _2ULimit, _2DLimit, _3ULimit, _3DLimit, _2TLimit, _3TLimit, _2RunLimit, _3RunLimit As Decimal
        _2U = 0 : _2D = 0 : _3U = 0 : _3D = 0 : _2T = 0 : _3T = 0 : _2Run = 0 : _3Run = 0
        _2ULimit = 0 : _2DLimit = 0 : _3ULimit = 0 : _3DLimit = 0 : _2TLimit = 0 : _3TLimit = 0 : _2RunLimit = 0 : _3RunLimit = 0

        ' In the first column, SubItems(0), each row holds the number as text, and in the second,
        ' SubItems(1), the amount. The same shape repeats for every list below.
        For i As Integer = 0 To L2up.Items.Count - 1
            ' A row whose number cell is empty is skipped entirely. It is not reformatted, it is
            ' not added to the total, and its colours are left as they were.
            If L2up.Items(i).SubItems(0).Text <> "" Then
                ' The amount cell is overwritten with its formatted text first, and the total and
                ' limit check below read that rewritten text back. The limit check rounds with CInt,
                ' to the nearest even integer, and throws OverflowException above Integer.MaxValue.
                L2up.Items(i).SubItems(1).Text = Cdec0((L2up.Items(i).SubItems(1).Text)).ToString(formatNum)
                _2U += CDec(L2up.Items(i).SubItems(1).Text)
                ' The limit is re-read from the default box on every row, so an override found for
                ' one row never carries over to the next. CDec throws if the box text cannot be
                ' converted to a Decimal.
                _2ULimit = CDec(Keep2Up.Text)
                ' Linear scan of DataKEEP2 for a per-number limit. The cost grows with the table's
                ' row count multiplied by the list's row count.
                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    ' A table row applies only when its type column equals this list's category
                    ' key. Each loop compares against a different Long_CNAME key.
                    If data_local.DataKEEP2.Rows(j)(Long_CNAME(11618)) = Long_CNAME(342678) Then
                        ' The table's number column, with a fixed Long_CNAME suffix appended, has
                        ' to equal the row's number text exactly. Any difference in padding or
                        ' suffix means the default limit is kept.
                        If data_local.DataKEEP2.Rows(j)(Long_CNAME(11634)) & Long_CNAME(375104) = L2up.Items(i).SubItems(0).Text Then
                            _2ULimit = data_local.DataKEEP2.Rows(j)(Long_CNAME(11648))
                            ' The first matching table row wins, and any later duplicate entries
                            ' for the same number and category are ignored.
                            Exit For
                        End If
                    End If
                Next
                ' The test is strictly greater-than. With a limit of 500, an amount of 500 stays
                ' Color_Normal and 501 turns Color_Over. Both cells of the row get the same
                ' colour, so recolouring also clears a mark left by an earlier call.
                If CInt(L2up.Items(i).SubItems(1).Text) > _2ULimit Then
                    L2up.Items(i).SubItems(0).ForeColor = Color_Over
                    L2up.Items(i).SubItems(1).ForeColor = Color_Over
                Else
                    L2up.Items(i).SubItems(0).ForeColor = Color_Normal
                    L2up.Items(i).SubItems(1).ForeColor = Color_Normal
                End If

            End If
        Next

        ' Same steps for L2down, with Keep2Down as the default limit and its own category key in
        ' the table scan.
        For i As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(0).Text <> "" Then
                L2down.Items(i).SubItems(1).Text = Cdec0((L2down.Items(i).SubItems(1).Text)).ToString(formatNum)
                _2D += CDec(L2down.Items(i).SubItems(1).Text)
                ' Reset to the box default for each row, as in the first loop.
                _2DLimit = CDec(Keep2Down.Text)
                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(j)(Long_CNAME(11618)) = Long_CNAME(342688) Then
                        If data_local.DataKEEP2.Rows(j)(Long_CNAME(11634)) & Long_CNAME(375104) = L2down.Items(i).SubItems(0).Text Then
                            _2DLimit = data_local.DataKEEP2.Rows(j)(Long_CNAME(11648))
                            Exit For
                        End If
                    End If
                Next

                ' Over-limit test for this list, strictly greater-than as above.
                If CInt(L2down.Items(i).SubItems(1).Text) > _2DLimit Then
                    L2down.Items(i).SubItems(0).ForeColor = Color_Over
                    L2down.Items(i).SubItems(1).ForeColor = Color_Over
                Else
                    L2down.Items(i).SubItems(0).ForeColor = Color_Normal
                    L2down.Items(i).SubItems(1).ForeColor = Color_Normal
                End If

            End If
        Next

        ' Same steps for L3up, with Keep3Up as the default and its own category key.
        For i As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(0).Text <> "" Then
                L3up.Items(i).SubItems(1).Text = Cdec0(L3up.Items(i).SubItems(1).Text).ToString(formatNum)
                _3U += CDec(L3up.Items(i).SubItems(1).Text)
                _3ULimit = CDec(Keep3Up.Text)
                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(j)(Long_CNAME(11618)) = Long_CNAME(342702) Then
                        If data_local.DataKEEP2.Rows(j)(Long_CNAME(11634)) & Long_CNAME(375104) = L3up.Items(i).SubItems(0).Text Then
                            _3ULimit = data_local.DataKEEP2.Rows(j)(Long_CNAME(11648))
                            Exit For
                        End If
                    End If
                Next

                If CInt(L3up.Items(i).SubItems(1).Text) > _3ULimit Then
                    L3up.Items(i).SubItems(0).ForeColor = Color_Over
                    L3up.Items(i).SubItems(1).ForeColor = Color_Over
                Else
                    L3up.Items(i).SubItems(0).ForeColor = Color_Normal
                    L3up.Items(i).SubItems(1).ForeColor = Color_Normal
                End If

            End If
        Next


        ' Same steps for L3down, with Keep3Down as the default and its own category key.
        For i As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(0).Text <> "" Then
                L3down.Items(i).SubItems(1).Text = Cdec0(L3down.Items(i).SubItems(1).Text).ToString(formatNum)
                _3D += CDec(L3down.Items(i).SubItems(1).Text)
                _3DLimit = CDec(Keep3Down.Text)
                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(j)(Long_CNAME(11618)) = Long_CNAME(342712) Then
                        If data_local.DataKEEP2.Rows(j)(Long_CNAME(11634)) & Long_CNAME(375104) = L3down.Items(i).SubItems(0).Text Then
                            _3DLimit = data_local.DataKEEP2.Rows(j)(Long_CNAME(11648))
                            Exit For
                        End If
                    End If
                Next

                If CInt(L3down.Items(i).SubItems(1).Text) > _3DLimit Then
                    L3down.Items(i).SubItems(0).ForeColor = Color_Over
                    L3down.Items(i).SubItems(1).ForeColor = Color_Over
                Else
                    L3down.Items(i).SubItems(0).ForeColor = Color_Normal
                    L3down.Items(i).SubItems(1).ForeColor = Color_Normal
                End If

            End If
        Next


        ' Same steps for L2tod, with Keep2tod as the default and its own category key.
        For i As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(0).Text <> "" Then
                L2tod.Items(i).SubItems(1).Text = Cdec0(L2tod.Items(i).SubItems(1).Text).ToString(formatNum)
                _2T += CDec(L2tod.Items(i).SubItems(1).Text)
                _2TLimit = CDec(Keep2tod.Text)
                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(j)(Long_CNAME(11618)) = Long_CNAME(342726) Then
                        If data_local.DataKEEP2.Rows(j)(Long_CNAME(11634)) & Long_CNAME(375104) = L2tod.Items(i).SubItems(0).Text Then
                            _2TLimit = data_local.DataKEEP2.Rows(j)(Long_CNAME(11648))
                            Exit For
                        End If
                    End If
                Next


                If CInt(L2tod.Items(i).SubItems(1).Text) > _2TLimit Then
                    L2tod.Items(i).SubItems(0).ForeColor = Color_Over
                    L2tod.Items(i).SubItems(1).ForeColor = Color_Over
                Else
                    L2tod.Items(i).SubItems(0).ForeColor = Color_Normal
                    L2tod.Items(i).SubItems(1).ForeColor = Color_Normal
                End If

            End If
        Next


        ' Same steps for L3tod, with Keep3tod as the default and its own category key.
        For i As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(0).Text <> "" Then
                L3tod.Items(i).SubItems(1).Text = Cdec0(L3tod.Items(i).SubItems(1).Text).ToString(formatNum)
                _3T += CDec(L3tod.Items(i).SubItems(1).Text)
                _3TLimit = CDec(Keep3tod.Text)
                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(j)(Long_CNAME(11618)) = Long_CNAME(342738) Then
                        If data_local.DataKEEP2.Rows(j)(Long_CNAME(11634)) & Long_CNAME(375104) = L3tod.Items(i).SubItems(0).Text Then
                            _3TLimit = data_local.DataKEEP2.Rows(j)(Long_CNAME(11648))
                            Exit For
                        End If
                    End If
                Next


                If CInt(L3tod.Items(i).SubItems(1).Text) > _3TLimit Then
                    L3tod.Items(i).SubItems(0).ForeColor = Color_Over
                    L3tod.Items(i).SubItems(1).ForeColor = Color_Over
                Else
                    L3tod.Items(i).SubItems(0).ForeColor = Color_Normal
                    L3tod.Items(i).SubItems(1).ForeColor = Color_Normal
                End If

            End If
        Next

        '----- RUN -----------
        For i As Integer = 0 To LrunUp.Items.Count - 1
            ' The run lists follow the same pattern. Their totals go only into TRUN and are kept
            ' out of T1.
            If LrunUp.Items(i).SubItems(0).Text <> "" Then
                LrunUp.Items(i).SubItems(1).Text = Cdec0(LrunUp.Items(i).SubItems(1).Text).ToString(formatNum)
                ' The LrunUp amounts accumulate in _2Run and are shown in TrunUp.
                _2Run += CDec(LrunUp.Items(i).SubItems(1).Text)
                ' Default limit for LrunUp rows, which a DataKEEP2 row with this list's category
                ' key can override.
                _2RunLimit = CDec(KeepRunUp.Text)
                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(j)(Long_CNAME(11618)) = Long_CNAME(342750) Then
                        If data_local.DataKEEP2.Rows(j)(Long_CNAME(11634)) & Long_CNAME(375104) = LrunUp.Items(i).SubItems(0).Text Then
                            _2RunLimit = data_local.DataKEEP2.Rows(j)(Long_CNAME(11648))
                            Exit For
                        End If
                    End If
                Next


                If CInt(LrunUp.Items(i).SubItems(1).Text) > _2RunLimit Then
                    LrunUp.Items(i).SubItems(0).ForeColor = Color_Over
                    LrunUp.Items(i).SubItems(1).ForeColor = Color_Over
                Else
                    LrunUp.Items(i).SubItems(0).ForeColor = Color_Normal
                    LrunUp.Items(i).SubItems(1).ForeColor = Color_Normal
                End If

            End If
        Next


        ' Last list, LrunDown. Its amounts accumulate in _3Run, with KeepRunDown as the default
        ' limit.
        For i As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(0).Text <> "" Then
                LrunDown.Items(i).SubItems(1).Text = Cdec0(LrunDown.Items(i).SubItems(1).Text).ToString(formatNum)
                ' _3Run collects LrunDown only and is shown in TrunDown.
                _3Run += CDec(LrunDown.Items(i).SubItems(1).Text)
                _3RunLimit = CDec(KeepRunDown.Text)
                For j As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    ' The category key here differs from the LrunUp scan, so run overrides are
                    ' kept separate per list.
                    If data_local.DataKEEP2.Rows(j)(Long_CNAME(11618)) = Long_CNAME(342764) Then
                        If data_local.DataKEEP2.Rows(j)(Long_CNAME(11634)) & Long_CNAME(375104) = LrunDown.Items(i).SubItems(0).Text Then
                            _3RunLimit = data_local.DataKEEP2.Rows(j)(Long_CNAME(11648))
                            Exit For
                        End If
                    End If
                Next


                ' Over-limit test for the last list, strictly greater-than as in the others.
                If CInt(LrunDown.Items(i).SubItems(1).Text) > _3RunLimit Then
                    LrunDown.Items(i).SubItems(0).ForeColor = Color_Over
                    LrunDown.Items(i).SubItems(1).ForeColor = Color_Over
                Else
                    LrunDown.Items(i).SubItems(0).ForeColor = Color_Normal
                    LrunDown.Items(i).SubItems(1).ForeColor = Color_Normal
                End If

            End If
        Next

        ' The per-category totals are assigned without the format used for the two grand totals
        ' below.
        T2Up.Text = _2U
        ' Each assignment converts the Decimal total to text implicitly.
        T2Down.Text = _2D
        T3Up.Text = _3U
        T3Down.Text = _3D
        T2tod.Text = _2T
        T3tod.Text = _3T
        TrunUp.Text = _2Run
        TrunDown.Text = _3Run

        ' T1 adds the six non-run totals only. For example, if 2U is 100, 2D is 50 and the other
        ' four are 0, T1 shows 150 in the Long_CNAME format, whatever the run lists hold.
        T1.Text = Format(_2U + _2D + _3U + _3D + _2T + _3T, Long_CNAME(158630))
        ' TRUN holds the combined run total, the sum of the LrunUp and LrunDown amounts, in the
        ' same format as T1.
        TRUN.Text = Format(_2Run + _3Run, Long_CNAME(158630))
    End Sub

End Class
