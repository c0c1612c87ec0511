' Shows the 1000 three-digit numbers 000 to 999 in a grid, each beside an amount, and marks
' amounts above the limit held in Label_SET. Load styles and sizes the grid for the screen, writes
' the numbers in 50-row column pairs, copies amounts from numberArr through RunArray, then calls
' sum. sum totals the grid, rebuilds DataSortNUM from it and lists up to 50 over-limit numbers in
' columns 41 and 42. numberArr is read only inside RunArray, which Load calls, so it must be
' filled before the form loads. Setting a new limit reruns sum, and the print button prints the
' grid with the total.
Imports C1.Win.C1FlexGrid
Public Class Frm1000X1000
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each item is indexed with (0) for the number text and (1) for the amount that RunArray
    ''' converts with Cdec0.
    ''' </summary>
    Public numberArr As New ArrayList

    Private Sub Frm1000X1000_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Label_TOTAL.Text = 0
        Label_OVER.Text = 0
        Label_AMT.Text = 0
        Dim Col_1 As Integer, Row_1 As Integer
        ' Named styles used by the fill loop and sum; RUNAMT and OVER are swapped on each amount
        ' cell whenever sum runs.
        With DG.Styles.Add("LABEL")
            .ForeColor = Color.Black
            .TextAlign = TextAlignEnum.CenterCenter
        End With
        With DG.Styles.Add("RUNAMT")
            .ForeColor = Color.Blue
            .TextAlign = TextAlignEnum.RightCenter
        End With
        With DG.Styles.Add("OVER")
            .ForeColor = Color.Blue
            .BackColor = Color.Coral
            .TextAlign = TextAlignEnum.RightCenter
        End With
        With DG.Styles.Add("LABEL1")
            .ForeColor = Color.Black
            .BackColor = Color.LavenderBlush
            .TextAlign = TextAlignEnum.CenterCenter
        End With
        With DG.Styles.Add("RUNAMT1")
            .ForeColor = Color.Blue
            .BackColor = Color.LavenderBlush
        End With

        ' Only column widths, row heights, font size and Label1's position change between these
        ' resolution branches; the grid contents are the same in all of them.
        If (Screen.PrimaryScreen.Bounds.Width = 1366) Or (Screen.PrimaryScreen.Bounds.Width = 1360) Then
            Dim Col1_1 As Integer = 1

            For Col_1 = Col1_1 To DG.Cols.Count - 1 Step +2
                DG.Cols(Col_1).Width = 22
                DG.Cols(Col_1 + 1).Width = 39
            Next
            For Row_1 = 1 To DG.Rows.Count - 1
                DG.Rows(Row_1).Height = 12
            Next
            DG.Font = New Font("Tahoma", 6.5)
            Label1.Location = New Point(1230, 20)
        ElseIf Screen.PrimaryScreen.Bounds.Width = 1440 And Screen.PrimaryScreen.Bounds.Height = 900 Then
            Dim Col1_2 As Integer = 1
            For Col_1 = Col1_2 To DG.Cols.Count - 1 Step +2
                DG.Cols(Col_1).Width = 25
                DG.Cols(Col_1 + 1).Width = 40
            Next
            For Row_1 = 1 To DG.Rows.Count - 1
                DG.Rows(Row_1).Height = 15
            Next
            DG.Font = New Font("Tahoma", 8)
            Label1.Location = New Point(1310, 20)
        ElseIf Screen.PrimaryScreen.Bounds.Width = 1600 And Screen.PrimaryScreen.Bounds.Height = 900 Then
            Dim Col1_3 As Integer = 1
            For Col_1 = Col1_3 To DG.Cols.Count - 1 Step +2
                DG.Cols(Col_1).Width = 29
                DG.Cols(Col_1 + 1).Width = 44
            Next
            For Row_1 = 1 To DG.Rows.Count - 1
                DG.Rows(Row_1).Height = 15
            Next
            DG.Font = New Font("Tahoma", 8)
            Label1.Location = New Point(1470, 20)
        ElseIf Screen.PrimaryScreen.Bounds.Width > 1600 And Screen.PrimaryScreen.Bounds.Height > 900 Then
            Dim Col1_4 As Integer = 1
            For Col_1 = Col1_4 To DG.Cols.Count - 1 Step +2
                DG.Cols(Col_1).Width = 31
                DG.Cols(Col_1 + 1).Width = 50
            Next
            For Row_1 = 1 To DG.Rows.Count - 1
                DG.Rows(Row_1).Height = 18
            Next
            DG.Font = New Font("Tahoma", 10)
            Label1.Location = New Point(1630, 20)

        Else
            If Screen.PrimaryScreen.Bounds.Height = 768 Then
                Dim Col1_1 As Integer = 1
                For Col_1 = Col1_1 To DG.Cols.Count - 1 Step +2
                    DG.Cols(Col_1).Width = 18
                    DG.Cols(Col_1 + 1).Width = 27
                Next
                For Row_1 = 1 To DG.Rows.Count - 1
                    DG.Rows(Row_1).Height = 12
                Next
                DG.Font = New Font("Tahoma", 6)
                Label1.Location = New Point(910, 20)
            ElseIf Screen.PrimaryScreen.Bounds.Height = 1024 Then
                Dim Col1_1 As Integer = 1
                For Col_1 = Col1_1 To DG.Cols.Count - 1 Step +2
                    DG.Cols(Col_1).Width = 22
                    DG.Cols(Col_1 + 1).Width = 35
                Next
                For Row_1 = 1 To DG.Rows.Count - 1
                    DG.Rows(Row_1).Height = 17
                Next
                DG.Font = New Font("Tahoma", 7.8)
                Label1.Location = New Point(1150, 20)
            Else
                Dim Col1_1 As Integer = 1
                For Col_1 = Col1_1 To DG.Cols.Count - 1 Step +2
                    DG.Cols(Col_1).Width = 23
                    DG.Cols(Col_1 + 1).Width = 33
                Next
                For Row_1 = 1 To DG.Rows.Count - 1
                    DG.Rows(Row_1).Height = 11
                Next
                DG.Font = New Font("Tahoma", 6)
                Label1.Location = New Point(1130, 20)
            End If

        End If

        ' Columns 1 to 40 hold 20 NUM/AMT pairs, and columns 41 and 42 are kept for the over-limit
        ' list that sum writes.
        With DG
            For Col_1 = 1 To .Cols.Count - 1 Step +2
                .Item(0, Col_1) = "NUM"
                .Item(0, Col_1 + 1) = "AMT"
            Next
            For Row_1 = 1 To .Rows.Count - 1
                .SetCellStyle(Row_1, 41, "LABEL1")
                .SetCellStyle(Row_1, 42, "RUNAMT1")
            Next

        End With

        Dim C, R As Integer
        Dim N As Integer = 0
        ' Number N lands at row N mod 50 + 1 and column 2 × (N \ 50) + 1, so 123 goes to row 24,
        ' column 5.
        C = 1 : R = 1
        Do
            ' Pads to three digits, as the three-digit screens write them: 5 becomes "005".
            DG.Item(R, C) = Format(N, "000")
            ' Every amount starts at 0, so a number missing from numberArr still counts in sum as
            ' zero.
            DG.Item(R, C + 1) = 0
            DG.SetCellStyle(R, C, "LABEL")
            DG.SetCellStyle(R, C + 1, "RUNAMT")
            R += 1
            If R = 51 Then
                C += 2
                R = 1
            End If
            N += 1
        Loop Until N > 999

        Call RunArray()
        WindowState = FormWindowState.Maximized
        Call sum()
    End Sub
    ''' <summary>
    ''' For each numberArr item, walks the cells in the same order as the Load fill loop until the
    ''' number text matches, then writes the amount beside it.
    ''' </summary>
    Public Sub RunArray()

        Dim N As Integer = 0
        Dim COL1 As Integer, NUM, AMT As String
        For NUMA As Integer = N To numberArr.Count - 1
            NUM = numberArr.Item(NUMA)(0)
            AMT = numberArr.Item(NUMA)(1)

            COL1 = 1
            Dim ROW1 As Integer = 1
            Dim i As Integer = 0
            Do
                ' Matching is by text, so a number in numberArr must be written the way the grid
                ' writes it ("005", not "5"). A number with no match is skipped after 1000 cells,
                ' and a repeated number overwrites rather than adds.
                If (DG.Item(ROW1, COL1) = NUM) Then
                    DG.Item(ROW1, COL1 + 1) = Cdec0(AMT)
                    Exit Do
                End If
                ROW1 += 1
                If ROW1 = 51 Then
                    COL1 += 2
                    ROW1 = 1
                End If
                i += 1
            Loop Until i > 999
        Next

    End Sub
    ''' <summary>
    ''' Recomputes every label from the grid, so it can be called again after any amount or the
    ''' limit changes.
    ''' </summary>
    Public Sub sum()
        ' The totals are added up inside the label text, so they must start from 0 on every call.
        Label_TOTAL.Text = 0
        Label_OVER.Text = 0
        Label_AMT.Text = 0
        Label5.Text = "OVER LIMIT>" & Label_SET.Text
        ' Cleared first so a repeat call does not add a second copy of every row.
        data_local.DataSortNUM.Rows.Clear()
        ' Stops before columns 41 and 42, so the over-limit list is not counted in its own totals.
        For Col As Integer = 1 To DG.Cols.Count - 3 Step +2
            For Row As Integer = 1 To DG.Rows.Count - 1
                If Cdec0(DG.Item(Row, Col + 1)) > Cdec0(Label_SET.Text) Then
                    DG.SetCellStyle(Row, Col + 1, "OVER")
                    ' Only the part above the limit is added, e.g. limit 1000 and amount 1500 adds
                    ' 500 to Label_OVER.
                    Label_OVER.Text = Cdec0(Label_OVER.Text) + (Cdec0(DG.Item(Row, Col + 1)) - Cdec0(Label_SET.Text))
                Else
                    DG.SetCellStyle(Row, Col + 1, "RUNAMT")
                End If
                Label_TOTAL.Text = Cdec0(Label_TOTAL.Text) + Cdec0(DG.Item(Row, Col + 1))

                data_local.DataSortNUM.AddDataSortNUMRow(DG.Item(Row, Col), Cdec0(DG.Item(Row, Col + 1)))

            Next

        Next
        ' Total minus over is the sum of all amounts, each capped at the limit. Labels are
        ' formatted last because the running sums above need plain numbers, e.g. 1234.5 shows as
        ' "1,234.50".
        Label_AMT.Text = Format(Cdec0(Label_TOTAL.Text) - Cdec0(Label_OVER.Text), "##,###,###,###.00")
        Label_OVER.Text = Format(Cdec0(Label_OVER.Text), "##,###,###,###.00")
        Label_TOTAL.Text = Format(Cdec0(Label_TOTAL.Text), "##,###,###,###.00")

        Dim Dt As New DataTable

        Dt = data_local.Tables("DataSortNUM")
        Dt.DefaultView.Sort = "จำนวนเงิน desc"
        ' ToTable copies the rows in the view's descending order, so the loop below reads the
        ' largest amounts first.
        Dt = Dt.DefaultView.ToTable

        ' Blanks the whole list first, so entries from an earlier, longer list do not stay on
        ' screen.
        For Row As Integer = 1 To DG.Rows.Count - 1
            DG.Item(Row, 41) = ""
            DG.Item(Row, 42) = ""

            DG.SetCellStyle(Row, 41, "LABEL1")
            DG.SetCellStyle(Row, 42, "RUNAMT1")
        Next
        Dim I As Integer = 0
        For I1 As Integer = 0 To Dt.Rows.Count - 1
            If Dt.Rows(I1).Item("จำนวนเงิน") > Cdec0(Label_SET.Text) Then
                I += 1
                DG.Item(I, 41) = Dt.Rows(I1).Item("ตัวเลข")
                DG.Item(I, 42) = Dt.Rows(I1).Item("จำนวนเงิน")
            End If
            ' The list ends at row 50, the same height as the number columns.
            If I = 50 Then
                Exit Sub
            End If
        Next


    End Sub
    ''' <summary>
    ''' The Static generator is made once and kept for all calls, so repeated calls give a
    ''' continuing sequence. Next returns values from Min up to Max − 1.
    ''' </summary>
    Public Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        Static Generator As System.Random = New System.Random()
        Return Generator.Next(Min, Max)
    End Function

    Private Sub Label_SET_Click(sender As Object, e As System.EventArgs) Handles Label_SET.Click
        Dim xSet As String
        xSet = InputBox("กำหนดวงเงิน", "กำหนดวงเงิน", Label_SET.Text)
        ' InputBox returns an empty string on Cancel, so the old limit stays.
        If xSet = "" Then
            Exit Sub
        End If
        ' Text that is not numeric is refused with a message, and sum is not rerun.
        If Not IsNumeric(xSet) Then
            MessageBox.Show("ตัวเลข หรือ เกินกำหนด", "กำหนดวงเงิน", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        Label_SET.Text = xSet
        Call sum()
    End Sub

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        ' PrintDocument margins are in hundredths of an inch.
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Landscape = True
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Left = 30
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Right = 60
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Top = 40
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Bottom = 70
        ' The page header is the form title, then tabs, then the current formatted total from
        ' Label_TOTAL.
        DG.PrintGrid(Me.Text, PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog, Me.Text & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ลบยอด>" & Label_TOTAL.Text, "")

    End Sub
End Class
