' Shows a 100-cell grid of two-digit numbers ("00" to "99") with an amount beside each, marks
' amounts above a threshold, and totals them. Load lays out the grid, then RunArray copies the
' amounts from numberArr into it, then sum recalculates the totals. sum also fills a side list of
' the largest over-threshold numbers. sum runs again whenever the threshold in Label_SET is
' changed. Grid cells are addressed as (row, column) throughout.
Imports C1.Win.C1FlexGrid

Public Class Frm100X100
    ''' <summary>
    ''' Each item is indexed as (0) = number text and (1) = amount. Load reads this list once, so it
    ''' must be filled before the form loads.
    ''' </summary>
    Public numberArr As New ArrayList
    Private Sub Frm1000X1000_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'CLEAR FIELD 
        Label_TOTAL.Text = 0
        Label_OVER.Text = 0
        Label_AMT.Text = 0
        'SET FORMAT DG 
        Dim cs As CellStyle
        cs = DG.Styles.Add("Disp")
        cs.ForeColor = Color.Black
        cs.TextAlign = TextAlignEnum.CenterCenter

        cs = DG.Styles.Add("DispRight")
        cs.ForeColor = Color.Blue
        cs.TextAlign = TextAlignEnum.RightCenter

        cs = DG.Styles.Add("DispRightR")
        cs.ForeColor = Color.Blue
        cs.BackColor = Color.Coral
        cs.TextAlign = TextAlignEnum.RightCenter

        cs = DG.Styles.Add("DispGrid")
        cs.ForeColor = Color.Black
        cs.BackColor = Color.LavenderBlush
        cs.TextAlign = TextAlignEnum.CenterCenter


        cs = DG.Styles.Add("DispGridRight")
        cs.ForeColor = Color.Blue
        cs.BackColor = Color.LavenderBlush


        ' Columns alternate as number/amount pairs starting at column 1, so the narrow odd columns
        ' hold numbers and the wide even columns hold amounts.
        For i As Integer = 1 To DG.Cols.Count - 1 Step 2
            DG.Cols(i).Width = 40
            DG.Cols(i + 1).Width = 100
        Next

        For i As Integer = 1 To DG.Rows.Count - 1
            DG.Rows(i).Height = 28
        Next

        For i As Integer = 1 To DG.Cols.Count - 1 Step 2
            DG(0, i) = "เลข"
            DG(0, i + 1) = "ยอด"
        Next

        ' Columns 11 and 12 hold the over-threshold list that sum fills.
        For i As Integer = 1 To DG.Rows.Count - 1
            DG.SetCellStyle(i, 11, "DispGrid")
            DG.SetCellStyle(i, 12, "DispGridRight")
        Next
        Dim RowValue, cols As Integer
        Dim TempSTR As String
        RowValue = 1
        cols = 1
        ' The first index cycles through rows 1 to 20, and the second moves to the next column
        ' pair after every 20 numbers. For example, i = 25 lands in row 6 of columns 3 and 4, so
        ' the 100 numbers fill columns 1 to 10.
        For i As Integer = 0 To 99
            TempSTR = Format(i, "00")
            DG(cols, RowValue) = TempSTR
            DG(cols, RowValue + 1) = 0
            DG.SetCellStyle(cols, RowValue, "Disp")
            DG.SetCellStyle(cols, RowValue + 1, "DispRight")
            cols = cols + 1
            If cols = 21 Then
                RowValue = RowValue + 2
                cols = 1
            End If
        Next
        ' RunArray must run after the layout, because it finds each number by matching the text
        ' already written into the grid.
        RunArray()
        sum()
    End Sub

    Public Sub RunArray()
        Dim numstr, amt As String
        Dim numArr, cols As Integer
        Dim chk As Boolean

        ' The scan walks the cells in the same order as the layout loop. A number that matches no
        ' cell is skipped, and when a number appears twice the later amount overwrites the earlier
        ' one.
        For i = 0 To numberArr.Count - 1
            numstr = numberArr.Item(i)(0)
            amt = numberArr.Item(i)(1)

            numArr = 1
            cols = 1
            For j As Integer = 0 To 99
                chk = DG.Item(cols, numArr) = numstr
                If chk Then
                    DG.Item(cols, numArr + 1) = Cdec0(amt)
                    Exit For
                End If
                cols = cols + 1
                If cols = 21 Then
                    numArr = numArr + 2
                    cols = 1
                End If
            Next
        Next
    End Sub

    Public Sub sum()

        Label_TOTAL.Text = 0
        Label_OVER.Text = 0
        Label_AMT.Text = 0
        Me.Label5.Text = "จำนวนถูกรางวัลที่ " & Label_SET.Text

        data_local.DataSortNUM.Rows.Clear()

        ' The pair loop stops before the last two columns, so the over-threshold list is not
        ' counted.
        For col As Integer = 1 To DG.Cols.Count - 3 Step 2
            For cols As Integer = 1 To DG.Rows.Count - 1
                ' Only the part above the threshold is added to Label_OVER. With a threshold of
                ' 100, an amount of 150 adds 50. Label_AMT is then Label_TOTAL minus Label_OVER,
                ' which is the sum of the amounts capped at the threshold.
                If Cdec0(DG.Item(cols, col + 1)) > Cdec0(Label_SET.Text) Then
                    DG.SetCellStyle(cols, col + 1, "DispRightR")
                    Label_OVER.Text = Cdec0(Label_OVER.Text) + (Cdec0(DG.Item(cols, col + 1)) - Cdec0(Label_SET.Text))
                Else
                    DG.SetCellStyle(cols, col + 1, "DispRight")
                End If
                Label_TOTAL.Text = Cdec0(Label_TOTAL.Text) + Cdec0(DG.Item(cols, col + 1))
                data_local.DataSortNUM.AddDataSortNUMRow(DG.Item(cols, col), Cdec0(DG.Item(cols, col + 1)))
            Next
        Next

        ' With the "#,000.00" format, a value of 5 is shown as "005.00".
        Label_AMT.Text = Format(Cdec0(Label_TOTAL.Text) - Cdec0(Label_OVER.Text), "#,000.00")
        Label_OVER.Text = Format(Cdec0(Label_OVER.Text), "#,000.00")
        Label_TOTAL.Text = Format(Cdec0(Label_TOTAL.Text), "#,000.00")

        Dim dt As New DataTable

        dt = data_local.Tables("DataSortNUM")
        Dim dv As DataView
        dv = dt.DefaultView
        dv.Sort = " จำนวนเงิน DESC"
        ' ToTable copies the rows in the sorted order, so the loop below sees the largest amounts
        ' first.
        dt = dv.ToTable()
        For cols As Integer = 1 To DG.Rows.Count - 1
            DG.Item(cols, 11) = ""
            DG.Item(cols, 12) = ""
            DG.SetCellStyle(cols, 11, "DispGrid")
            DG.SetCellStyle(cols, 12, "DispGridRight")
        Next
        Dim countOver As Integer = 0
        For rc As Integer = 0 To dt.Rows.Count - 1
            If dt.Rows(rc).Item("จำนวนเงิน") > Cdec0(Label_SET.Text) Then
                countOver = countOver + 1
                DG.Item(countOver, 11) = dt.Rows(rc).Item("ตัวเลข")
                DG.Item(countOver, 12) = dt.Rows(rc).Item("จำนวนเงิน")
            End If

            ' The list is capped at 20 entries, which is the number of grid rows the layout uses.
            If countOver = 20 Then
                Exit For
            End If
        Next

    End Sub

    Public Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        Static Generator As System.Random = New System.Random()
        ' Random.Next excludes Max, so the result ranges from Min to Max - 1. The Static generator
        ' is created once and reused by later calls.
        Return Generator.Next(Min, Max)
    End Function

    Private Sub Label_SET_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_SET.Click
        Dim value_input As String = InputBox("ระบุยอดเฉลี่ย", "ระบุยอดเฉลี่ย", Label_SET.Text)
        ' An empty reply, which is also what InputBox returns on Cancel, leaves the threshold
        ' unchanged.
        If value_input = "" Then Exit Sub
        If Not IsNumeric(value_input) Then
            MessageBox.Show("ระบุเป็นตัวเลขเท่านั้น", "ชุดการแจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            Label_SET.Text = value_input
            sum()
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Landscape = False
        ' PrintDocument margins are measured in hundredths of an inch.
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Left = 50
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Right = 60
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Top = 50
        DG.PrintParameters.PrintDocument.DefaultPageSettings.Margins.Bottom = 70
        DG.PrintGrid(Me.Text, PrintGridFlags.ExtendLastCol Or PrintGridFlags.ShowPrintDialog, Me.Text & " จำนวนถูกรางวัลระหว่าง  " & Label_TOTAL.Text, "")
    End Sub
End Class
