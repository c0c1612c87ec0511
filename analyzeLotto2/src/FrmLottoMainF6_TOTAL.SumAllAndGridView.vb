' Totals and edits the two payout grids on this form and gathers row keys for printing. SumALL
' reads columns 4 to 8 of DataGridView1 and columns 6 and 7 of DataGridView2, shows the
' DataGridView1 totals, then folds in DataGridView2 and a status adjustment to show one net amount
' and its direction. Ending an edit in DataGridView2 recomputes that row's difference columns,
' hands the cell position to Timer1 through the shared rnow and cnow fields, and reruns SumALL.
' The KEEP, PAY and ALLL routines collect column 1 values from DataGridView1 and call Print_INV
' only when at least one was found.
Imports System.Data
Imports MySql.Data.MySqlClient
Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub SumALL()

        Dim sum1amt As Decimal = 0
        Dim sum2amt As Decimal = 0
        Dim sum3amt As Decimal = 0
        Dim sum123amt As Decimal = 0

        Dim sumpayout As Decimal = 0
        Dim sumpayout2 As Decimal
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            ' A "keep" marker is cleared before summing, because the sum step below would try to
            ' add the text "keep" as a number.
            If DataGridView1.Rows.Item(i).Cells(7).Value = "keep" Then
                DataGridView1.Rows.Item(i).Cells(7).Value = ""
            End If
            If DataGridView1.Rows.Item(i).Cells(8).Value = "keep" Then
                DataGridView1.Rows.Item(i).Cells(8).Value = ""
            End If


            ' Only non-empty cells are added, so blank cells count as zero, while any other
            ' non-numeric text would fail the implicit Decimal conversion.
            If Not CStr(DataGridView1.Rows.Item(i).Cells(4).Value) = "" Then sum1amt += DataGridView1.Rows.Item(i).Cells(4).Value
            If Not CStr(DataGridView1.Rows.Item(i).Cells(5).Value) = "" Then sum2amt += DataGridView1.Rows.Item(i).Cells(5).Value
            If Not CStr(DataGridView1.Rows.Item(i).Cells(6).Value) = "" Then sum3amt += DataGridView1.Rows.Item(i).Cells(6).Value
            If Not CStr(DataGridView1.Rows.Item(i).Cells(7).Value) = "" Then sum123amt += DataGridView1.Rows.Item(i).Cells(7).Value
            If Not CStr(DataGridView1.Rows.Item(i).Cells(8).Value) = "" Then sumpayout += DataGridView1.Rows.Item(i).Cells(8).Value

            Try
                ' Column 1 is rewritten with two decimals, so 5 becomes 5.00; values that cannot
                ' convert are left as they are.
                DataGridView1.Rows.Item(i).Cells(1).Value = Format(CDec(DataGridView1.Rows.Item(i).Cells(1).Value), "#0.00")
            Catch ex As Exception

            End Try

        Next
        ' Every total is written, so a zero total shows as 0.00.
        TextBoxX1.Text = Format(sum1amt, "#0.00")
        TextBoxX2.Text = Format(sum2amt, "#0.00")
        TextBoxX3.Text = Format(sum3amt, "#0.00")
        TextBoxX4.Text = Format(sum123amt, "#0.00")

        ' TextBoxX4 and TextBoxX5 are written before DataGridView2 is added, so they show
        ' DataGridView1 totals only, while TextBoxX8 below uses the combined totals.
        TextBoxX5.Text = Format(sumpayout, "#0.00")

        sumpayout2 = 0
        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            ' Each non-empty cell is added and then reformatted on the same line; blank cells are
            ' neither summed nor reformatted.
            If Not CStr(DataGridView2.Rows.Item(i).Cells(6).Value) = "" Then sum123amt += DataGridView2.Rows.Item(i).Cells(6).Value : DataGridView2.Rows.Item(i).Cells(6).Value = Format(CDec(DataGridView2.Rows.Item(i).Cells(6).Value), "#0.00")
            If Not CStr(DataGridView2.Rows.Item(i).Cells(7).Value) = "" Then sumpayout += DataGridView2.Rows.Item(i).Cells(7).Value : DataGridView2.Rows.Item(i).Cells(7).Value = Format(CDec(DataGridView2.Rows.Item(i).Cells(7).Value), "#0.00")
        Next

        ' The remaining amount joins the return side under the first status text and the payout
        ' side under the second; any other status leaves both totals unchanged.
        If T_สถานะ.Text = "ส่งคืนเกิน" Then sum123amt += T_ส่งออกคงเหลือ.Text
        If T_สถานะ.Text = "จ่ายเกิน" Then sumpayout += T_ส่งออกคงเหลือ.Text

        ' For example, 150 returned against 100 paid shows 50.00 with the return label, and 100
        ' against 150 shows 50.00 with the pay label. Equal totals fall to the else branch and
        ' show 0.00.
        If (sum123amt - sumpayout) > 0 Then
            TextBoxX7.Text = "ส่งคืน"
            TextBoxX8.Text = Format(sum123amt - sumpayout, "#0.00")
        Else
            TextBoxX7.Text = "จ่ายเพิ่ม"
            TextBoxX8.Text = Format(sumpayout - sum123amt, "#0.00")
        End If
    End Sub

    Sub RunGrid()
        ' Only the row count of the result is used, giving DataGridView2 one numbered row per
        ' payout record.
        Dim ds As DataSet = connect("select * from payout where prize like '%[]%' order by num")
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step +1
            Me.DataGridView2.Rows.Add()
            ' Row i is the row just added, which holds only when DataGridView2 starts with no
            ' rows.
            Me.DataGridView2.Rows(i).Cells(0).Value = i + 1
        Next
    End Sub
    Private Sub DataGridView1_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEndEdit


        ' Column 3 and the columns after it must hold numbers, so "keep" or any other non-numeric
        ' entry there is blanked.
        If e.ColumnIndex >= 3 Then
            If CStr(DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "keep" Then
                DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
            End If
            If Not IsNumeric(DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
            End If
        End If
        ' Column 6 gets the excess of column 4 over column 5, and column 7 gets the reverse. For
        ' example, 100 and 30 give 70 in column 6, while 20 and 50 give 30 in column 7. Equal
        ' values put 0 in column 7.
        If Not CStr(DataGridView2.Rows.Item(e.RowIndex).Cells(4).Value) = "" Or Not CStr(DataGridView2.Rows.Item(e.RowIndex).Cells(5).Value) = "" Then
            Dim prize As Decimal = 0
            Dim prizeR As Decimal = 0
            If Not CStr(DataGridView2.Rows.Item(e.RowIndex).Cells(4).Value) = "" Then prize = DataGridView2.Rows.Item(e.RowIndex).Cells(4).Value
            If Not CStr(DataGridView2.Rows.Item(e.RowIndex).Cells(5).Value) = "" Then prizeR = DataGridView2.Rows.Item(e.RowIndex).Cells(5).Value

            If prize - prizeR > 0 Then
                DataGridView2.Rows.Item(e.RowIndex).Cells(6).Value = prize - prizeR
                DataGridView2.Rows.Item(e.RowIndex).Cells(7).Value = ""
            Else
                DataGridView2.Rows.Item(e.RowIndex).Cells(6).Value = ""
                DataGridView2.Rows.Item(e.RowIndex).Cells(7).Value = prizeR - prize
            End If
        Else
            DataGridView2.Rows.Item(e.RowIndex).Cells(6).Value = ""
            DataGridView2.Rows.Item(e.RowIndex).Cells(7).Value = ""
        End If


        ' Setting CurrentCell inside CellEndEdit is a reentrant call that DataGridView rejects, so
        ' the move waits for the next Timer1 tick, which reads these fields.
        rnow = e.RowIndex
        cnow = e.ColumnIndex
        Timer1.Enabled = True


        SumALL()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes the timer fire once per edit.
        Timer1.Enabled = False

        Dim iTotalColumns As Integer = Me.DataGridView2.ColumnCount
        Dim iTotalRows As Integer = Me.DataGridView2.RowCount


        ' At the last column the cursor wraps to column 0 of the next row. On the last cell of the
        ' last row it stays where it is.
        If cnow = iTotalColumns - 1 Then
            If rnow < iTotalRows - 1 Then
                DataGridView2.CurrentCell = DataGridView2(0, rnow + 1)
            End If
        Else
            DataGridView2.CurrentCell = DataGridView2(cnow + 1, rnow)
        End If


    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Gives keyboard focus back to DataGridView2.
        DataGridView2.Focus()

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SumALL()
    End Sub


    ''' <summary>
    ''' This is raised by DataGridView2 and moves and clears its own current cell.
    ''' </summary>
    Private Sub DataGridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyDown
        ' Enter moves across the row in the same way as Timer1_Tick rather than down a row.
        If (e.KeyCode = Keys.Enter) AndAlso DataGridView2.CurrentCell IsNot Nothing Then
            Dim iTotalColumns As Integer = Me.DataGridView2.ColumnCount
            Dim iTotalRows As Integer = Me.DataGridView2.RowCount


            With DataGridView2.CurrentCell

                If .ColumnIndex = iTotalColumns - 1 Then
                    If .RowIndex < iTotalRows - 1 Then
                        DataGridView2.CurrentCell = DataGridView2(0, .RowIndex + 1)

                    End If
                Else
                    DataGridView2.CurrentCell = DataGridView2(.ColumnIndex + 1, .RowIndex)

                End If
            End With

            ' Marking the key handled stops the grid's own Enter behaviour, which would otherwise
            ' move down a row as well.
            e.Handled = True
        End If

        ' Column 0 holds the row number, so it is never cleared; other cells are blanked and the
        ' totals rerun.
        If (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back) AndAlso DataGridView2.CurrentCell IsNot Nothing AndAlso DataGridView2.CurrentCell.ColumnIndex > 0 Then

            DataGridView2.CurrentCell.Value = ""
            SumALL()
        End If


    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        KEEP()
    End Sub
    ''' <summary>
    ''' Rows with any value in column 7 contribute their column 1 value. After SumALL has run, rows
    ''' that held only "keep" there are blank and are skipped.
    ''' </summary>
    Sub KEEP()
        Dim arrKeep As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            If Not CStr(DataGridView1.Rows.Item(i).Cells(7).Value) = "" Then
                arrKeep.Add(DataGridView1.Rows.Item(i).Cells(1).Value)
            End If
        Next
        ' Print_INV is skipped when no row qualified.
        If Not arrKeep.Count = 0 Then
            Print_INV(arrKeep, True, True, 0)
        End If

    End Sub

    Sub KEEP2()
        Dim arrKeep As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            If Not CStr(DataGridView1.Rows.Item(i).Cells(7).Value) = "" Then
                arrKeep.Add(DataGridView1.Rows.Item(i).Cells(1).Value)
            End If
        Next
        If Not arrKeep.Count = 0 Then
            Print_INV(arrKeep, True, True, 0)
        End If

    End Sub

    ''' <summary>
    ''' Selects rows by column 8 instead of column 7 and otherwise follows KEEP.
    ''' </summary>
    Sub PAY()
        Dim arrKeep As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            If Not CStr(DataGridView1.Rows.Item(i).Cells(8).Value) = "" Then
                arrKeep.Add(DataGridView1.Rows.Item(i).Cells(1).Value)
            End If
        Next
        If Not arrKeep.Count = 0 Then
            Print_INV(arrKeep, True, True, 0)
        End If

    End Sub
    Sub PAY2()
        Dim arrKeep As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            If Not CStr(DataGridView1.Rows.Item(i).Cells(8).Value) = "" Then
                arrKeep.Add(DataGridView1.Rows.Item(i).Cells(1).Value)
            End If
        Next
        If Not arrKeep.Count = 0 Then
            Print_INV(arrKeep, True, True, 0)
        End If

    End Sub

    Sub ALLL()
        ' Only the row of the first selected cell is used, even when cells on several rows are
        ' selected.
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        Try
            Dim arrKeep As New ArrayList


            ' Any exception while reading the row or printing is swallowed, so nothing is printed
            ' and no error is shown.
            arrKeep.Add(DataGridView1.Rows.Item(DataGridView1.SelectedCells(0).RowIndex).Cells(1).Value)
            If Not arrKeep.Count = 0 Then
                Print_INV(arrKeep, True, True, 0)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Sub ALLL2()
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        Try
            Dim arrKeep As New ArrayList
            arrKeep.Add(DataGridView1.Rows.Item(DataGridView1.SelectedCells(0).RowIndex).Cells(1).Value)
            If Not arrKeep.Count = 0 Then
                ' Differs from ALLL only in passing False as the third Print_INV argument.
                Print_INV(arrKeep, True, False, 0)
            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        PAY()
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ALLL()
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Hands printing to printF6.
        printF6()
    End Sub

End Class
