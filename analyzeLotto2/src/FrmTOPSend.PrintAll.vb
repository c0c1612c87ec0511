' Builds and shows one combined printout of eight entry lists on the form. PrintALL counts the
' leading filled entries of each list and sizes a grid of numbered rows to the longest list. It
' copies each list's two columns into that list's own pair of slots, then appends one row per grid
' line to the Data_SEND_ALL table, together with the totals, header fields from Head_tob and the
' current date and time. The filled dataset feeds a ReportAll report, which is shown modally in
' FrmPrint's viewer. A separate focus handler moves focus from the Keep controls to Lno.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL()
        ' Rows are only appended further down, so clearing here keeps rows from an earlier print
        ' out of this report.
        data_local.Data_SEND_ALL.Rows.Clear()

        Dim Index As Integer
        Dim I2up As Integer = 0
        ' Each counting loop counts only the consecutive entries from the top whose second column
        ' is non-empty. An entry after the first blank one is neither counted nor printed, because
        ' the copy loops below stop at the same point.
        For index2 As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(index2).SubItems(1).Text = "" Or L2up.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                I2up += 1
            End If
        Next
        Dim I2down As Integer = 0
        For index2 As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(index2).SubItems(1).Text = "" Or L2down.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                I2down += 1
            End If
        Next
        Dim I3up As Integer = 0
        For index2 As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(index2).SubItems(1).Text = "" Or L3up.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                I3up += 1
            End If
        Next
        Dim I3down As Integer = 0
        For index2 As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(index2).SubItems(1).Text = "" Or L3down.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                I3down += 1
            End If
        Next
        Dim I2tod As Integer = 0
        For index2 As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(index2).SubItems(1).Text = "" Or L2tod.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                I2tod += 1
            End If
        Next
        Dim I3tod As Integer = 0
        For index2 As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(index2).SubItems(1).Text = "" Or L3tod.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                I3tod += 1
            End If
        Next
        Dim Irun As Integer = 0
        For index2 As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(index2).SubItems(1).Text = "" Or LrunUp.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                Irun += 1
            End If
        Next

        Dim IrunDown As Integer = 0
        For index2 As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(index2).SubItems(1).Text = "" Or LrunDown.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                IrunDown += 1
            End If
        Next
        ' Index is the longest of the eight counts. For example, 3 filled 2-up entries and 5
        ' filled 3-up entries give 5 rows, and rows 4 and 5 stay blank in the 2-up slots. If every
        ' list is empty, Index is 0 and the report gets no detail rows.
        Index = I2up
        Index = Math.Max(Index, I2down)
        Index = Math.Max(Index, I3up)
        Index = Math.Max(Index, I3down)
        Index = Math.Max(Index, I2tod)
        Index = Math.Max(Index, I3tod)

        Index = Math.Max(Index, Irun)

        Index = Math.Max(Index, IrunDown)
        Dim arr As New ArrayList

        For I As Integer = 0 To Index - 1
            ' Slot 0 holds the 1-based row number, converted to text. Slots 1 to 16 form eight
            ' pairs, one per list, holding an entry's first and second column. They start empty so
            ' that shorter lists print blanks.
            Dim arr2() As String = New String() {I + 1, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            arr.Add(arr2)
        Next
        ' Each copy loop stops at the same blank entry as its counting loop, so index2 stays below
        ' Index and arr(index2) always exists. Each list writes only its own pair of slots, so the
        ' order of these loops does not matter.
        For index2 As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(index2).SubItems(1).Text = "" Or L2up.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                arr(index2)(1) = L2up.Items(index2).SubItems(0).Text
                arr(index2)(2) = L2up.Items(index2).SubItems(1).Text
            End If
        Next

        For index2 As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(index2).SubItems(1).Text = "" Or L3up.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                arr(index2)(5) = L3up.Items(index2).SubItems(0).Text
                arr(index2)(6) = L3up.Items(index2).SubItems(1).Text
            End If
        Next

        For index2 As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(index2).SubItems(1).Text = "" Or L2down.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                arr(index2)(3) = L2down.Items(index2).SubItems(0).Text
                arr(index2)(4) = L2down.Items(index2).SubItems(1).Text
            End If
        Next

        For index2 As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(index2).SubItems(1).Text = "" Or L3down.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                arr(index2)(7) = L3down.Items(index2).SubItems(0).Text
                arr(index2)(8) = L3down.Items(index2).SubItems(1).Text
            End If
        Next

        For index2 As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(index2).SubItems(1).Text = "" Or L2tod.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                arr(index2)(9) = L2tod.Items(index2).SubItems(0).Text
                arr(index2)(10) = L2tod.Items(index2).SubItems(1).Text
            End If
        Next

        For index2 As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(index2).SubItems(1).Text = "" Or L3tod.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                arr(index2)(11) = L3tod.Items(index2).SubItems(0).Text
                arr(index2)(12) = L3tod.Items(index2).SubItems(1).Text
            End If
        Next

        For index2 As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(index2).SubItems(1).Text = "" Or LrunUp.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                arr(index2)(13) = LrunUp.Items(index2).SubItems(0).Text
                arr(index2)(14) = LrunUp.Items(index2).SubItems(1).Text
            End If
        Next

        For index2 As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(index2).SubItems(1).Text = "" Or LrunDown.Items(index2).SubItems(1).Text = "" Then
                Exit For
            Else
                arr(index2)(15) = LrunDown.Items(index2).SubItems(0).Text
                arr(index2)(16) = LrunDown.Items(index2).SubItems(1).Text
            End If
        Next

        ' Only the first row of the first returned table is read, once for every grid row.
        ' Head_tob must therefore return at least one row whenever any list has entries.
        Dim ds2 As DataSet = connect("select * from Head_tob")



        For I As Integer = 0 To arr.Count - 1

            ' The slots are passed as 1,2,5,6,3,4, so the row's column order is 2 up, 3 up, 2
            ' down, 3 down, which differs from the slot order. The totals, header fields, date and
            ' time are repeated on every row.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("", arr(I)(0), arr(I)(1), arr(I)(2), arr(I)(5), arr(I)(6), arr(I)(3), arr(I)(4), arr(I)(7), arr(I)(8), arr(I)(9), arr(I)(10), arr(I)(11), arr(I)(12), arr(I)(13), arr(I)(14), arr(I)(15), arr(I)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, ds2.Tables(0).Rows(0)("Sblank1"), ds2.Tables(0).Rows(0)("Stitle"), ds2.Tables(0).Rows(0)("Sname"), ds2.Tables(0).Rows(0)("top"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "h:mm:ss tt"), T1.Text, TRUN.Text)
        Next
        ' Closing first lets the viewer be given a fresh report before the form is shown again.
        ' ShowDialog then blocks until the user closes the print form.
        FrmPrint.Close()

        Dim rep As New ReportAll

        ' The report takes the whole dataset, so Data_SEND_ALL must already be filled when this
        ' call is made.
        rep.SetDataSource(data_local)

        FrmPrint.CrystalReportViewer1.ReportSource = rep

        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub



    ''' <summary>
    ''' Any Keep control that gains focus hands it straight to Lno, so none of these controls keeps
    ''' keyboard focus.
    ''' </summary>
    Private Sub GFO(ByVal sender As Object, ByVal e As System.EventArgs) Handles Keep2Up.GotFocus, Keep2Down.GotFocus, Keep3Down.GotFocus, Keep2tod.GotFocus, Keep3tod.GotFocus, KeepRunUp.GotFocus, KeepRunDown.GotFocus, Keep3Up.GotFocus
        Me.Lno.Focus()
    End Sub
    Private Sub TextBoxX18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX18.TextChanged

    End Sub
End Class
