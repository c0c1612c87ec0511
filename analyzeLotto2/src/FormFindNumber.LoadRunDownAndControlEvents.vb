' Fills the form's ListView through AddNumBer from the shared data set data_local, then lets the
' user print, sort and copy that list. A search can start from Timer1, which copies เลขจาก and
' ประเภทจาก into TextBox1 and ComboBox1 before calling ButtonX1_Click, or from the keyboard, where
' Enter in TextBox1 moves to ComboBox1 and Enter there calls ButtonX1_Click. The three sort
' routines share one step: they clear the sorter and drop a trailing LightGreen item before
' sorting, and SortNum and SortID then call sumAll.
Partial Public Class FormFindNumber
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every row of table "Table" and sends a row on only when its เลข text is exactly one
    ''' character long and its ประเภท matches the literal. The progress bar maximum equals the row
    ''' count.
    ''' </summary>
    Public Sub LoadRunDown()
        PanelEx1.Text = "toto: " & TextBox1.Text & " ตารางระบบย่อยเลขเบิ้ล"
        Dim dataSet1 As DataSet = data_local
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = dataSet1.Tables("Table").Rows.Count
        For i As Integer = 0 To dataSet1.Tables("Table").Rows.Count - 1
            ' DoEvents runs at i = 0, 1000, 2000 and so on, so the form keeps repainting during
            ' long loads.
            If i Mod 1000 = 0 Then Application.DoEvents()
            ProgressBarX1.Value = i

            Dim ชื่อหวย As String = dataSet1.Tables("Table").Rows(i).Item("เลข").ToString
            Dim การใช้เงิน As String = ""
            Dim ทุน As Decimal = 0
            Dim ราคาขายถูก As Decimal = 0
            ' An empty ราคาทุน leaves ทุน at 0; any other value is converted to Decimal
            ' implicitly.
            If dataSet1.Tables("Table").Rows(i).Item("ราคาทุน").ToString <> "" Then ทุน = dataSet1.Tables("Table").Rows(i).Item("ราคาทุน")
            ' These GoTo jumps act as a continue, so a เลข such as "12" (length 2) is skipped.
            If dataSet1.Tables("Table").Rows(i).Item("เลข").ToString.Length <> 1 Then GoTo LinenextI
            If dataSet1.Tables("Table").Rows(i).Item("ประเภท").ToString <> "ประเภท788" Then GoTo LinenextI
            ' IsNumeric guards the CInt call, so a single non-digit character is skipped rather
            ' than throwing.
            If IsNumeric(ชื่อหวย) Then

                ' Columns 6, 8, 12, 2 and 3 are read by index. The last argument puts two spaces
                ' after เลข, but ราคาทุน, ราคาประ and เวลา are joined with no separator.
                Call AddNumBer(CInt(ชื่อหวย), ทุน, "ประเภท788", dataSet1.Tables("Table").Rows(i).Item(6).ToString, _
                                     dataSet1.Tables("Table").Rows(i).Item(8).ToString, dataSet1.Tables("Table").Rows(i).Item(12).ToString, _
                                     i, dataSet1.Tables("Table").Rows(i).Item(2).ToString, dataSet1.Tables("Table").Rows(i).Item(3).ToString, _
                                     dataSet1.Tables("Table").Rows(i).Item("เลข") & "  " & _
                                     dataSet1.Tables("Table").Rows(i).Item("ราคาทุน").ToString & _
                                     dataSet1.Tables("Table").Rows(i).Item("ราคาประ").ToString & _
                    dataSet1.Tables("Table").Rows(i).Item("เวลา").ToString)
            End If
LinenextI:
        Next
    End Sub

    ''' <summary>
    ''' Widens the columns only for the preview, then puts back 210 and 60 after PrintPreview
    ''' returns, so the on-screen layout is unchanged.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ListView1.Title = Me.Text & "  ข้อมูลวันที่ " & ComboBox1.Text & "  เลข:" & TextBox1.Text
        ListView1.Columns(0).Width = 500
        ListView1.Columns(1).Width = 90
        ListView1.Atto_กระดาษแนวนอน = False
        ListView1.PrintPreview()
        ListView1.Columns(0).Width = 210
        ListView1.Columns(1).Width = 60
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes the timer fire only once.
        Timer1.Enabled = False
        If เลขจาก <> "" Then
            TextBox1.Text = เลขจาก

            ' Any other ประเภทจาก value leaves the current ComboBox1 selection as it was.
            If ประเภทจาก = "ประเภท74" Then ComboBox1.SelectedIndex = 0
            If ประเภทจาก = "ประเภท788" Then ComboBox1.SelectedIndex = 1
            If ประเภทจาก = "ประเภท2DIGIT" Then ComboBox1.SelectedIndex = 2
            ButtonX1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TextBox1.SelectAll()
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyData = Keys.Enter Then ComboBox1.Focus()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object,
                          ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        If e.KeyData = Keys.Enter Then ButtonX1_Click(Nothing, Nothing)
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        SortNum(ListView1)
    End Sub
    ''' <summary>
    ''' With an empty list, Items(Count - 1) throws, and the empty Catch swallows it.
    ''' </summary>
    Public Sub SortNum(ByVal LV As System.Windows.Forms.ListView)
        ' Turn off ListViewItemSorter so we can change items.
        ListView1.ListViewItemSorter = Nothing
        Try
            If ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightGreen Then ListView1.Items(ListView1.Items.Count - 1).Remove()
        Catch ex As Exception

        End Try

        ' Sorts descending on column 3, or on column 4 when CheckBoxแถว is checked.
        Dim col As Integer = 3
        If CheckBoxแถว.Checked = True Then col = 4
        Dim column_header As ColumnHeader = LV.Columns(col)
        Dim sort_order As SortOrder = SortOrder.Descending
        LV.ListViewItemSorter = New ListViewComparer(col, sort_order)

        LV.Sort()
        sumAll()
    End Sub
    Public Sub SortID(ByVal LV As System.Windows.Forms.ListView)
        ' Turn off ListViewItemSorter so we can change items.
        ListView1.ListViewItemSorter = Nothing
        Try
            If ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightGreen Then ListView1.Items(ListView1.Items.Count - 1).Remove()
        Catch ex As Exception

        End Try
        ' With this option selected, no sort is applied, but sumAll still runs.
        If ComboBox_order.Text = "--วันที่และเวลา--" Then
        Else
            Dim col As Integer = 0
            Dim column_header As ColumnHeader = LV.Columns(col)
            Dim sort_order As SortOrder = SortOrder.Ascending
            LV.ListViewItemSorter = New ListViewComparer(col, sort_order)

            LV.Sort()
        End If
        sumAll()
    End Sub

    Public Sub Sorttime(ByVal LV As System.Windows.Forms.ListView)
        ' Turn off ListViewItemSorter so we can change items.
        ListView1.ListViewItemSorter = Nothing
        Try
            If ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightGreen Then ListView1.Items(ListView1.Items.Count - 1).Remove()
        Catch ex As Exception
        End Try
        ' Unlike SortNum and SortID, this routine shows message boxes and does not call sumAll; it
        ' sorts ascending on column 5.
        MessageBox.Show("ลบเรียบร้อย")


        Dim col As Integer = 5
        Dim column_header As ColumnHeader = LV.Columns(col)
        Dim sort_order As SortOrder = SortOrder.Ascending
        LV.ListViewItemSorter = New ListViewComparer(col, sort_order)

        LV.Sort()
        MessageBox.Show("เรียงลำดับ")
    End Sub

    Private Sub CheckBoxแผ่น_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxแผ่น.CheckedChanged
        ' Unchecking CheckBoxแผ่น also unchecks CheckBoxแถว, so SortNum then falls back to column
        ' 3.
        If CheckBoxแผ่น.Checked = True Then
            CheckBoxแถว.Enabled = True
        Else
            CheckBoxแถว.Enabled = False
            CheckBoxแถว.Checked = False
        End If
    End Sub
    
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' The confirmation box appears only after the copy call returns.
        CopyListViewToClipboardAll_PrintableListView(ListView1, 0)
        MessageBox.Show("จำนวนราคา หรือ คำตอบ ได้ถูก copy ไปยัง clipboard แล้ว ท่านสามรถ Paste (วาง Ctrl+V) ลงในที่ต่างๆได้เลย", _
                "คำแนะนำ", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
