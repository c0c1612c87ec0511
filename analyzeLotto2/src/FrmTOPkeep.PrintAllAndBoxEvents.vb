' PrintALL builds a printable summary from eight list views: two-digit up/down, three-digit
' up/down, two- and three-digit tod, and run up/down. It keeps entries whose second column is
' neither "N/A" nor blank and packs them side by side into rows. It writes those rows into
' data_local.Data_SEND_ALL together with text box values and headings read from Group_Lotto, then
' shows them through ReportAll in FrmPrint. The other handlers move focus from the eight Keep
' boxes to Lno and turn clicks on several text boxes into function-key presses.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Imports System.Drawing.Printing
Imports analyze_Lotto2.LottoModule
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL()
        ' Clearing the shared table first keeps rows from an earlier print from being added to the
        ' new report.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim ds As DataSet
        Dim Rows As ArrayList
        Dim Report As ReportAll
        Dim i As Integer

        'หาจำนวนข้อมูลมากที่สุด
        Dim CountUp As Integer = 0
        Dim CountDown As Integer = 0
        Dim Count3up As Integer = 0
        Dim Count3down As Integer = 0
        Dim Count2tod As Integer = 0
        Dim Count3tod As Integer = 0
        Dim CountrunUp As Integer = 0
        Dim CountrunDown As Integer = 0


        ' Each of these eight loops counts one list's usable entries, meaning those whose second
        ' subitem is neither "N/A" nor empty. These counts decide how many report rows are needed.
        For i = 0 To L2up.Items.Count - 1

            If L2up.Items.Item(i).SubItems(1).Text = "N/A" Or L2up.Items.Item(i).SubItems(1).Text = "" Then

            Else
                CountUp += 1
            End If
        Next i

        For i = 0 To L2down.Items.Count - 1

            If L2down.Items.Item(i).SubItems(1).Text = "N/A" Or L2down.Items.Item(i).SubItems(1).Text = "" Then

            Else
                CountDown += 1
            End If
        Next i

        For i = 0 To L3up.Items.Count - 1

            If L3up.Items.Item(i).SubItems(1).Text = "N/A" Or L3up.Items.Item(i).SubItems(1).Text = "" Then

            Else
                Count3up += 1
            End If
        Next i

        For i = 0 To L3down.Items.Count - 1

            If L3down.Items.Item(i).SubItems(1).Text = "N/A" Or L3down.Items.Item(i).SubItems(1).Text = "" Then

            Else
                Count3down += 1
            End If
        Next i

        For i = 0 To L2tod.Items.Count - 1

            If L2tod.Items.Item(i).SubItems(1).Text = "N/A" Or L2tod.Items.Item(i).SubItems(1).Text = "" Then

            Else
                Count2tod += 1
            End If
        Next i

        For i = 0 To L3tod.Items.Count - 1

            If L3tod.Items.Item(i).SubItems(1).Text = "N/A" Or L3tod.Items.Item(i).SubItems(1).Text = "" Then

            Else
                Count3tod += 1
            End If
        Next i

        For i = 0 To LrunUp.Items.Count - 1

            If LrunUp.Items.Item(i).SubItems(1).Text = "N/A" Or LrunUp.Items.Item(i).SubItems(1).Text = "" Then

            Else
                CountrunUp += 1
            End If
        Next i

        For i = 0 To LrunDown.Items.Count - 1

            If LrunDown.Items.Item(i).SubItems(1).Text = "N/A" Or LrunDown.Items.Item(i).SubItems(1).Text = "" Then

            Else
                CountrunDown += 1
            End If
        Next i

        ' Countall is the largest of the eight counts, so every list fits in the row table. For
        ' example, counts of 5, 3 and 7 give 7 rows, and the shorter lists leave their cells as
        ' "".
        Dim Countall As Integer

        'หาจำนวนข้อมูลมากที่สุด
        Countall = CountUp
        Countall = Math.Max(Countall, CountDown)
        Countall = Math.Max(Countall, Count3up)
        Countall = Math.Max(Countall, Count3down)
        Countall = Math.Max(Countall, Count2tod)
        Countall = Math.Max(Countall, Count3tod)
        Countall = Math.Max(Countall, CountrunUp)
        Countall = Math.Max(Countall, CountrunDown)

        Rows = New ArrayList
        For i = 0 To Countall - 1
            ' Each row holds 17 strings. Index 0 is the row number i+1, converted to text, so the
            ' first row gets "1". Indices 1 to 16 hold a number and value pair for each list, in
            ' the order the loops below fill them.
            Dim columns() As String = {i + 1, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            Rows.Add(columns)
        Next i

        '2 ตัวบน
        Dim loop1, pointer As Integer
        ' pointer counts the entries skipped so far, so usable entries move up with no gaps. For
        ' example, if item 0 is usable, item 1 is "N/A" and item 2 is usable, item 2 lands in row
        ' 2-1=1. The target row never goes past this list's usable count, which Countall covers.
        pointer = 0
        For loop1 = 0 To L2up.Items.Count - 1
            If L2up.Items.Item(loop1).SubItems(1).Text = "N/A" Or L2up.Items.Item(loop1).SubItems(1).Text = "" Then
                pointer += 1
            Else
                ' Rows holds Objects, so indexing into the String array here relies on late
                ' binding.
                Rows(loop1 - pointer)(1) = L2up.Items.Item(loop1).SubItems(0).Text
                Rows(loop1 - pointer)(2) = L2up.Items.Item(loop1).SubItems(1).Text

            End If
        Next
        '2 ตัวล่าง
        pointer = 0
        For loop1 = 0 To L2down.Items.Count - 1
            If L2down.Items.Item(loop1).SubItems(1).Text = "N/A" Or L2down.Items.Item(loop1).SubItems(1).Text = "" Then
                pointer += 1
            Else

                Rows(loop1 - pointer)(3) = L2down.Items.Item(loop1).SubItems(0).Text
                Rows(loop1 - pointer)(4) = L2down.Items.Item(loop1).SubItems(1).Text
            End If
        Next
        '3 ตัวบน
        pointer = 0
        For loop1 = 0 To L3up.Items.Count - 1
            If L3up.Items.Item(loop1).SubItems(1).Text = "N/A" Or L3up.Items.Item(loop1).SubItems(1).Text = "" Then
                pointer += 1
            Else

                Rows(loop1 - pointer)(5) = L3up.Items.Item(loop1).SubItems(0).Text
                Rows(loop1 - pointer)(6) = L3up.Items.Item(loop1).SubItems(1).Text
            End If
        Next
        '3 ตัวล่าง
        pointer = 0
        For loop1 = 0 To L3down.Items.Count - 1
            If L3down.Items.Item(loop1).SubItems(1).Text = "N/A" Or L3down.Items.Item(loop1).SubItems(1).Text = "" Then
                pointer += 1
            Else

                Rows(loop1 - pointer)(7) = L3down.Items.Item(loop1).SubItems(0).Text
                Rows(loop1 - pointer)(8) = L3down.Items.Item(loop1).SubItems(1).Text
            End If
        Next
        '2 ตัวโต๊ด
        pointer = 0
        For loop1 = 0 To L2tod.Items.Count - 1
            If L2tod.Items.Item(loop1).SubItems(1).Text = "N/A" Or L2tod.Items.Item(loop1).SubItems(1).Text = "" Then
                pointer += 1
            Else

                Rows(loop1 - pointer)(9) = L2tod.Items.Item(loop1).SubItems(0).Text
                Rows(loop1 - pointer)(10) = L2tod.Items.Item(loop1).SubItems(1).Text
            End If
        Next
        '3 ตัวโต๊ด
        pointer = 0
        For loop1 = 0 To L3tod.Items.Count - 1
            If L3tod.Items.Item(loop1).SubItems(1).Text = "N/A" Or L3tod.Items.Item(loop1).SubItems(1).Text = "" Then
                pointer += 1
            Else

                Rows(loop1 - pointer)(11) = L3tod.Items.Item(loop1).SubItems(0).Text
                Rows(loop1 - pointer)(12) = L3tod.Items.Item(loop1).SubItems(1).Text
            End If
        Next
        'ลอยบน
        pointer = 0
        For loop1 = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items.Item(loop1).SubItems(1).Text = "N/A" Or LrunUp.Items.Item(loop1).SubItems(1).Text = "" Then
                pointer += 1
            Else

                Rows(loop1 - pointer)(13) = LrunUp.Items.Item(loop1).SubItems(0).Text
                Rows(loop1 - pointer)(14) = LrunUp.Items.Item(loop1).SubItems(1).Text
            End If
        Next
        'ลอยล่าง
        pointer = 0
        For loop1 = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items.Item(loop1).SubItems(1).Text = "N/A" Or LrunDown.Items.Item(loop1).SubItems(1).Text = "" Then
                pointer += 1
            Else

                Rows(loop1 - pointer)(15) = LrunDown.Items.Item(loop1).SubItems(0).Text
                Rows(loop1 - pointer)(16) = LrunDown.Items.Item(loop1).SubItems(1).Text
            End If
        Next

        ' Only the first row of Group_Lotto is used, for the head1 to head4 fields. If the query
        ' returns no rows, reading Rows(0) throws an exception.
        ds = connect("SELECT * FROM  Group_Lotto")



        For i = 0 To Rows.Count - 1
            ' The arguments do not follow the column order of Rows. After columns 1-2 come 5-6
            ' (three-digit up) and then 3-4 (two-digit down). Each row also repeats the same eight
            ' total text boxes, the four headings, today's date twice, and T1 and TRUN. The first
            ' argument is a fixed label for every row.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("คู่ตัวอย่าง", Rows(i)(0), Rows(i)(1), Rows(i)(2), Rows(i)(5), Rows(i)(6), Rows(i)(3), Rows(i)(4), Rows(i)(7), Rows(i)(8), Rows(i)(9), Rows(i)(10), Rows(i)(11), Rows(i)(12), Rows(i)(13), Rows(i)(14), Rows(i)(15), Rows(i)(16), Me.T2Up.Text, Me.T3Up.Text, Me.T2Down.Text, Me.T3Down.Text, Me.T2tod.Text, Me.T3tod.Text, Me.TrunUp.Text, Me.TrunDown.Text, ds.Tables(0).Rows(0)("head1"), ds.Tables(0).Rows(0)("head2"), ds.Tables(0).Rows(0)("head3"), ds.Tables(0).Rows(0)("head4"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "dd/MM/yyyy"), Me.T1.Text, Me.TRUN.Text)
        Next i

        ' FrmPrint is closed before it is reused, since ShowDialog cannot be called on a form that
        ' is already visible.
        FrmPrint.Close()
        Report = New ReportAll
        ' The report is bound to the whole data_local dataset, so it reads the Data_SEND_ALL rows
        ' filled above.
        Report.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = Report
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' The viewer opens modally, so PrintALL returns only after the user closes the print
        ' window.
        FrmPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' When any of the eight Keep boxes gets focus, focus moves straight to Lno, so these boxes
    ''' cannot be typed into by tabbing or clicking.
    ''' </summary>
    Private Sub GFO(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeepRunUp.GotFocus, KeepRunDown.GotFocus, Keep3tod.GotFocus, Keep2tod.GotFocus, Keep3Down.GotFocus, Keep2Down.GotFocus, Keep3Up.GotFocus, Keep2Up.GotFocus
        Lno.Focus()
    End Sub

    Private Sub TextBoxX18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX18.MouseClick
        ' Clicking this box sends an F7 keystroke to the active window, the same as the user
        ' pressing F7.
        SendKeys.Send("{F7}")
    End Sub

    Private Sub TextBoxX18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX18.TextChanged

    End Sub

    ''' <summary>
    ''' A click here sends F9 in the same way; TextBoxX2 sends F10 and TextBoxX3 sends F11 below.
    ''' </summary>
    Private Sub TextBoxX1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX1.MouseClick
        SendKeys.Send("{F9}")
    End Sub

    Private Sub TextBoxX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub

    Private Sub TextBoxX2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX2.MouseClick
        SendKeys.Send("{F10}")
    End Sub

    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX2.TextChanged

    End Sub

    Private Sub TextBoxX3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX3.MouseClick
        SendKeys.Send("{F11}")
    End Sub

    Private Sub TextBoxX3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX3.TextChanged

    End Sub

    Private Sub TextBoxX19_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX19.MouseClick
        ' The click is turned into an F8 keystroke.
        SendKeys.Send("{F8}")
    End Sub

    Private Sub TextBoxX19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX19.TextChanged

    End Sub

    ''' <summary>
    ''' The Tick handler has an empty body, so Timer2 ticks do nothing in this handler.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
    End Sub

End Class
