Imports System.Drawing
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' SAVEupdate uses the same focus, busy-panel and SUMGRID steps as SAVE. It only writes when at
    ''' least one of eleven TextBoxX boxes has text. TextBoxX12 is not part of that test. When all
    ''' eleven are empty, the panel is shown and hidden with no write.
    ''' </summary>
    Public Sub SAVEupdate()
        ButtonX1.Focus()
        DataGridView1.Focus()
        PanelEx3.Visible = True
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        SUMGRID()

        If TextBoxX1.Text <> "" Or TextBoxX2.Text <> "" Or TextBoxX3.Text <> "" Or TextBoxX4.Text <> "" Or TextBoxX5.Text <> "" Or TextBoxX6.Text <> "" Or TextBoxX7.Text <> "" Or TextBoxX8.Text <> "" Or TextBoxX9.Text <> "" Or TextBoxX4T.Text <> "" Or TextBoxX5T.Text <> "" Then
            ' Unlike counx in SAVE, this count checks all twelve data columns, 1 to 12. A row with
            ' only column 11 filled is counted here.
            Dim filledRows As Integer = 0
            For rowIndex As Integer = 0 To DataGridView1.Rows.Count - 1
                If CStr(DataGridView1.Rows(rowIndex).Cells(1).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(2).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(3).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(4).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(6).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(7).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(8).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(9).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(10).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(11).Value) <> "" Or CStr(DataGridView1.Rows(rowIndex).Cells(12).Value) <> "" Then
                    filledRows = filledRows + 1
                End If
            Next

            Dim total1 As Decimal = 0
            Dim total4 As Decimal = 0
            ' Non-numeric text becomes 0, so CDec never sees text it cannot convert.
            If IsNumeric(PTT1.Text) Then total1 = CDec(PTT1.Text)
            If IsNumeric(PTT4.Text) Then total4 = CDec(PTT4.Text)

            connect("" & total1 & "" & total4 & "" & F5_ID)

            Dim roundId As Integer = F5_ID
            Dim sql As String = ""
            sql = sql & "" & TextBoxX1.Text & ""
            sql = sql & "" & TextBoxX2.Text & ""
            sql = sql & "" & TextBoxX3.Text & ""
            sql = sql & "" & TextBoxX4.Text & ""
            sql = sql & "" & TextBoxX5.Text & ""
            sql = sql & "" & TextBoxX6.Text & ""
            sql = sql & "" & TextBoxX7.Text & ""
            sql = sql & "" & TextBoxX8.Text & ""
            sql = sql & "" & TextBoxX9.Text & ""
            sql = sql & "" & TextBoxX12.Text & ""
            sql = sql & "" & TextBoxX4T.Text & ""
            sql = sql & "" & TextBoxX5T.Text & ""
            sql = sql & "" & F5_NAME & ""
            sql = sql & "" & p1.Text & ""
            sql = sql & "" & p2.Text & ""
            sql = sql & "" & p3.Text & ""
            sql = sql & "" & p4.Text & ""
            sql = sql & "" & p5.Text & ""
            sql = sql & "" & p6.Text & ""
            sql = sql & "" & p7.Text & ""
            sql = sql & "" & p8.Text & ""
            sql = sql & "" & p9.Text & ""
            sql = sql & "" & p12.Text & ""
            sql = sql & "" & p4T.Text & ""
            sql = sql & "" & p5T.Text & ""
            sql = sql & "" & t1.Text & ""
            sql = sql & "" & t2.Text & ""
            sql = sql & "" & t3.Text & ""
            sql = sql & "" & t4.Text & ""
            sql = sql & "" & t5.Text & ""
            sql = sql & "" & t6.Text & ""
            sql = sql & "" & t7.Text & ""
            sql = sql & "" & t8.Text & ""
            sql = sql & "" & t9.Text & ""
            sql = sql & "" & t12.Text & ""
            sql = sql & "" & t4T.Text & ""
            sql = sql & "" & t5T.Text & ""
            sql = sql & "" & tt1.Text & ""
            sql = sql & "" & tt2.Text & ""
            sql = sql & "" & tt3_text.Text & ""
            sql = sql & "" & tt3.Text & ""
            sql = sql & "" & PTT1.Text & ""
            sql = sql & "" & PTT2.Text & ""
            sql = sql & "" & PTT3.Text & ""
            sql = sql & "" & PTT4.Text & ""
            sql = sql & "" & PTT5.Text & ""
            sql = sql & "" & PTT6.Text & ""
            sql = sql & "" & PTT7.Text & ""
            sql = sql & "" & PTT8.Text & ""
            sql = sql & "" & PTT9.Text & ""
            sql = sql & "" & filledRows
            sql = sql & "" & TextBoxX1.Text & ""
            sql = sql & "" & TextBoxX2.Text & ""
            sql = sql & "" & p1.Text & ""
            sql = sql & "" & p2.Text & ""
            sql = sql & "" & t1.Text & ""
            sql = sql & "" & t2.Text & ""
            sql &= ""
            sql = sql & "" & Branch_ID & "" & roundId
            connect(sql)
        End If

        ' The busy panel and cursor are restored whether or not a write happened.
        PanelEx3.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub FrmLottoMainF5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A bar of 1/1 shows as full while the form is idle.
        ProgressBarX1.Maximum = 1
        ProgressBarX1.Value = 1

        ' An F5_ID of 0 means there is no sheet to load, so the form closes before any query runs.
        ' The Return keeps the rest of Load from running on a closing form.
        If F5_ID = 0 Then
            Me.Close()
            Return
        End If

        If isscreenShort <> "" Then
            ' In screenshot mode the grid only needs to be drawn, so it is disabled against input.
            DataGridView1.Enabled = 0
        End If

        สร้างปุ่มsearchในdg2()

        PanelEx3.Visible = 0

        ' LOAD_CUS runs first, so the header and the p boxes are filled before LOAD_DATA loads the
        ' grid and calls SUMGRID.
        LOAD_CUS()

        LOAD_DATA()

        ' Format pads the id to three digits, for example 7 becomes "007".
        PanelEx1.Text = "ID :" & Format(F5_ID, "000") & "งวด ชื่องวด :" & F5_NAME & "ดังนี้"
        ' An empty grid has no row 0. The resulting exception is swallowed, and the form opens
        ' without a current cell.
        Try
            DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(1)
        Catch ex As Exception
        End Try

        ' A non-empty isscreenShort is the file path the PNG is written to. It also marks the run
        ' as a one-shot capture that closes the form.
        If isscreenShort <> "" Then
            Me.WindowState = FormWindowState.Normal

            ' Short grids are padded to ten rows. With 4 rows, the loop runs for i = 5 to 10 and
            ' adds 6, giving 10. With 9 rows, the test 10 < 10 fails and no row is added.
            If DataGridView1.RowCount + 1 < 10 Then
                For i As Integer = DataGridView1.RowCount + 1 To 10
                    DataGridView1.Rows.Add()
                Next
            End If

            ' The height grows by 22 per row plus 241, for example (10 + 1) * 22 + 241 = 483 for
            ' ten rows.
            Panel1.Size = New Size(1128, (DataGridView1.RowCount + 1) * 22 + 241)

            ' Using disposes the bitmap once it has been saved as PNG.
            Using screenCap As Bitmap = TakeScreenShot(Panel1, 0)
                screenCap.Save(isscreenShort, Imaging.ImageFormat.Png)
            End Using

            ' In this mode FormClosing only clears isscreenShort, so no row check and no save
            ' happen.
            Me.Close()

        End If

    End Sub

End Class
