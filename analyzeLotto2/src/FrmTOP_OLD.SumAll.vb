' Totals the bet amounts listed in eight list views and highlights any number whose amount is over
' its limit. Each list is handled the same way. Every non-empty row adds its amount to a running
' sum. A limit is then resolved for it, taken from a matching row in the shared DataKEEP2 table if
' there is one, otherwise from the category's keep text box, and the row is recoloured when the
' amount exceeds that limit. The per-category sums are written last, along with two formatted
' grand totals: one for the six digit categories and one for the two run categories.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Media

Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Needs LottoModule.data_local.DataKEEP2 to be loaded and the Keep* text boxes to hold numeric
    ''' text. A blank or non-numeric limit or amount makes the implicit Decimal conversion or CInt
    ''' throw, which aborts the whole pass part-way through.
    ''' </summary>
    Public Sub SumALL()

        ' The panel caption is set before any summing starts, so it changes even if a later
        ' conversion throws.
        PanelEx1.Text = EncodedText.Table.Read(375060)
        ' Decimal accumulators hold the CInt amounts, so adding many rows cannot overflow the way
        ' an Integer total could.
        Dim sum_2Up As Decimal = 0
        Dim sum_2Down As Decimal = 0

        Dim sum_3Up As Decimal = 0
        Dim sum_3Down As Decimal = 0
        Dim sum_2tod As Decimal = 0
        Dim sum_3tod As Decimal = 0
        Dim sum_runup As Decimal = 0
        Dim sum_rundown As Decimal = 0

        ' KEEP is shared by all eight loops. It is reassigned for every non-empty row before the
        ' comparison, so no value carries over between rows or categories.
        Dim KEEP As Decimal = 0

        For b = 0 To L2up.Items.Count - 1
            ' Rows whose number column is empty are skipped entirely: they are neither summed,
            ' looked up nor coloured.
            If L2up.Items(b).SubItems(0).Text <> "" Then
                sum_2Up += CInt(L2up.Items(b).SubItems(1).Text)
                ' The form-wide limit is the fallback. It is implicitly converted from the text
                ' box to Decimal and stays in force if no DataKEEP2 row matches.
                KEEP = Me.Keep2Up.Text
                ' Linear scan of every DataKEEP2 row for each list row, so the cost grows as list
                ' rows times table rows.
                For b1 = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    ' The first column test restricts the scan to rows of this category. Each loop
                    ' compares against a different encoded value but uses the same column.
                    If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11618)) = EncodedText.Table.Read(342678) Then
                        ' The table's number column is concatenated with a fixed suffix before
                        ' comparing, so it must equal the list's displayed text exactly, including
                        ' that suffix.
                        If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11634)) & EncodedText.Table.Read(375104) = L2up.Items(b).SubItems(0).Text Then
                            KEEP = LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11648))
                            ' Only the first matching row counts. A later duplicate entry for the
                            ' same number and category is never read.
                            Exit For
                        End If
                    End If
                Next
                ' Strictly greater than: an amount equal to the limit is not highlighted. For
                ' example, with a fallback of 500 and an amount of 600 the row is coloured. If
                ' DataKEEP2 instead holds a limit of 1000 for that number, KEEP becomes 1000 and
                ' it is not.
                If CInt(L2up.Items(b).SubItems(1).Text) > KEEP Then
                    ' Both the number and amount cells get the Color2 colour. Rows at or under the
                    ' limit keep whatever colour they already had.
                    L2up.Items(b).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2up.Items(b).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        ' Same sum, lookup and highlight steps as above, using L2down, Keep2Down and its own
        ' category value.
        For b = 0 To L2down.Items.Count - 1
            If L2down.Items(b).SubItems(0).Text <> "" Then
                sum_2Down += CInt(L2down.Items(b).SubItems(1).Text)
                KEEP = Me.Keep2Down.Text
                For b1 = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11618)) = EncodedText.Table.Read(342688) Then
                        If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11634)) & EncodedText.Table.Read(375104) = L2down.Items(b).SubItems(0).Text Then
                            KEEP = LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11648))
                            Exit For
                        End If
                    End If
                Next
                If CInt(L2down.Items(b).SubItems(1).Text) > KEEP Then
                    L2down.Items(b).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2down.Items(b).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        '-------------
        For b = 0 To L3up.Items.Count - 1

            ' Same steps for L3up with Keep3Up as the fallback limit.
            If L3up.Items(b).SubItems(0).Text <> "" Then
                sum_3Up += CInt(L3up.Items(b).SubItems(1).Text)
                KEEP = Me.Keep3Up.Text
                For b1 = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11618)) = EncodedText.Table.Read(342702) Then
                        If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11634)) & EncodedText.Table.Read(375104) = L3up.Items(b).SubItems(0).Text Then
                            KEEP = LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11648))
                            Exit For
                        End If
                    End If
                Next
                If CInt(L3up.Items(b).SubItems(1).Text) > KEEP Then
                    L3up.Items(b).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3up.Items(b).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For b = 0 To L3down.Items.Count - 1

            ' Same steps for L3down with Keep3Down as the fallback limit.
            If L3down.Items(b).SubItems(0).Text <> "" Then
                sum_3Down += CInt(L3down.Items(b).SubItems(1).Text)
                KEEP = Me.Keep3Down.Text
                For b1 = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11618)) = EncodedText.Table.Read(342712) Then
                        If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11634)) & EncodedText.Table.Read(375104) = L3down.Items(b).SubItems(0).Text Then
                            KEEP = LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11648))
                            Exit For
                        End If
                    End If
                Next
                If CInt(L3down.Items(b).SubItems(1).Text) > KEEP Then
                    L3down.Items(b).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3down.Items(b).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        '---------------------------
        For b = 0 To L2tod.Items.Count - 1
            ' Same steps for L2tod with Keep2tod as the fallback limit.
            If L2tod.Items(b).SubItems(0).Text <> "" Then
                sum_2tod += CInt(L2tod.Items(b).SubItems(1).Text)
                KEEP = Me.Keep2tod.Text
                For b1 = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11618)) = EncodedText.Table.Read(342726) Then
                        If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11634)) & EncodedText.Table.Read(375104) = L2tod.Items(b).SubItems(0).Text Then
                            KEEP = LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11648))
                            Exit For
                        End If
                    End If
                Next

                If CInt(L2tod.Items(b).SubItems(1).Text) > KEEP Then
                    L2tod.Items(b).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L2tod.Items(b).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        For b = 0 To L3tod.Items.Count - 1
            ' Same steps for L3tod with Keep3tod as the fallback limit.
            If L3tod.Items(b).SubItems(0).Text <> "" Then
                sum_3tod += CInt(L3tod.Items(b).SubItems(1).Text)
                KEEP = Me.Keep3tod.Text
                For b1 = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11618)) = EncodedText.Table.Read(342738) Then
                        If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11634)) & EncodedText.Table.Read(375104) = L3tod.Items(b).SubItems(0).Text Then
                            KEEP = LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11648))
                            Exit For
                        End If
                    End If
                Next
                If CInt(L3tod.Items(b).SubItems(1).Text) > KEEP Then
                    L3tod.Items(b).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    L3tod.Items(b).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        For b = 0 To LrunUp.Items.Count - 1

            ' Same steps for LrunUp with KeepRunUp as the fallback limit.
            If LrunUp.Items(b).SubItems(0).Text <> "" Then
                sum_runup += CInt(LrunUp.Items(b).SubItems(1).Text)
                KEEP = Me.KeepRunUp.Text
                For b1 = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11618)) = EncodedText.Table.Read(342750) Then
                        If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11634)) & EncodedText.Table.Read(375104) = LrunUp.Items(b).SubItems(0).Text Then
                            KEEP = LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11648))
                            Exit For
                        End If
                    End If
                Next
                If CInt(LrunUp.Items(b).SubItems(1).Text) > KEEP Then
                    LrunUp.Items(b).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunUp.Items(b).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        For b = 0 To LrunDown.Items.Count - 1

            ' Same steps for LrunDown with KeepRunDown as the fallback limit.
            If LrunDown.Items(b).SubItems(0).Text <> "" Then
                sum_rundown += CInt(LrunDown.Items(b).SubItems(1).Text)
                KEEP = Me.KeepRunDown.Text
                For b1 = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11618)) = EncodedText.Table.Read(342764) Then
                        If LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11634)) & EncodedText.Table.Read(375104) = LrunDown.Items(b).SubItems(0).Text Then
                            KEEP = LottoModule.data_local.DataKEEP2.Rows(b1)(EncodedText.Table.Read(11648))
                            Exit For
                        End If
                    End If
                Next
                If CInt(LrunDown.Items(b).SubItems(1).Text) > KEEP Then
                    LrunDown.Items(b).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    LrunDown.Items(b).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        ' The per-category totals are assigned unformatted, relying on implicit Decimal-to-String
        ' conversion.
        T2Up.Text = sum_2Up
        T2Down.Text = sum_2Down

        T3Up.Text = sum_3Up
        T3Down.Text = sum_3Down

        T2tod.Text = sum_2tod
        T3tod.Text = sum_3tod
        TrunUp.Text = sum_runup
        TrunDown.Text = sum_rundown
        ' The main total sums only the six digit categories, excluding the run categories, and
        ' uses the format string read from the encoded table.
        T1.Text = Format(sum_2Up + sum_2Down + sum_3Up + sum_3Down + sum_2tod + sum_3tod, EncodedText.Table.Read(158630))
        ' The run total is kept separate from T1, and it is formatted with the same format string.
        TRUN.Text = Format(sum_runup + sum_rundown, EncodedText.Table.Read(158630))
    End Sub


End Class
