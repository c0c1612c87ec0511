' Builds and shows a printed summary of the eight entry lists on this form. PrintALL reads
' percentage rates from the first DataSend row and applies each one to its matching total text
' box. From those amounts it derives the deduction, net and grand totals. It then lays the list
' views side by side as a grid of string rows, one row per position up to the longest list. Each
' grid row goes into data_local.Data_SEND_ALL_2 along with the totals and the first in_shop row,
' and a ReportAll_PER report bound to data_local is shown modally in FrmPrint.
Partial Public Class FrmTOPSendServerView

    Public Sub PrintALL(ByVal Snum As String)
        '--------------PrintALL---
        Dim db As DataSet = connect("select * from DataSend")
        ' Only the first DataSend row is read, so an empty table makes Rows(0) throw before
        ' anything is printed. The eight rates stay as Object values and are passed to the report
        ' unchanged.
        Dim CrossPrice As Object = db.Tables(0).Rows(0).Item("CrossPrice")
        Dim Tod1x As Object = db.Tables(0).Rows(0).Item("Tod1x")
        Dim Tod2x As Object = db.Tables(0).Rows(0).Item("Tod2x")
        Dim Tod3x As Object = db.Tables(0).Rows(0).Item("Tod3x")
        Dim Tod4x As Object = db.Tables(0).Rows(0).Item("Tod4x")
        Dim Tod5x As Object = db.Tables(0).Rows(0).Item("Tod5x")

        Dim TodRun1x As Object = db.Tables(0).Rows(0).Item("TodRun1x")
        Dim TodRun2x As Object = db.Tables(0).Rows(0).Item("TodRun2x")

        Dim Top1 As Object, badd1 As Object, add1 As Object, f1 As Object, r11 As Object, r21 As Object, r101 As Object, r111 As Object, r121 As Object, r131 As Object
        ' Each amount is a box total times its percentage rate, rounded to a whole number.
        ' Math.Round rounds halves to even, so a total of 1250 at rate 25 gives 312.5 and stores
        ' 312, while 1270 gives 317.5 and stores 318. A blank or non-numeric box makes CDec throw.
        Top1 = Math.Round(CDec(T2Up.Text) * CrossPrice / 100)
        badd1 = Math.Round(CDec(T2Down.Text) * Tod1x / 100)
        add1 = Math.Round(CDec(T3Up.Text) * Tod2x / 100)
        f1 = Math.Round(CDec(T3Down.Text) * Tod3x / 100)
        r11 = Math.Round(CDec(T3tod.Text) * Tod4x / 100)
        r21 = Math.Round(CDec(T2tod.Text) * Tod5x / 100)
        r131 = Math.Round(CDec(TrunUp.Text) * TodRun1x / 100)
        r121 = Math.Round(CDec(TrunDown.Text) * TodRun2x / 100)

        ' r101 groups the six two- and three-digit amounts and r111 the two run amounts. This
        ' pairing matches the split between T1 and TRUN below.
        r101 = Top1 + badd1 + add1 + f1 + r21 + r11
        r111 = r131 + r121

        ' rr1 and rr2 are the net for each group: the group total box minus its summed amounts.
        ' For example, T1 = 600 with amounts summing to 150 gives 450.
        Dim rr1 As Decimal = CDec(T1.Text) - r101, rr2 As Decimal = CDec(TRUN.Text) - r111

        ' JumlahTop is the gross of both groups and res2 the total deduction, so their difference
        ' is the net printed later.
        Dim JumlahTop As Decimal = CDec(T1.Text) + CDec(TRUN.Text)
        Dim res2 As Decimal = r101 + r111

        ' The table is emptied first so that rows from an earlier print do not reappear in this
        ' report.
        data_local.Data_SEND_ALL_2.Rows.Clear()
        Dim MyROW1 As Integer = 0
        Dim x1 As Integer, x2 As Integer, x3 As Integer
        Dim x_1 As Integer
        Dim y1 As Integer, y2 As Integer, y3 As Integer
        Dim y_1 As Integer, y_2 As Integer, y_3 As Integer

        ' Each count stops at the first item whose second column is blank. Filled items after a
        ' blank one are neither counted nor printed.
        For y1 = 0 To L2up.Items.Count - 1
            If L2up.Items(y1).SubItems(1).Text = "" Or L2up.Items(y1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyROW1 = MyROW1 + 1
            End If
        Next
        Dim MyROW2 As Integer = 0
        For y2 = 0 To L2down.Items.Count - 1
            If L2down.Items(y2).SubItems(1).Text = "" Or L2down.Items(y2).SubItems(1).Text = "" Then
                Exit For
            Else
                MyROW2 = MyROW2 + 1
            End If
        Next
        Dim MyROW3 As Integer = 0
        For y3 = 0 To L3up.Items.Count - 1
            If L3up.Items(y3).SubItems(1).Text = "" Or L3up.Items(y3).SubItems(1).Text = "" Then
                Exit For
            Else
                MyROW3 = MyROW3 + 1
            End If
        Next
        Dim MyROW4 As Integer = 0
        For y4 As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(y4).SubItems(1).Text = "" Or L3down.Items(y4).SubItems(1).Text = "" Then
                Exit For
            Else
                MyROW4 = MyROW4 + 1
            End If
        Next
        Dim MyROW5 As Integer = 0
        For y_1 = 0 To L2tod.Items.Count - 1
            If L2tod.Items(y_1).SubItems(1).Text = "" Or L2tod.Items(y_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyROW5 = MyROW5 + 1
            End If
        Next
        Dim MyROW6 As Integer = 0
        For y_2 = 0 To L3tod.Items.Count - 1
            If L3tod.Items(y_2).SubItems(1).Text = "" Or L3tod.Items(y_2).SubItems(1).Text = "" Then
                Exit For
            Else
                MyROW6 = MyROW6 + 1
            End If
        Next
        Dim MyROW7 As Integer = 0
        For y_3 = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(y_3).SubItems(1).Text = "" Or LrunUp.Items(y_3).SubItems(1).Text = "" Then
                Exit For
            Else
                MyROW7 = MyROW7 + 1
            End If
        Next
        Dim MyROW8 As Integer = 0
        For x1 = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(x1).SubItems(1).Text = "" Or LrunDown.Items(x1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyROW8 = MyROW8 + 1
            End If
        Next
        '</CalculateMyROW>
        x2 = MyROW1
        ' x2 is the length of the longest filled list. For example, counts of 3, 0 and 5 give 5
        ' grid rows, and the shorter lists leave their cells blank in the later rows.
        x2 = Math.Max(x2, MyROW2)
        x2 = Math.Max(x2, MyROW3)
        x2 = Math.Max(x2, MyROW4)
        x2 = Math.Max(x2, MyROW5)
        x2 = Math.Max(x2, MyROW6)
        x2 = Math.Max(x2, MyROW7)
        x2 = Math.Max(x2, MyROW8)

        '<SendMyList>
        Dim MyList As New ArrayList

        For x3 = 0 To x2 - 1
            ' Each row has 17 cells. Cell 0 holds the 1-based row number converted to text,
            ' followed by two cells (first and second column text) for each of the eight lists.
            Dim row1() As String = {x3 + 1, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            MyList.Add(row1)
        Next
        ' These fill loops stop at the same blank item as the counting loops, so only indexes
        ' below x2 are written into MyList. The cell pairs are L2up 1-2, L2down 3-4, L3up 5-6,
        ' L3down 7-8, L2tod 9-10, L3tod 11-12, LrunUp 13-14 and LrunDown 15-16.
        For x_1 = 0 To L2up.Items.Count - 1
            If L2up.Items(x_1).SubItems(1).Text = "" Or L2up.Items(x_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyList(x_1)(1) = L2up.Items(x_1).SubItems(0).Text
                MyList(x_1)(2) = L2up.Items(x_1).SubItems(1).Text
            End If
        Next
        For x_1 = 0 To L3up.Items.Count - 1
            If L3up.Items(x_1).SubItems(1).Text = "" Or L3up.Items(x_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyList(x_1)(5) = L3up.Items(x_1).SubItems(0).Text
                MyList(x_1)(6) = L3up.Items(x_1).SubItems(1).Text
            End If
        Next
        For x_1 = 0 To L2down.Items.Count - 1
            If L2down.Items(x_1).SubItems(1).Text = "" Or L2down.Items(x_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyList(x_1)(3) = L2down.Items(x_1).SubItems(0).Text
                MyList(x_1)(4) = L2down.Items(x_1).SubItems(1).Text
            End If
        Next
        For x_1 = 0 To L3down.Items.Count - 1
            If L3down.Items(x_1).SubItems(1).Text = "" Or L3down.Items(x_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyList(x_1)(7) = L3down.Items(x_1).SubItems(0).Text
                MyList(x_1)(8) = L3down.Items(x_1).SubItems(1).Text
            End If
        Next
        For x_1 = 0 To L2tod.Items.Count - 1
            If L2tod.Items(x_1).SubItems(1).Text = "" Or L2tod.Items(x_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyList(x_1)(9) = L2tod.Items(x_1).SubItems(0).Text
                MyList(x_1)(10) = L2tod.Items(x_1).SubItems(1).Text
            End If
        Next
        For x_1 = 0 To L3tod.Items.Count - 1
            If L3tod.Items(x_1).SubItems(1).Text = "" Or L3tod.Items(x_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyList(x_1)(11) = L3tod.Items(x_1).SubItems(0).Text
                MyList(x_1)(12) = L3tod.Items(x_1).SubItems(1).Text
            End If
        Next
        For x_1 = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(x_1).SubItems(1).Text = "" Or LrunUp.Items(x_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyList(x_1)(13) = LrunUp.Items(x_1).SubItems(0).Text
                MyList(x_1)(14) = LrunUp.Items(x_1).SubItems(1).Text
            End If
        Next
        For x_1 = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(x_1).SubItems(1).Text = "" Or LrunDown.Items(x_1).SubItems(1).Text = "" Then
                Exit For
            Else
                MyList(x_1)(15) = LrunDown.Items(x_1).SubItems(0).Text
                MyList(x_1)(16) = LrunDown.Items(x_1).SubItems(1).Text
            End If
        Next

        '</SendMyList>

        Dim ds As DataSet = connect("select * from in_shop limit 0,1")

        ' Snum is appended directly to the label, with no separator, and only when it is
        ' non-empty.
        Dim prnNO As String = "พิมพ์วันที่"
        If Snum <> "" Then
            prnNO = "พิมพ์วันที่" & Snum
        End If

        '<InsertData>
        For x3 = 0 To MyList.Count - 1
            ' The row's parameter order differs from the grid: cells 5-6 are passed before 3-4,
            ' and Tod5x comes before Tod4x and r21 before r11, so the rates line up with the T2tod
            ' and T3tod boxes. Every grid row carries the same shop fields, totals and deductions,
            ' and only the list cells vary. The third formatted figure equals rr1 + rr2.
            data_local.Data_SEND_ALL_2.AddData_SEND_ALL_2Row(prnNO, MyList(x3)(0), MyList(x3)(1), MyList(x3)(2), MyList(x3)(5), MyList(x3)(6), MyList(x3)(3), MyList(x3)(4), MyList(x3)(7), MyList(x3)(8), MyList(x3)(9), MyList(x3)(10), MyList(x3)(11), MyList(x3)(12), MyList(x3)(13), MyList(x3)(14), MyList(x3)(15), MyList(x3)(16),
                                                  T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text,
                                                  ds.Tables(0).Rows(0).Item("comName"), ds.Tables(0).Rows(0).Item("Bname"), ds.Tables(0).Rows(0).Item("ComTaxID"), ds.Tables(0).Rows(0).Item("drawDateThai"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), T1.Text, TRUN.Text, CrossPrice, Tod1x, Tod2x, Tod3x, Tod5x, Tod4x, TodRun1x, TodRun2x,
                                                  Top1, badd1, add1, f1, r21, r11, r131, r121, Format(r101, "N2"), Format(r111, "N2"), Format(CDec(T1.Text) + CDec(TRUN.Text) - CDec(r101) - CDec(r111), "N2"), Format(rr1, "N2"), Format(rr2, "N2"), Format(JumlahTop, "N2"), Format(res2, "N2"))
        Next

        '</InsertData>

        FrmPrint.Close()

        ' The report reads the whole data_local set filled above, and ShowDialog blocks until the
        ' viewer is closed.
        Dim Rp As New ReportAll_PER
        Rp.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = Rp
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub
End Class
