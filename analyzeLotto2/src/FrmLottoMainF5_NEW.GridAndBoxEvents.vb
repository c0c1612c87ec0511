' Draws the merged header bands of the grid, moves focus between cells and text boxes from the
' keyboard, and saves before printing. The Paint handler draws two coloured bands over the upper
' half of the header. ColumnWidthChanged invalidates that strip so the bands follow resized
' columns. Clearing a cell, leaving ชำระ or ยอดตก, and ButtonX1 all call SUMGRID. Key presses and
' cell clears set ISEDIT, which ButtonX3 and ButtonX4 check to call SAVE before passing F5_ID to a
' print routine.
Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged
        Dim Rect As Rectangle = DataGridView1.DisplayRectangle
        ' Only the top half of the header holds the bands. With ColumnHeadersHeight 40, the
        ' rectangle is 20 px high, so only that strip is redrawn when a width changes.
        Rect.Height = CInt(DataGridView1.ColumnHeadersHeight / 2)
        DataGridView1.Invalidate(Rect)
    End Sub

    ''' <summary>
    ''' Runs after the grid has painted itself, so the bands are drawn over the upper half of the
    ''' header cells. The font and brushes are created and disposed on every paint.
    ''' </summary>
    Private Sub DataGridView1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DataGridView1.Paint

        'Create a StringFormat object to describe the text alignment in the Header
        Using _format As New StringFormat, headerFont As New System.Drawing.Font(EncodedText.StringTable.Decode(1116), 12, FontStyle.Bold), greenBrush As New SolidBrush(Color.LightGreen), pinkBrush As New SolidBrush(Color.LightPink)
        ' Centres the text across the band horizontally. Vertical alignment keeps its default, so
        ' the text sits at the top of the band.
        _format.Alignment = StringAlignment.Center
        Dim strWidth As Integer

        '*********************************************************************************
        'Following code applies to a column count of 10

        'Get the rectangle for the cells that needs to be merged
        Dim Rect As Rectangle

        'Get the column header cell
        Rect = Me.DataGridView1.GetCellDisplayRectangle(1, -1, True)

        'Get the width of the spaned header cells
        'Here I have 10 columns that I need to merge into one so my spand value is 10
        strWidth = Me.DataGridView1.Columns(1).Width + Me.DataGridView1.Columns(2).Width + Me.DataGridView1.Columns(3).Width + Me.DataGridView1.Columns(4).Width + Me.DataGridView1.Columns(5).Width + Me.DataGridView1.Columns(6).Width + Me.DataGridView1.Columns(7).Width + Me.DataGridView1.Columns(8).Width + Me.DataGridView1.Columns(9).Width + Me.DataGridView1.Columns(10).Width
        '-----------------------------------
        'Set the rectangles x,y,width,height properties to ensure the Paint method fills the whole header area of the spanned 
        Rect.X += 1
        ' Row index -1 made Rect the header cell of column 1. Shifting by 1 px keeps the header
        ' grid line visible at the top left.
        Rect.Y += 1
        ' The width is the full width of columns 1 to 10, not the clipped width of column 1. Ten
        ' columns of 50 px give 500, minus 2, so the band is 498 px wide and leaves the right
        ' border visible.
        Rect.Width = strWidth - 2
        ' Uses the upper half of the header minus a margin: a 40 px header gives a band 18 px
        ' high. Column titles stay readable in the lower half.
        Rect.Height = Rect.Height / 2 - 2

        'Fill in the background of the spanned colums and give it a color
        e.Graphics.FillRectangle(greenBrush, Rect)
        'Draw the text
        e.Graphics.DrawString(EncodedText.StringTable.Decode(7954), headerFont, Brushes.Black, Rect, _format)

        '-----------------------------------

        '**********************************************************************************

        'Following code applies to a column count of 10

        'Get the rectangle for the cells that needs to be merged
        Rect = Me.DataGridView1.GetCellDisplayRectangle(12, -1, True)

        'Get the width of the spaned header cells
        strWidth = Me.DataGridView1.Columns(12).Width + Me.DataGridView1.Columns(13).Width + Me.DataGridView1.Columns(14).Width + Me.DataGridView1.Columns(15).Width + Me.DataGridView1.Columns(16).Width + Me.DataGridView1.Columns(17).Width + Me.DataGridView1.Columns(18).Width + Me.DataGridView1.Columns(19).Width + Me.DataGridView1.Columns(20).Width + Me.DataGridView1.Columns(21).Width
        '-----------------------------------


        'Set the rectangles x,y,width,height properties to ensure the Paint method fills the whole header area of the spanned 
        Rect.X += 1
        ' The second band starts at column 12, so column 11 between the bands and column 0 stay
        ' unpainted.
        Rect.Y += 1
        Rect.Width = strWidth - 2
        ' Same half-height rule as the first band, so the two bands line up.
        Rect.Height = Rect.Height / 2 - 2

        'Fill in the background of the spanned colums and give it a color
        e.Graphics.FillRectangle(pinkBrush, Rect)
        'Draw the text
        e.Graphics.DrawString(EncodedText.StringTable.Decode(7972), headerFont, Brushes.Black, Rect, _format)
        End Using

        '-----------------------------------


        '**********************************************************************************

    End Sub



    ''' <summary>
    ''' The PTT handlers form a left/right chain over the text boxes. KeyData includes modifiers, so
    ''' Shift+Right does not match and focus stays put.
    ''' </summary>
    Private Sub PTT1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Right Then
            จ่ายพิเศษ.Focus()
        End If
    End Sub

    Private Sub PTT2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            จ่ายก่อน.Focus()
        End If
        If e.KeyData = Keys.Right Then
            ยอดตก.Focus()
        End If
    End Sub
    Private Sub PTT3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            จ่ายพิเศษ.Focus()
        End If
        If e.KeyData = Keys.Right Then
            ค้างเก่า.Focus()
        End If
    End Sub

    Private Sub PTT4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            ยอดตก.Focus()
        End If
        If e.KeyData = Keys.Right Then
            ชำระ.Focus()
        End If
    End Sub
    Private Sub PTT6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            ค้างเก่า.Focus()
        End If
        If e.KeyData = Keys.Right Then
            ผู้รับเงิน.Focus()
        End If
    End Sub

    Private Sub PTT7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            ชำระ.Focus()
        End If
        If e.KeyData = Keys.Right Then
            สูญเสีย.Focus()
        End If
    End Sub

    Private Sub PTT8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            ผู้รับเงิน.Focus()
        End If
    End Sub
    Private Sub LostSum(ByVal sender As Object, ByVal e As System.EventArgs) Handles ชำระ.LostFocus, ยอดตก.LostFocus
        ' A non-numeric entry, such as letters, is wiped to an empty string instead of being
        ' rejected. SUMGRID then runs with whatever value remains.
        If IsNumeric(sender.Text) = False Then
            sender.Text = ""
        End If
        SUMGRID()
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Any exception in the key handling is swallowed, for example when no current cell exists.
        Try
            If e.KeyCode = Keys.Enter Then
                'implementation A: Move the focus to the next column.
                'If the focus is to the last column, then move to the first column of the next row
                Dim icol As Integer = DataGridView1.ColumnCount
                Dim irow As Integer = DataGridView1.RowCount
                Dim currentCell As DataGridViewCell = DataGridView1.CurrentCell
                ' With 22 columns, Enter in column 21 wraps to column 1 of the next row, skipping
                ' column 0, which holds the row number. On the last row the cell does not move.
                If currentCell.ColumnIndex = icol - 1 Then
                    If currentCell.RowIndex < irow - 1 Then
                        DataGridView1.CurrentCell = DataGridView1(1, currentCell.RowIndex + 1)
                    End If
                Else
                    DataGridView1.CurrentCell = DataGridView1(currentCell.ColumnIndex + 1, currentCell.RowIndex)
                End If
                ' Marked handled even when the cell did not move, so the grid's default Enter
                ' action of moving down never runs.
                e.Handled = True
            End If
            ' Delete or Backspace clears any cell except the row-number column, then recalculates
            ' totals and flags the form as edited.
            If (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back) And DataGridView1.CurrentCell.ColumnIndex > 0 Then
                DataGridView1.CurrentCell.Value = ""
                SUMGRID()
                ISEDIT = True
            End If
            If DataGridView1.SelectedCells.Count <> 0 Then
                ' Down on the last row appends a row. The RowsAdded handler also fires for the new
                ' row, and the loop then renumbers every row 1, 2, 3… in column 0.
                If e.KeyCode = Keys.Down And DataGridView1.Rows.Count = DataGridView1.SelectedCells(0).RowIndex + 1 Then
                    DataGridView1.Rows.Add()
                    For i As Integer = 0 To DataGridView1.Rows.Count - 1
                        DataGridView1.Rows(i).Cells(0).Value = i + 1
                    Next
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes each enable produce a single move. cnow and rnow must hold the
        ' cell to move from, and the same wrap rule as Enter applies.
        Timer1.Enabled = False
        Dim icol As Integer = DataGridView1.ColumnCount
        Dim irow As Integer = DataGridView1.RowCount
        If cnow = icol - 1 Then
            If rnow < irow - 1 Then
                DataGridView1.CurrentCell = DataGridView1(1, rnow + 1)
            End If
        Else
            DataGridView1.CurrentCell = DataGridView1(cnow + 1, rnow)
        End If
    End Sub

    Private Sub ButtonX1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        SUMGRID()
    End Sub

    Private Sub PTT1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PTT5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            ค้างเก่า.Focus()
        End If
        If e.KeyData = Keys.Right Then
            ชำระ.Focus()
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        จ่ายก่อน.Focus()
    End Sub

    ''' <summary>
    ''' Moving focus to จ่ายก่อน and then to the grid makes a focused ชำระ or ยอดตก raise LostFocus,
    ''' which runs LostSum before the save.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        จ่ายก่อน.Focus()
        DataGridView1.Focus()
        If ISEDIT = True Then SAVE()
        Dim arr As New ArrayList
        ' The print routine takes a list, so the single F5_ID is wrapped in a one-element
        ' ArrayList.
        arr.Add(F5_ID)
        Print_INV(arr, True, True, 0)
    End Sub

    Private Sub DataGridView1_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        ' Numbering here applies only while isscreenShort is empty. The first row is never
        ' numbered by this handler.
        If isscreenShort = "" Then
            If DataGridView1.Rows.Count <> 1 Then
                ' The new row gets the current row count, so a third row is numbered 3.
                DataGridView1.Rows(e.RowIndex).Cells(0).Value = DataGridView1.Rows.Count
                Try
                    ' Moves to column 1 of the row after the new one. If that row does not exist,
                    ' the exception is swallowed and the current cell stays.
                    DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex + 1).Cells(1)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any key, even an arrow key, in ชำระ, ยอดตก or รวมยอด marks the form as edited, so the print
    ''' buttons will save first.
    ''' </summary>
    Private Sub EDITKEY(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ชำระ.KeyDown, ยอดตก.KeyDown, รวมยอด.KeyDown
        ISEDIT = True
    End Sub

    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextB2.TextChanged

    End Sub


    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Dim r = Me.DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
        Dim rect2 = Me.DataGridView1.CurrentCell.Size.Width
        ' Puts btnSelector 20 px inside the right edge of the entered cell, at its top. A cell at
        ' X 300 with width 80 places the button at X 360.
        btnSelector.Location = New Point(r.X + rect2 - 20, r.Y)
        btnSelector.Show()
    End Sub


    Private Sub DataGridView1_RowContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowContextMenuStripNeededEventArgs) Handles DataGridView1.RowContextMenuStripNeeded
    End Sub

    Private Sub DataGridView1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1.Scroll
        ' Hidden because a scroll leaves its position stale. The next CellEnter places and shows
        ' it again.
        btnSelector.Visible = False
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Same save-then-print sequence as ButtonX3, but it calls Print_INV2 with its own flag
    ''' arguments.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        จ่ายก่อน.Focus()
        DataGridView1.Focus()
        If ISEDIT = True Then SAVE()
        Dim arr As New ArrayList
        arr.Add(F5_ID)
        Print_INV2(arr, True, True, False, False)
    End Sub
End Class
