''' <summary>
''' A Windows form that lays out every four-digit number from 0000 to 9999 in a grid, beside a bet
''' amount for each one. Number and bet columns alternate, with 500 rows per column pair. On load
''' the form builds the cell styles, sizes the grid for the screen and fills in the numbers. It then
''' copies the amounts from numberArr into the grid with RunArray and calls sum. sum totals the
''' bets, marks every amount above the per-number limit held in Label_SET, and lists the largest
''' over-limit numbers in the two columns at 41 and 42.
''' </summary>
Public Class Frm10000X10000
    ''' <summary>
    ''' Each element is indexed as (0) for the number text and (1) for the amount. It must be filled
    ''' before the form loads, because Load is the only place RunArray is called.
    ''' </summary>
    Public numberArr As New ArrayList

    Private Sub Frm1000X1000_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label_TOTAL.Text = 0
        Label_OVER.Text = 0
        Label_AMT.Text = 0
        Dim i As Integer
        Dim R1 As Integer, R2 As Integer, numi As Integer
        Dim mystyle As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add("mystyle")
        mystyle.ForeColor = Color.Black
        mystyle.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        Dim mystyle2 As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add("mystyle2")
        mystyle2.ForeColor = Color.Blue
        mystyle2.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter

        Dim over As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add("over")
        over.ForeColor = Color.Blue
        over.BackColor = Color.Coral
        over.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter

        Dim NUM As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add("NUM")
        NUM.ForeColor = Color.Black
        NUM.BackColor = Color.LavenderBlush
        NUM.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter

        Dim AMT As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add("AMT")
        AMT.ForeColor = Color.Blue
        AMT.BackColor = Color.LavenderBlush

        ' The branches are tested in order, so a 1366x768 screen takes this first branch and never
        ' reaches the Height = 768 case further down. Each branch sets odd columns (numbers) and
        ' even columns (bets) to different widths, and shrinks row height and font to fit the
        ' screen.
        If System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width = 1366 Or System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width = 1360 Then
            For R1 = 1 To DG.Cols.Count - 1 Step 2
                DG.Cols(R1).Width = 22
                DG.Cols(R1 + 1).Width = 39
            Next

            For R2 = 1 To DG.Rows.Count - 1
                DG.Rows(R2).Height = 12
            Next
            DG.Font = New Font("Tahoma", 6.5)
            Label1.Location = New Point(1230, 20)
        ElseIf System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width = 1440 And System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height = 900 Then
            For R1 = 1 To DG.Cols.Count - 1 Step 2
                DG.Cols(R1).Width = 25
                DG.Cols(R1 + 1).Width = 40
            Next

            For R2 = 1 To DG.Rows.Count - 1
                DG.Rows(R2).Height = 15
            Next
            DG.Font = New Font("Tahoma", 8)
            Label1.Location = New Point(1310, 20)
        ElseIf System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width = 1600 And System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height = 900 Then
            For R1 = 1 To DG.Cols.Count - 1 Step 2
                DG.Cols(R1).Width = 29
                DG.Cols(R1 + 1).Width = 44
            Next

            For R2 = 1 To DG.Rows.Count - 1
                DG.Rows(R2).Height = 15
            Next
            DG.Font = New Font("Tahoma", 8)
            Label1.Location = New Point(1470, 20)
        ElseIf System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width > 1600 And System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height > 900 Then
            For R1 = 1 To DG.Cols.Count - 1 Step 2
                DG.Cols(R1).Width = 31
                DG.Cols(R1 + 1).Width = 50
            Next

            For R2 = 1 To DG.Rows.Count - 1
                DG.Rows(R2).Height = 18
            Next
            DG.Font = New Font("Tahoma", 10)

            Label1.Location = New Point(1630, 20)
        ElseIf System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height = 768 Then
            For R1 = 1 To DG.Cols.Count - 1 Step 2
                DG.Cols(R1).Width = 18
                DG.Cols(R1 + 1).Width = 27
            Next

            For R2 = 1 To DG.Rows.Count - 1
                DG.Rows(R2).Height = 12
            Next
            DG.Font = New Font("Tahoma", 6)
            Label1.Location = New Point(910, 20)
        ElseIf System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height = 1024 Then
            For R1 = 1 To DG.Cols.Count - 1 Step 2
                DG.Cols(R1).Width = 22
                DG.Cols(R1 + 1).Width = 35
            Next

            For R2 = 1 To DG.Rows.Count - 1
                DG.Rows(R2).Height = 17
            Next
            DG.Font = New Font("Tahoma", 7.8)
            Label1.Location = New Point(1150, 20)
        Else
            For R1 = 1 To DG.Cols.Count - 1 Step 2
                DG.Cols(R1).Width = 23
                DG.Cols(R1 + 1).Width = 33
            Next

            For R2 = 1 To DG.Rows.Count - 1
                DG.Rows(R2).Height = 11
            Next
            DG.Font = New Font("Tahoma", 6)
            Label1.Location = New Point(1130, 20)
        End If

        For R1 = 1 To DG.Cols.Count - 1 Step 2
            ' Row 0 is the header row, so data rows start at 1.
            DG.Item(0, R1) = "NUMBER"
            DG.Item(0, R1 + 1) = "BET (x)"
        Next
        For R2 = 1 To DG.Rows.Count - 1
            ' Columns 41 and 42 are not number/bet pairs from the fill loop below; sum writes its
            ' over-limit ranking into them.
            DG.SetCellStyle(R2, 41, "NUM")
            DG.SetCellStyle(R2, 42, "AMT")
        Next
        numi = 1
        R2 = 1
        ' The value R1 is placed at column 1 + 2*(R1 \ 500) and row R1 mod 500 + 1. For example,
        ' 1234 lands in column 5, row 235, and its bet goes in column 6.
        For R1 = 0 To 9999
            DG.Item(R2, numi) = Format(R1, "0000")
            DG.Item(R2, numi + 1) = 0
            DG.SetCellStyle(R2, numi, "mystyle")
            DG.SetCellStyle(R2, numi + 1, "mystyle2")

            R2 += 1
            If R2 = 501 Then
                numi += 2
                R2 = 1
            End If
        Next
        RunArray()
        With Me
            .WindowState = FormWindowState.Maximized
        End With
        sum()
    End Sub
    Public Sub RunArray()
        Dim cnt As Integer = 0
        Dim N, R1, R2 As Integer
        Dim numstr, amt As String
        ' Each entry is found by a linear scan that walks the grid in the same order the fill loop
        ' used. The text must match the four-digit "0000" format exactly. An entry with no match
        ' is dropped, and a later duplicate overwrites an earlier amount.
        For N = 0 To numberArr.Count - 1
            numstr = numberArr(N)(0)
            amt = numberArr(N)(1)

            R2 = 1
            R1 = 1
            For cnt = 0 To 9999
                If DG.Item(R1, R2) = numstr Then

                    DG.Item(R1, R2 + 1) = Cdec0(amt)
                    Exit For
                End If

                R1 += 1
                If R1 = 501 Then
                    R2 += 2
                    R1 = 1
                End If
            Next
        Next
    End Sub
    Public Sub sum()
        Label_TOTAL.Text = 0
        Label_OVER.Text = 0
        Label_AMT.Text = 0
        Label5.Text = ("ตัวละ ") & Label_SET.Text
        data_local.DataSortNUM.Rows.Clear()
        ' The upper bound Cols.Count - 3 leaves the final column pair out of the scan, so the
        ' ranking columns are not summed. The labels act as running accumulators, with their text
        ' parsed back through Cdec0 on each cell.
        For C = 1 To DG.Cols.Count - 3 Step 2
            For R = 1 To DG.Rows.Count - 1
                ' With a limit of 100 and a bet of 150, the cell is styled "over", 50 is added to
                ' the over total and 150 to the grand total. Label_AMT then ends up as total minus
                ' over.
                If Cdec0(DG.Item(R, (C + 1))) > Cdec0(Label_SET.Text) Then
                    DG.SetCellStyle(R, (C + 1), "over")
                    Label_OVER.Text = Cdec0(Label_OVER.Text) + (Cdec0(DG.Item(R, (C + 1))) - Cdec0(Label_SET.Text))
                Else
                    DG.SetCellStyle(R, (C + 1), "mystyle2")
                End If
                Label_TOTAL.Text = Cdec0(Label_TOTAL.Text) + Cdec0(DG.Item(R, (C + 1)))
                ' Every number is added to DataSortNUM, which was cleared above, so repeated calls
                ' never pile up rows.
                data_local.DataSortNUM.AddDataSortNUMRow(DG.Item(R, C), Cdec0(DG.Item(R, C + 1)))
            Next
        Next
        ' The custom "#,###" format shows zero as an empty string.
        Label_AMT.Text = Format(Cdec0(Label_TOTAL.Text) - Cdec0(Label_OVER.Text), "#,###")
        Label_OVER.Text = Format(Cdec0(Label_OVER.Text), "#,###")
        Label_TOTAL.Text = Format(Cdec0(Label_TOTAL.Text), "#,###")

        Dim i As Integer = 0
        Dim DataTable1 As New DataTable
        Dim DataView1 As DataView
        DataTable1 = data_local.Tables("DataSortNUM")
        DataView1 = DataTable1.DefaultView
        DataView1.Sort = "จำนวนเงิน DESC"
        ' ToTable gives a copy in descending amount order, so the ranking below is read largest
        ' first.
        DataTable1 = DataView1.ToTable
        ' The ranking columns are cleared first, so a higher limit does not leave stale rows from
        ' an earlier call.
        For R2 = 1 To DG.Rows.Count - 1
            DG.Item(R2, 41) = ""
            DG.Item(R2, 42) = ""
            DG.SetCellStyle(R2, 41, "NUM")
            DG.SetCellStyle(R2, 42, "AMT")
        Next

        i = 0
        For N = 0 To DataTable1.Rows.Count - 1
            ' Only amounts above the limit are listed. The i = 500 check stops the list when the
            ' rows run out.
            If DataTable1.Rows(N)("จำนวนเงิน") > Cdec0(Label_SET.Text) Then
                i += 1
                DG.Item(i, 41) = DataTable1.Rows(N)("ตัวเลข")
                DG.Item(i, 42) = DataTable1.Rows(N)("จำนวนเงิน")
            End If
            If i = 500 Then
                Exit For
            End If
        Next
    End Sub
    Public Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        ' The Static generator is created once and reused, so calls close together do not repeat
        ' the same seed. Next excludes Max, so the result runs from Min up to Max - 1.
        Static Generator As Random = New Random
        Return Generator.Next(Min, Max)
    End Function

    Private Sub Label_SET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_SET.Click
        Dim results As String
        results = (InputBox("ใส่ตัวละ .....", "ใส่ตัวละ .....", Label_SET.Text))
        ' A cancelled InputBox also returns an empty string, so cancelling leaves the limit
        ' unchanged.
        If results = "" Then
            Exit Sub
        ElseIf Not (IsNumeric(results)) Then
            MessageBox.Show(("ใส่เลขตัวละ ไม่ถูกต้อง ลองใหม่อีกครั้ง"), ("ผิึดพลาด"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The limit is stored only as label text, and sum re-parses it, so every total and style
        ' is recomputed against the new value.
        Label_SET.Text = results
        sum()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' PageSettings margins are measured in hundredths of an inch.
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Landscape = True
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Left = 30
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Right = 60
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Top = 40
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Bottom = 70
        ' The page footer shows Label_TOTAL as sum last formatted it.
        DG.PrintGrid(Me.Text, C1.Win.C1FlexGrid.PrintGridFlags.FitToPageWidth Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog, Me.Text + "  ผลรวม = " & Label_TOTAL.Text, "")
    End Sub
End Class
