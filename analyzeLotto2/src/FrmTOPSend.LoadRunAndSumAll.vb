' Builds per-number totals for the single-digit "run" list views from the shared data_local table,
' then trims every betting list by its keep threshold and writes the totals. LoadRunUp and
' LoadRunDown each scan the "temp" table, add amounts into the matching row of LrunUp or LrunDown,
' and sort that list. SumALL then reads all eight list views in place: it overwrites each amount
' with what exceeds the threshold and sums the remainders into the summary text boxes. Both
' loaders should therefore run before SumALL. Calling SumALL a second time subtracts the
' thresholds again.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports PrintableListView
Imports System.Data.SqlClient


Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Format mask for the two grand totals, so 1234567.8 is shown as "1,234,568".
    ''' </summary>
    Private ReadOnly FormatNumberDataGrid As String = "#,##0"


    ''' <summary>
    ''' Accumulates amounts for one-character numbers of a single group into LrunUp, where the list
    ''' row index equals the digit. It then sorts the list, so it assumes the rows are still in
    ''' digit order when it runs.
    ''' </summary>
    Sub LoadRunUp()
        With Me
            .PanelEx1.Text = "...กำลังโหลดข้อมูล ร่างวัล บน..."


            Dim table As DataSet = data_local

            For d As Integer = 0 To table.Tables("temp").Rows.Count - 1

                ' The number is kept as text so that its length can pick out single-digit entries
                ' below.
                Dim num As String = table.Tables("temp").Rows(d).Item("number")
                Dim listNum As String = ""
                Dim varlueA As Decimal = 0
                Dim amount As Decimal = 0
                ' A blank or null amount (DBNull turns into an empty string) counts as 0 rather
                ' than failing the Decimal conversion.
                If table.Tables("temp").Rows(d).Item("amount").ToString <> "" Then
                    amount = table.Tables("temp").Rows(d).Item("amount")
                End If

                ' The empty Then branch skips every number whose text is not exactly one
                ' character. Only single-character numbers in the named group reach the update.
                If table.Tables("temp").Rows(d).Item("number").ToString.Length <> 1 Then
                ElseIf table.Tables("temp").Rows(d).Item("name_group").ToString = "เลข 1 ตัวกลับ" Then
                    If IsNumeric(num) Then
                        ' The digit itself is the row index, so "7" with amount 50 turns row 7's
                        ' "20" into 70. LrunUp needs at least ten rows, indexed 0 to 9, in digit
                        ' order.
                        .LrunUp.Items(CInt(num)).SubItems(1).Text = CDec(.LrunUp.Items(CInt(num)).SubItems(1).Text) + amount
                    End If
                End If
            Next
            Sort(.LrunUp)


        End With
    End Sub

    ''' <summary>
    ''' Same accumulation as LoadRunUp, with the same row filter, but it writes into LrunDown and
    ''' sorts that list.
    ''' </summary>
    Sub LoadRunDown()
        With Me
            .PanelEx1.Text = "...กำลังโหลดข้อมูล ร่างวัล ล่าง..."

            Dim table As DataSet = data_local

            For d As Integer = 0 To table.Tables("temp").Rows.Count - 1

                Dim num As String = table.Tables("temp").Rows(d).Item("number")
                Dim listNum As String = ""
                Dim varlueA As Decimal = 0
                Dim amount As Decimal = 0
                If table.Tables("temp").Rows(d).Item("amount").ToString <> "" Then
                    amount = table.Tables("temp").Rows(d).Item("amount")
                End If

                If table.Tables("temp").Rows(d).Item("number").ToString.Length <> 1 Then
                ElseIf table.Tables("temp").Rows(d).Item("name_group").ToString = "เลข 1 ตัวกลับ" Then
                    If IsNumeric(num) Then
                        ' The row index is the digit, so LrunDown must hold rows 0 to 9 in digit
                        ' order before sorting.
                        .LrunDown.Items(CInt(num)).SubItems(1).Text = CDec(.LrunDown.Items(CInt(num)).SubItems(1).Text) + amount
                    End If
                End If
            Next
            Sort(.LrunDown)
        End With
    End Sub

    ''' <summary>
    ''' For each of the eight lists, this keeps only the part of each amount above that list's Keep
    ''' threshold and colours those rows. It sums the trimmed amounts per list, writes the sums to
    ''' text boxes, and fills two formatted grand totals. The list text is overwritten in place, so
    ''' the loaders must fill the lists first.
    ''' </summary>
    Sub SumALL()
        With Me
            .PanelEx1.Text = "...กำลังโหลดข้อมูล สรุป บน..."
            Dim sum_down2_down As Decimal = 0
            Dim sum_down3_up As Decimal = 0
            Dim sum_down3_down As Decimal = 0

            Dim sum_up2_down As Decimal = 0
            Dim sum_up2_up As Decimal = 0
            Dim sum_up3_up As Decimal = 0
            Dim SUMRunUp As Decimal = 0
            Dim SUMRunDown As Decimal = 0
            Dim i, ii, iii, iv, v, vi, vii, viii As Integer
            ' With Keep2Up = 1000, an amount of 1500 becomes 500 and is coloured; 800 or exactly
            ' 1000 becomes 0, because the test is strictly greater. The amount text is converted
            ' with CInt, so it must be numeric.
            For i = 0 To .L2up.Items.Count - 1
                ' Rows with a blank number column are left untouched and excluded from the sum.
                If .L2up.Items(i).SubItems(0).Text <> "" Then
                    If CInt(.L2up.Items(i).SubItems(1).Text) > CDec(.Keep2Up.Text) Then
                        .L2up.Items(i).SubItems(1).Text = CInt(.L2up.Items(i).SubItems(1).Text) - CDec(.Keep2Up.Text)
                        ' CByte raises an overflow if any Color2 component lies outside 0 to 255.
                        .L2up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        .L2up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Else
                        .L2up.Items(i).SubItems(1).Text = 0
                    End If
                    ' The sum is taken after trimming, so it totals only the excess above the
                    ' threshold.
                    sum_up2_up += CDec(.L2up.Items(i).SubItems(1).Text)
                End If
            Next
            ' Same trim-and-sum as above, using Keep2Down, and the result goes into sum_up2_down.
            For ii = 0 To .L2down.Items.Count - 1
                If .L2down.Items(ii).SubItems(0).Text <> "" Then

                    If CInt(.L2down.Items(ii).SubItems(1).Text) > CDec(.Keep2Down.Text) Then
                        .L2down.Items(ii).SubItems(1).Text = CInt(.L2down.Items(ii).SubItems(1).Text) - CDec(.Keep2Down.Text)
                        .L2down.Items(ii).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        .L2down.Items(ii).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Else
                        .L2down.Items(ii).SubItems(1).Text = 0
                    End If
                    sum_up2_down += CDec(.L2down.Items(ii).SubItems(1).Text)

                End If
            Next
            ' Same pattern for L3up against Keep3Up, summed into sum_down3_up.
            For iii = 0 To .L3up.Items.Count - 1
                If .L3up.Items(iii).SubItems(0).Text <> "" Then

                    If CInt(.L3up.Items(iii).SubItems(1).Text) > CDec(.Keep3Up.Text) Then
                        .L3up.Items(iii).SubItems(1).Text = CInt(.L3up.Items(iii).SubItems(1).Text) - CDec(.Keep3Up.Text)
                        .L3up.Items(iii).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        .L3up.Items(iii).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Else
                        .L3up.Items(iii).SubItems(1).Text = 0
                    End If
                    sum_down3_up += CDec(.L3up.Items(iii).SubItems(1).Text)


                End If
            Next
            ' Same pattern for L3down against Keep3Down, summed into sum_down3_down.
            For iv = 0 To .L3down.Items.Count - 1
                If .L3down.Items(iv).SubItems(0).Text <> "" Then

                    If CInt(.L3down.Items(iv).SubItems(1).Text) > CDec(.Keep3Down.Text) Then
                        .L3down.Items(iv).SubItems(1).Text = CInt(.L3down.Items(iv).SubItems(1).Text) - CDec(.Keep3Down.Text)
                        .L3down.Items(iv).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        .L3down.Items(iv).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Else
                        .L3down.Items(iv).SubItems(1).Text = 0
                    End If
                    sum_down3_down += CDec(.L3down.Items(iv).SubItems(1).Text)
                End If
            Next
            ' Same pattern for L2tod against Keep2tod, summed into sum_down2_down.
            For v = 0 To .L2tod.Items.Count - 1
                If .L2tod.Items(v).SubItems(0).Text <> "" Then

                    If CInt(.L2tod.Items(v).SubItems(1).Text) > CDec(.Keep2tod.Text) Then
                        .L2tod.Items(v).SubItems(1).Text = CInt(.L2tod.Items(v).SubItems(1).Text) - CDec(.Keep2tod.Text)
                        .L2tod.Items(v).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        .L2tod.Items(v).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Else
                        .L2tod.Items(v).SubItems(1).Text = 0
                    End If
                    sum_down2_down += CDec(.L2tod.Items(v).SubItems(1).Text)
                End If
            Next
            ' Same pattern for L3tod against Keep3tod, summed into sum_up3_up.
            For vi = 0 To .L3tod.Items.Count - 1
                If .L3tod.Items(vi).SubItems(0).Text <> "" Then

                    If CInt(.L3tod.Items(vi).SubItems(1).Text) > CDec(.Keep3tod.Text) Then
                        .L3tod.Items(vi).SubItems(1).Text = CInt(.L3tod.Items(vi).SubItems(1).Text) - CDec(.Keep3tod.Text)
                        .L3tod.Items(vi).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        .L3tod.Items(vi).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Else
                        .L3tod.Items(vi).SubItems(1).Text = 0
                    End If
                    sum_up3_up += CDec(.L3tod.Items(vi).SubItems(1).Text)
                End If
            Next
            ' The run lists follow the same rule using KeepRunUp. These sums feed TRUN and are
            ' kept out of T1.
            For vii = 0 To .LrunUp.Items.Count - 1
                If .LrunUp.Items(vii).SubItems(0).Text <> "" Then

                    If CInt(.LrunUp.Items(vii).SubItems(1).Text) > CDec(.KeepRunUp.Text) Then
                        .LrunUp.Items(vii).SubItems(1).Text = CInt(.LrunUp.Items(vii).SubItems(1).Text) - CDec(.KeepRunUp.Text)
                        .LrunUp.Items(vii).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        .LrunUp.Items(vii).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Else
                        .LrunUp.Items(vii).SubItems(1).Text = 0
                    End If
                    SUMRunUp += CDec(.LrunUp.Items(vii).SubItems(1).Text)
                End If
            Next
            ' LrunDown is trimmed by KeepRunDown, and the result is added to SUMRunDown.
            For viii = 0 To .LrunDown.Items.Count - 1
                If .LrunDown.Items(viii).SubItems(0).Text <> "" Then

                    If CInt(.LrunDown.Items(viii).SubItems(1).Text) > CDec(.KeepRunDown.Text) Then
                        .LrunDown.Items(viii).SubItems(1).Text = CInt(.LrunDown.Items(viii).SubItems(1).Text) - CDec(.KeepRunDown.Text)
                        .LrunDown.Items(viii).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        .LrunDown.Items(viii).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Else
                        .LrunDown.Items(viii).SubItems(1).Text = 0
                    End If
                    SUMRunDown += CDec(.LrunDown.Items(viii).SubItems(1).Text)
                End If
            Next

            ' The per-list totals are written as raw Decimal text with no thousands mask. Only T1
            ' and TRUN use FormatNumberDataGrid.
            .T2Up.Text = sum_up2_up
            .T2Down.Text = sum_up2_down
            .T3Up.Text = sum_down3_up
            .T3Down.Text = sum_down3_down
            .T2tod.Text = sum_down2_down
            .T3tod.Text = sum_up3_up
            .TrunUp.Text = SUMRunUp
            .TrunDown.Text = SUMRunDown
            ' T1 adds the six two- and three-digit list totals, leaving out the run lists. For
            ' example, 500 + 300 + 0 + 200 + 0 + 0 shows "1,000".
            .T1.Text = Format(sum_up2_up + sum_up2_down + sum_down3_up + sum_down3_down + sum_down2_down + sum_up3_up, FormatNumberDataGrid)
            ' TRUN holds only the two run-list totals, so T1 and TRUN together cover all eight
            ' lists.
            .TRUN.Text = Format(SUMRunUp + SUMRunDown, FormatNumberDataGrid)
        End With

    End Sub



End Class
