' Drives keyboard movement, input checks and grid behaviour on this entry form, plus two print
' buttons and a report filter. Arrow keys move focus along the PTT boxes, and leaving most of them
' clears non-numeric text before SUMGRID recomputes totals. In DataGridView1, Enter steps right
' and wraps to column 1 of the next row, and Down on the last row appends a row and renumbers
' column 0. Key presses on the boxes and cell deletions set ISEDIT, which the print buttons check
' so they call SAVE before printing the F5_ID record. BeforeReport refills DataInReport from
' DataInDB through customer, page and S_CLING filters.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlDbType
Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Only an exact KeyData match counts, because KeyData includes modifiers, so Shift+Left or
    ''' Ctrl+Right leaves focus where it is.
    ''' </summary>
    Private Sub PTT6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyData = Keys.Left Then
            PTT4.Focus()
        End If
        If e.KeyData = Keys.Right Then
            PTT7.Focus()
        End If

    End Sub

    Private Sub PTT7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyData = Keys.Left Then
            PTT6.Focus()
        End If
        If e.KeyData = Keys.Right Then
            PTT8.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only Left is handled, so this box ends the chain and Right keeps focus here.
    ''' </summary>
    Private Sub PTT8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyData = Keys.Left Then
            PTT7.Focus()
        End If

    End Sub
    ''' <summary>
    ''' PTT5 and PTT9 are not in this Handles list, so leaving them neither clears their text nor
    ''' recomputes totals. Sender is typed Object, so Text is read late-bound.
    ''' </summary>
    Private Sub LostSum(ByVal sender As Object, ByVal e As System.EventArgs) Handles PTT4.LostFocus, PTT1.LostFocus, PTT2.LostFocus, PTT3.LostFocus, PTT8.LostFocus, PTT6.LostFocus, PTT7.LostFocus

        ' Clearing non-numeric text means SUMGRID only ever sees a number or an empty box from
        ' these fields.
        If IsNumeric(sender.Text) = False Then
            sender.Text = ""
        End If

        SUMGRID()

    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown

        ' Any exception, such as CurrentCell being Nothing in an empty grid, is swallowed by the
        ' empty Catch, so the key press simply does nothing.
        Try
            'entter change cell to next

            If e.KeyCode = Keys.Enter Then

                Dim col, row As Integer

                Dim current As System.Windows.Forms.DataGridViewCell
                col = Me.DataGridView1.ColumnCount
                row = Me.DataGridView1.RowCount
                current = Me.DataGridView1.CurrentCell
                ' Column 0 holds the row number, so wrapping lands on column 1. With 5 columns and
                ' 6 rows, Enter at (4, 2) moves to (1, 3), and Enter at (4, 5) stays put because
                ' there is no next row.
                If current.ColumnIndex = col - 1 Then

                    If current.RowIndex < row - 1 Then

                        Me.DataGridView1.CurrentCell = Me.DataGridView1(1, current.RowIndex + 1)
                    End If

                Else
                    Me.DataGridView1.CurrentCell = Me.DataGridView1(current.ColumnIndex + 1, current.RowIndex)

                End If
                ' Marking the key handled stops the grid from applying its own Enter movement
                ' after this one.
                e.Handled = True
            End If

            ' Column 0 is excluded so the row number cannot be erased. Because Or and And do not
            ' short-circuit, CurrentCell is always read, and a Nothing cell falls into the Catch.
            If (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back) And DataGridView1.CurrentCell.ColumnIndex > 0 Then
                DataGridView1.CurrentCell.Value = ""
                SUMGRID()
                ISEDIT = True

            End If

            If DataGridView1.SelectedCells.Count <> 0 Then


                ' This fires only when the first selected cell is on the last row. With 3 rows and
                ' row 2 selected, a row is added and column 0 becomes 1 through 4.
                If e.KeyCode = Keys.Down And DataGridView1.Rows.Count = DataGridView1.SelectedCells(0).RowIndex + 1 Then

                    ' Rows.Add also raises RowsAdded, which numbers the new row itself, and the
                    ' loop then renumbers every row.
                    DataGridView1.Rows.Add()
                    For r As Integer = 0 To DataGridView1.Rows.Count - 1
                        DataGridView1.Rows(r).Cells(0).Value = r + 1
                    Next

                End If
            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first turns each start into exactly one move.
        Timer1.Enabled = False
        Dim col As Integer = Me.DataGridView1.ColumnCount
        Dim row As Integer = Me.DataGridView1.RowCount

        ' This uses the same right-then-wrap rule as the Enter key, but works from the stored cnow
        ' and rnow position rather than CurrentCell.
        If cnow = col - 1 Then

            If rnow < row - 1 Then

                Me.DataGridView1.CurrentCell = Me.DataGridView1(1, rnow + 1)
            End If

        Else
            Me.DataGridView1.CurrentCell = Me.DataGridView1(cnow + 1, rnow)

        End If
    End Sub
    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        SUMGRID()
    End Sub


    Private Sub PTT1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTT1.TextChanged

    End Sub

    Private Sub PTT5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyData = Keys.Left Then
            PTT4.Focus()
        End If
        If e.KeyData = Keys.Right Then
            PTT6.Focus()
        End If


    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        PTT1.Focus()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Moving focus to PTT1 and back to the grid raises LostFocus on the box being left, so
        ' LostSum checks it and SUMGRID runs before the save.
        PTT1.Focus()
        Me.DataGridView1.Focus()


        ' SAVE runs only when something was edited, so an unchanged record prints without being
        ' written again.
        If ISEDIT = True Then
            SAVE()


        End If
        ' The print routine takes a list of IDs, and here that list holds only the current F5_ID.
        Dim F5_ID_arr As New ArrayList
        F5_ID_arr.Add(F5_ID)
        PrintReport.Print_INV(F5_ID_arr, True, True, 0)

    End Sub

    Private Sub DataGridView1_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded

        If isscreenShort = "" Then 'ถ้าไม่ใช้ shortnumber

            ' The first row is left unnumbered. Later rows get Rows.Count, which matches their
            ' position when a row is appended at the end.
            If DataGridView1.Rows.Count <> 1 Then
                DataGridView1.Rows(e.RowIndex).Cells(0).Value = DataGridView1.Rows.Count

                ' This targets column 1 of the row after the new one. When that row does not exist
                ' the indexer throws, and the current cell stays unchanged.
                Try
                    DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex + 1).Cells(1)
                Catch ex As Exception
                End Try


            End If

        End If
    End Sub
    Private Sub EDITKEY(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PTT1.KeyDown, PTT2.KeyDown, PTT3.KeyDown, PTT4.KeyDown, PTT5.KeyDown, PTT6.KeyDown, PTT7.KeyDown, PTT8.KeyDown, PTT9.KeyDown

        ' Every key press counts as an edit, arrows and other navigation keys included, so merely
        ' moving through the boxes makes the print buttons save.
        Me.ISEDIT = True

    End Sub
    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX2.TextChanged

    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter

        ' Passing False asks for the full cell rectangle even when the cell is only partly
        ' visible.
        Dim gridBounds = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)

        Dim nNewWidth = DataGridView1.CurrentCell.Size.Width



        ' This places the button 20 pixels inside the cell's right edge, aligned with its top. For
        ' a cell at left 100 and width 80, the button sits at x 160.
        btnSelector.Location = New System.Drawing.Point(gridBounds.Left + nNewWidth - 20, gridBounds.Top)


        btnSelector.Show()


    End Sub

    Private Sub DataGridView1_RowContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowContextMenuStripNeededEventArgs) Handles DataGridView1.RowContextMenuStripNeeded

    End Sub

    Private Sub DataGridView1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1.Scroll
        ' The button was placed for the old cell position, so it is hidden on scroll and shown
        ' again by the next CellEnter.
        btnSelector.Visible = False
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' This runs the same focus shift and conditional SAVE as ButtonX3, then calls Print_INV2
    ''' instead of Print_INV.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        PTT1.Focus()
        Me.DataGridView1.Focus()


        If ISEDIT = True Then
            SAVE()
        End If
        Dim F5_ID_arr As New ArrayList
        F5_ID_arr.Add(F5_ID)
        PrintReport.Print_INV2(F5_ID_arr, True, True, False, False)
    End Sub
    Sub BeforeReport(Optional ByVal MM As String = "", Optional ByVal cust_id As String = "", Optional ByVal page As String = "")
        ' The report table is rebuilt from scratch on each call, so earlier results never pile up.
        data_local.DataInReport.Rows.Clear()
        Dim FROM_N_CLING As String = ""
        For r As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            ' S_CLING is read before the BILL_ID test, but only rows with a non-empty BILL_ID are
            ' ever added.
            FROM_N_CLING = data_local.DataInDB.Rows(r).Item("S_CLING").ToString
            If data_local.DataInDB.Rows(r).Item("BILL_ID").ToString = "" Then
            Else
                If cust_id <> "" Then
                    If cust_id <> data_local.DataInDB.Rows(r).Item("CUST_ID").ToString Then
                        Continue For
                    End If

                End If
                If page <> "" Then
                    ' The page filter compares against the whole part of mm, so page "3" keeps
                    ' rows whose mm is 3 through 3.99. CDbl or CDec throws on non-numeric input,
                    ' and nothing here catches it.
                    If CDbl(page) <> Math.Floor(CDec(data_local.DataInDB.Rows(r).Item("mm").ToString)) Then
                        Continue For
                    End If

                End If
                ' An empty MM adds every row that survived the filters. Other values select by
                ' S_CLING: dummy, back and package match exactly, waste takes dummy or package,
                ' premium takes dummy or stock, fixed takes dummy or back, and any other MM adds
                ' nothing.
                If MM = "" Then

                    ' Every branch adds the same eight columns in the same order, differing only
                    ' in which S_CLING values they accept.
                    data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(r).Item("BILL_ID").ToString, data_local.DataInDB.Rows(r).Item("NAME").ToString, data_local.DataInDB.Rows(r).Item("LMONTH").ToString, data_local.DataInDB.Rows(r).Item("TYPE_NAME").ToString, FROM_N_CLING, data_local.DataInDB.Rows(r).Item("CUST_ID").ToString, data_local.DataInDB.Rows(r).Item("BILL_ID2").ToString, data_local.DataInDB.Rows(r).Item("cust_ref").ToString)
                Else
                    If MM = "dummy" Then
                        If FROM_N_CLING = "dummy" Then
                            data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(r).Item("BILL_ID").ToString, data_local.DataInDB.Rows(r).Item("NAME").ToString, data_local.DataInDB.Rows(r).Item("LMONTH").ToString, data_local.DataInDB.Rows(r).Item("TYPE_NAME").ToString, FROM_N_CLING, data_local.DataInDB.Rows(r).Item("CUST_ID").ToString, data_local.DataInDB.Rows(r).Item("BILL_ID2").ToString, data_local.DataInDB.Rows(r).Item("cust_ref").ToString)
                        End If
                    ElseIf MM = "back" Then

                        If FROM_N_CLING = "back" Then
                            data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(r).Item("BILL_ID").ToString, data_local.DataInDB.Rows(r).Item("NAME").ToString, data_local.DataInDB.Rows(r).Item("LMONTH").ToString, data_local.DataInDB.Rows(r).Item("TYPE_NAME").ToString, FROM_N_CLING, data_local.DataInDB.Rows(r).Item("CUST_ID").ToString, data_local.DataInDB.Rows(r).Item("BILL_ID2").ToString, data_local.DataInDB.Rows(r).Item("cust_ref").ToString)
                        End If
                    ElseIf MM = "package" Then
                        If FROM_N_CLING = "package" Then
                            data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(r).Item("BILL_ID").ToString, data_local.DataInDB.Rows(r).Item("NAME").ToString, data_local.DataInDB.Rows(r).Item("LMONTH").ToString, data_local.DataInDB.Rows(r).Item("TYPE_NAME").ToString, FROM_N_CLING, data_local.DataInDB.Rows(r).Item("CUST_ID").ToString, data_local.DataInDB.Rows(r).Item("BILL_ID2").ToString, data_local.DataInDB.Rows(r).Item("cust_ref").ToString)
                        End If
                    ElseIf MM = "waste" Then
                        If FROM_N_CLING = "dummy" Or FROM_N_CLING = "package" Then
                            data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(r).Item("BILL_ID").ToString, data_local.DataInDB.Rows(r).Item("NAME").ToString, data_local.DataInDB.Rows(r).Item("LMONTH").ToString, data_local.DataInDB.Rows(r).Item("TYPE_NAME").ToString, FROM_N_CLING, data_local.DataInDB.Rows(r).Item("CUST_ID").ToString, data_local.DataInDB.Rows(r).Item("BILL_ID2").ToString, data_local.DataInDB.Rows(r).Item("cust_ref").ToString)
                        End If
                    ElseIf MM = "premium" Then
                        If FROM_N_CLING = "dummy" Or FROM_N_CLING = "stock" Then
                            data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(r).Item("BILL_ID").ToString, data_local.DataInDB.Rows(r).Item("NAME").ToString, data_local.DataInDB.Rows(r).Item("LMONTH").ToString, data_local.DataInDB.Rows(r).Item("TYPE_NAME").ToString, FROM_N_CLING, data_local.DataInDB.Rows(r).Item("CUST_ID").ToString, data_local.DataInDB.Rows(r).Item("BILL_ID2").ToString, data_local.DataInDB.Rows(r).Item("cust_ref").ToString)
                        End If
                    ElseIf MM = "fixed" Then
                        If FROM_N_CLING = "dummy" Or FROM_N_CLING = "back" Then
                            data_local.DataInReport.AddDataInReportRow(data_local.DataInDB.Rows(r).Item("BILL_ID").ToString, data_local.DataInDB.Rows(r).Item("NAME").ToString, data_local.DataInDB.Rows(r).Item("LMONTH").ToString, data_local.DataInDB.Rows(r).Item("TYPE_NAME").ToString, FROM_N_CLING, data_local.DataInDB.Rows(r).Item("CUST_ID").ToString, data_local.DataInDB.Rows(r).Item("BILL_ID2").ToString, data_local.DataInDB.Rows(r).Item("cust_ref").ToString)
                        End If
                    End If

                End If

            End If
        Next
    End Sub



End Class
