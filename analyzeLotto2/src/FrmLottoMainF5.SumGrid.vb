' Sums the numeric grid columns into summary boxes, turns each total into an adjusted figure using
' a percentage or a multiplier box, and nets those figures into a balance that is shown in green
' or pink. It also paints two coloured bands over the top half of the grid header, and lets the
' arrow keys move focus between the PTT boxes. SUMGRID runs in stages, and each stage parses the
' text that the stage before it wrote (totals, then t boxes, then tt boxes, then PTT5, then PTT9),
' so the order of its steps must be kept. The column-width handler and the paint handler work as a
' pair: a resize invalidates the header strip, and the paint handler then redraws the merged bands
' at the new widths.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub SUMGRID()
        ' Commits any cell still being edited, so that its value is counted in the totals below.
        Me.DataGridView1.EndEdit()
        Dim v1, v2, v3, v4, v5, v6, v7, v8, v9, v12, v4T, v5T As Decimal
        v1 = 0 : v2 = 0 : v3 = 0 : v4 = 0 : v5 = 0 : v6 = 0 : v7 = 0 : v8 = 0 : v9 = 0
        v4T = 0 : v5T = 0 : v12 = 0
        Dim v_t1, v_t2, v_t3, v_t4, v_t5, v_t6, v_t7, v_t8, v_t9, v_t12, v_t4T, v_t5T As Decimal
        v_t1 = 0 : v_t2 = 0 : v_t3 = 0 : v_t4 = 0 : v_t5 = 0 : v_t6 = 0 : v_t7 = 0 : v_t8 = 0 : v_t9 = 0
        v_t4T = 0 : v_t5T = 0 : v_t12 = 0
        For rep1 As Integer = 0 To Me.DataGridView1.Rows.Count - 1
            ' The per-row values are reset to zero on every row, so a blank cell adds 0 rather
            ' than repeating the previous row's value.
            v1 = 0 : v2 = 0 : v3 = 0 : v4 = 0 : v5 = 0 : v6 = 0 : v7 = 0 : v8 = 0 : v9 = 0
            v4T = 0 : v5T = 0 : v12 = 0
            ' A cell whose value converts to an empty string is skipped; any other value is
            ' implicitly converted to Decimal, so non-numeric text raises a conversion error.
            If CStr(Me.DataGridView1.Rows(rep1).Cells(1).Value) <> "" Then
                v1 = DataGridView1.Rows(rep1).Cells(1).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(2).Value) <> "" Then
                v2 = DataGridView1.Rows(rep1).Cells(2).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(3).Value) <> "" Then
                v3 = DataGridView1.Rows(rep1).Cells(3).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(4).Value) <> "" Then
                v4 = DataGridView1.Rows(rep1).Cells(4).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(5).Value) <> "" Then
                v5 = DataGridView1.Rows(rep1).Cells(5).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(6).Value) <> "" Then
                v6 = DataGridView1.Rows(rep1).Cells(6).Value
            End If
            ' v7 to v9 read cells 8 to 10, v4T reads cell 7, v5T reads cell 11 and v12 reads cell
            ' 12; column 0 is never read.
            If CStr(Me.DataGridView1.Rows(rep1).Cells(8).Value) <> "" Then
                v7 = DataGridView1.Rows(rep1).Cells(8).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(9).Value) <> "" Then
                v8 = DataGridView1.Rows(rep1).Cells(9).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(10).Value) <> "" Then
                v9 = DataGridView1.Rows(rep1).Cells(10).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(7).Value) <> "" Then
                v4T = DataGridView1.Rows(rep1).Cells(7).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(11).Value) <> "" Then
                v5T = DataGridView1.Rows(rep1).Cells(11).Value
            End If
            If CStr(Me.DataGridView1.Rows(rep1).Cells(12).Value) <> "" Then
                v12 = DataGridView1.Rows(rep1).Cells(12).Value
            End If
            v_t1 += v1 : v_t2 += v2
            v_t3 += v3 : v_t4 += v4
            v_t5 += v5 : v_t6 += v6
            v_t7 += v7 : v_t8 += v8
            v_t9 += v9 : v_t4T += v4T : v_t5T += v5T : v_t12 += v12
        Next
        TextBoxX1.Text = Format(v_t1, "#,##0")
        TextBoxX2.Text = Format(v_t2, "#,##0")
        TextBoxX3.Text = Format(v_t3, "#,##0")
        TextBoxX4.Text = Format(v_t4, "#,##0")
        TextBoxX5.Text = Format(v_t5, "#,##0")
        TextBoxX6.Text = Format(v_t6, "#,##0")
        TextBoxX7.Text = Format(v_t7, "#,##0")
        TextBoxX8.Text = Format(v_t8, "#,##0")
        TextBoxX9.Text = Format(v_t9, "#,##0")
        ' TextBoxX4T shows the cell-11 total, TextBoxX5T shows the cell-12 total, and TextBoxX12
        ' shows the cell-7 total.
        TextBoxX4T.Text = Format(v_t5T, "#,##0") : TextBoxX5T.Text = Format(v_t12, "#,##0")
        TextBoxX12.Text = Format(v_t4T, "#,##0")
        ' Format of a Decimal yields at least "0", so on this path the totals boxes are never
        ' empty and the Else branches do not run.
        If TextBoxX1.Text <> "" Then
            ' p1 holds text such as "5 %", and stripping " %" leaves 5; a total of 1,000,000 then
            ' becomes 1,000,000 − 50,000 = 950,000.
            t1.Text = Format(CDec(TextBoxX1.Text) - (CDec(TextBoxX1.Text) * CDec(p1.Text.Replace(" %", ""))) / 100, "#,##0")
        Else
            t1.Text = ""
        End If
        If TextBoxX2.Text <> "" Then
            t2.Text = Format(CDec(TextBoxX2.Text) - (CDec(TextBoxX2.Text) * CDec(p2.Text.Replace(" %", ""))) / 100, "#,##0")
        Else
            t2.Text = ""
        End If
        If TextBoxX3.Text <> "" Then
            ' From t3 onward the total is multiplied by the value in its p box, for example 200 ×
            ' 80 = 16,000.
            t3.Text = Format(CDec(TextBoxX3.Text) * CDec(p3.Text), "#,##0")
        Else
            t3.Text = ""
        End If
        If TextBoxX4.Text <> "" Then
            t4.Text = Format(CDec(TextBoxX4.Text) * CDec(p4.Text), "#,##0")
        Else
            t4.Text = ""
        End If
        If TextBoxX5.Text <> "" Then
            t5.Text = Format(CDec(TextBoxX5.Text) * CDec(p5.Text), "#,##0")
        Else
            t5.Text = ""
        End If
        If TextBoxX6.Text <> "" Then
            t6.Text = Format(CDec(TextBoxX6.Text) * CDec(p6.Text), "#,##0")
        Else
            t6.Text = ""
        End If
        If TextBoxX7.Text <> "" Then
            t7.Text = Format(CDec(TextBoxX7.Text) * CDec(p7.Text), "#,##0")
        Else
            t7.Text = ""
        End If
        If TextBoxX8.Text <> "" Then
            t8.Text = Format(CDec(TextBoxX8.Text) * CDec(p8.Text), "#,##0")
        Else
            t8.Text = ""
        End If
        If TextBoxX9.Text <> "" Then
            t9.Text = Format(CDec(TextBoxX9.Text) * CDec(p9.Text), "#,##0")
        Else
            t9.Text = ""
        End If
        If TextBoxX12.Text <> "" Then
            t12.Text = Format(CDec(TextBoxX12.Text) * CDec(p12.Text), "#,##0")
        Else
            t12.Text = ""
        End If
        If TextBoxX4T.Text <> "" Then
            t4T.Text = Format(CDec(TextBoxX4T.Text) * CDec(p4T.Text), "#,##0")
        Else
            t4T.Text = ""
        End If
        If TextBoxX5T.Text <> "" Then
            t5T.Text = Format(CDec(TextBoxX5T.Text) * CDec(p5T.Text), "#,##0")
        Else
            t5T.Text = ""
        End If
        Dim t_v1, t_v2, t_v3, t_v4, t_v5, t_v6, t_v7, t_v8, t_v9, t_v12, t_v4T, t_v5T As Decimal
        t_v1 = 0 : t_v2 = 0 : t_v3 = 0 : t_v4 = 0 : t_v5 = 0 : t_v6 = 0 : t_v7 = 0 : t_v8 = 0 : t_v9 = 0
        t_v4T = 0 : t_v5T = 0 : t_v12 = 0
        ' The values are read back from the formatted text, so the later sums use the displayed
        ' figures already rounded to whole units.
        If t1.Text <> "" Then
            t_v1 = CDec(t1.Text)
        End If
        If t2.Text <> "" Then
            t_v2 = CDec(t2.Text)
        End If
        If t3.Text <> "" Then
            t_v3 = CDec(t3.Text)
        End If
        If t4.Text <> "" Then
            t_v4 = CDec(t4.Text)
        End If
        If t5.Text <> "" Then
            t_v5 = CDec(t5.Text)
        End If
        If t6.Text <> "" Then
            t_v6 = CDec(t6.Text)
        End If
        If t7.Text <> "" Then
            t_v7 = CDec(t7.Text)
        End If
        If t8.Text <> "" Then
            t_v8 = CDec(t8.Text)
        End If
        If t9.Text <> "" Then
            t_v9 = CDec(t9.Text)
        End If
        If t12.Text <> "" Then
            t_v12 = CDec(t12.Text)
        End If
        If t4T.Text <> "" Then
            t_v4T = CDec(t4T.Text)
        End If
        If t5T.Text <> "" Then
            t_v5T = CDec(t5T.Text)
        End If
        ' tt1 adds the first two adjusted groups, and tt2 adds the remaining ten.
        tt1.Text = Format(t_v1 + t_v2, "#,##0")
        tt2.Text = Format(t_v3 + t_v4 + t_v5 + t_v6 + t_v7 + t_v8 + t_v9 + t_v12 + t_v4T + t_v5T, "#,##0")
        Dim zt1, zt2 As Decimal
        zt1 = 0 : zt2 = 0
        If tt1.Text <> "" Then
            zt1 = CDec(tt1.Text)
        End If
        If tt2.Text <> "" Then
            zt2 = CDec(tt2.Text)
        End If
        ' Example: 950,000 − 1,016,000 = −66,000 takes the pink branch, and tt3 and PTT5 both show
        ' 66,000; a result of +50,000 shows 50,000 in green with PTT5 at −50,000. Zero falls into
        ' the pink branch.
        Dim st1 As Decimal = zt1 - zt2
        If st1 > 0 Then
            tt3_text.Text = "PhatSinhCacLoai_tien"
            tt3.Text = Format(st1, "#,##0")
            tt3.BackColor = Color.LightGreen
            tt3_text.BackColor = Color.LightGreen
            PTT5.Text = Format(-(st1), "#,##0")
        Else
            tt3_text.Text = "PhatSinhCacLoai_chi"
            tt3.Text = Format(Math.Abs(st1), "#,##0")
            tt3.BackColor = Color.LightPink
            tt3_text.BackColor = Color.LightPink
            PTT5.Text = Format(Math.Abs(st1), "#,##0")
        End If
        ' These names do not follow the boxes: z6 reads PTT3, z12 reads PTT4 and z4T reads PTT5,
        ' which was written just above.
        Dim z1, z2, z6, z12, z4T, z5T As Decimal
        z1 = 0 : z2 = 0 : z6 = 0 : z12 = 0
        z4T = 0 : z5T = 0

        If PTT1.Text <> "" Then
            z1 = CDec(PTT1.Text)
        End If
        If PTT2.Text <> "" Then
            z2 = CDec(PTT2.Text)
        End If
        If PTT3.Text <> "" Then
            z6 = CDec(PTT3.Text)
        End If
        If PTT4.Text <> "" Then
            z12 = CDec(PTT4.Text)
        End If
        If PTT5.Text <> "" Then
            z4T = CDec(PTT5.Text)
        End If
        If PTT6.Text <> "" Then
            z5T = CDec(PTT6.Text)
        End If
        ' PTT9 = PTT5 + PTT1 + PTT2 − PTT3 + PTT6 − PTT4; for example 66,000 + 10 + 20 − 5 + 0 − 0
        ' = 66,025.
        PTT9.Text = Format(z4T + z1 + z2 - z6 + z5T - z12, "#,##0")
    End Sub
    ''' <summary>
    ''' Redraws only the strip across the top of the grid where the header bands are painted, so
    ''' that they follow the new column widths.
    ''' </summary>
    Private Sub DataGridView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnWidthChanged

        Dim rectheader As New Rectangle
        rectheader = DataGridView1.DisplayRectangle
        ' The division produces a Double that is rounded into the Integer height, for example 41 /
        ' 2 gives 20.
        rectheader.Height = DataGridView1.ColumnHeadersHeight / 2

        DataGridView1.Invalidate(rectheader)
    End Sub


    ''' <summary>
    ''' Runs after the grid has painted itself and draws over the upper half of the header cells.
    ''' The green band spans columns 1–2, and the pink band spans columns 3–12.
    ''' </summary>
    Private Sub DataGridView1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DataGridView1.Paint

        ' The Using block disposes the font, brushes and format at the end of each paint.
        Using stringFormat As New StringFormat, headerFont As New Font("Tahoma", 12, FontStyle.Bold), greenBrush As New SolidBrush(Color.LightGreen), pinkBrush As New SolidBrush(Color.LightPink)

        stringFormat.Alignment = StringAlignment.Center


        ' Row index −1 selects the column header cell, and True clips the rectangle to its visible
        ' part.
        Dim r1 As Rectangle = DataGridView1.GetCellDisplayRectangle(1, -1, True)
        Dim r1_width As Integer = DataGridView1.Columns(2).Width
        ' The band is inset by one pixel on each side so the header grid lines stay visible. For
        ' example, column 1 at 80 wide, column 2 at 100 and a header 40 high give a band 178 wide
        ' and 18 high.
        r1.X += 1
        r1.Y += 1
        r1.Width = r1.Width + r1_width - 2
        r1.Height = r1.Height / 2 - 2
        e.Graphics.FillRectangle(greenBrush, r1)
        e.Graphics.DrawString("sumitigia_p_dng", headerFont, Brushes.Black, r1, stringFormat)
        Dim r As Rectangle = DataGridView1.GetCellDisplayRectangle(3, -1, True)

        ' the height of the header should be 1/2

        Dim r2_wid As Integer = (DataGridView1.Columns(4).Width + DataGridView1.Columns(5).Width + DataGridView1.Columns(6).Width + DataGridView1.Columns(7).Width + DataGridView1.Columns(8).Width + DataGridView1.Columns(9).Width + DataGridView1.Columns(10).Width + DataGridView1.Columns(11).Width + DataGridView1.Columns(12).Width)
        ' The same inset is applied to the pink band, whose width adds the widths of columns 4–12
        ' to that of column 3.
        r.X += 1
        r.Y += 1
        r.Width = r.Width + r2_wid - 2
        r.Height = r.Height / 2 - 2
        e.Graphics.FillRectangle(pinkBrush, r)
        e.Graphics.DrawString("phsinhtinchi", headerFont, Brushes.Black, r, stringFormat)
        End Using

    End Sub


    ''' <summary>
    ''' Right moves focus to PTT2; PTT1 has no Left target.
    ''' </summary>
    Private Sub PTT1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Right Then
            PTT2.Focus()
        End If
    End Sub


    Private Sub PTT2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            PTT1.Focus()
        End If
        If e.KeyData = Keys.Right Then
            PTT3.Focus()
        End If
    End Sub


    Private Sub PTT3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyData = Keys.Left Then
            PTT2.Focus()
        End If
        If e.KeyData = Keys.Right Then
            PTT4.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Right jumps to PTT6, skipping PTT5, the box that SUMGRID fills with the balance.
    ''' </summary>
    Private Sub PTT4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Left Then
            PTT3.Focus()
        End If
        If e.KeyData = Keys.Right Then
            PTT6.Focus()
        End If
    End Sub


End Class
