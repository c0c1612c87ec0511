' Builds and shows a printed summary from this form's totals and eight list views. It first reads
' percentage settings and shop details from the database and takes a truncated percentage share of
' each total typed into the form. It then packs the kept entries of each list (those whose second
' column is neither "x" nor empty) side by side into numbered rows. Those rows, together with the
' totals, shares and remainders, are loaded into data_local.Data_SEND_ALL_2. That table feeds one
' of two Crystal reports shown in FrmPrint, which prints automatically when the stored PrintName
' is "AUTO".
Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL(ByVal Snum As String)

        ' Only the first row of SET_NUM_PER is used, so an empty table throws here. Columns do not
        ' map to variables by name: T3DownPer reads TrunTOTAL, TrunUpPer reads T3TOTAL and
        ' TrunDownPer reads T2TOTAL.
        Dim DAPrint As DataSet = connect("SELECT T1NUM,T2NUM,T2toD,T3NUM,T3toD,T3TOTAL,T2TOTAL,TrunTOTAL,PrintName FROM SET_NUM_PER")
        Dim Count As Integer
        Dim T2UpPer As Object = DAPrint.Tables(0).Rows(0)("T1NUM")
        Dim T2DownPer As Object = DAPrint.Tables(0).Rows(0)("T2NUM")
        Dim T3UpPer As Object = DAPrint.Tables(0).Rows(0)("T3NUM")
        Dim T3DownPer As Object = DAPrint.Tables(0).Rows(0)("TrunTOTAL")
        Dim T3toDPer As Object = DAPrint.Tables(0).Rows(0)("T3toD")
        Dim T2toDPer As Object = DAPrint.Tables(0).Rows(0)("T2toD")

        Dim TrunUpPer As Object = DAPrint.Tables(0).Rows(0)("T3TOTAL")
        Dim TrunDownPer As Object = DAPrint.Tables(0).Rows(0)("T2TOTAL")


        ' Each share is the text box total times its percentage over 100, truncated toward zero.
        ' For example, T2Up "1234" at 10 gives 123.4, which becomes 123. Non-numeric text makes
        ' CDec throw.
        Dim T2Upint As Object = Math.Truncate((CDec(T2Up.Text) * T2UpPer) / 100)
        Dim T2Downint As Object = Math.Truncate((CDec(T2Down.Text) * T2DownPer) / 100)
        Dim T3Upint As Object = Math.Truncate((CDec(T3Up.Text) * T3UpPer) / 100)
        Dim T3Downint As Object = Math.Truncate((CDec(T3Down.Text) * T3DownPer) / 100)
        Dim T3todint As Object = Math.Truncate((CDec(T3tod.Text) * T3toDPer) / 100)
        Dim T2todint As Object = Math.Truncate((CDec(T2tod.Text) * T2toDPer) / 100)
        Dim TrunUp1 As Object = Math.Truncate((CDec(TrunUp.Text) * TrunUpPer) / 100)
        Dim TrunDown1 As Object = Math.Truncate((CDec(TrunDown.Text) * TrunDownPer) / 100)

        ' Number shares and run shares are summed separately, so each can be subtracted from its
        ' own total (T1 or TRUN) below.
        Dim TotalNUM As Object = T2Upint + T2Downint + T3Upint + T3Downint + T2todint + T3todint
        Dim TotalRUN As Object = TrunUp1 + TrunDown1

        ' This is what remains of each total after its shares are taken. With T1 = 1000 and
        ' TotalNUM = 350, sbRest1 is 650.
        Dim sbRest1 As Decimal = CDec(T1.Text) - TotalNUM
        Dim sbRest2 As Decimal = CDec(TRUN.Text) - TotalRUN
        Dim Giveon As Decimal
        Giveon = CDec(T1.Text) + CDec(TRUN.Text)

        Dim SENDALL As Decimal
        SENDALL = TotalNUM + TotalRUN
        ' The table is cleared first so that repeated calls do not add rows to the previous
        ' printout.
        data_local.Data_SEND_ALL_2.Rows.Clear()
        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Count3 As Integer
        Dim Count4 As Integer
        Dim Count5 As Integer
        Dim Count6 As Integer
        Dim Count7 As Integer
        Dim Count8 As Integer
        ' Each loop counts the items that will be printed, skipping those whose second column is
        ' "x" or empty.
        For I As Integer = 0 To L2up.Items.Count - 1
            If (L2up.Items(I).SubItems(1).Text = "x" Or L2up.Items(I).SubItems(1).Text = "") Then
            Else
                Count1 = Count1 + 1
            End If
        Next

        For I As Integer = 0 To L2down.Items.Count - 1
            If (L2down.Items(I).SubItems(1).Text = "x" Or L2down.Items(I).SubItems(1).Text = "") Then
            Else
                Count2 = Count2 + 1
            End If
        Next

        For I As Integer = 0 To L3up.Items.Count - 1
            If (L3up.Items(I).SubItems(1).Text = "x" Or L3up.Items(I).SubItems(1).Text = "") Then
            Else
                Count3 = Count3 + 1
            End If
        Next

        For I As Integer = 0 To L3down.Items.Count - 1
            If (L3down.Items(I).SubItems(1).Text = "x" Or L3down.Items(I).SubItems(1).Text = "") Then
            Else
                Count4 = Count4 + 1
            End If
        Next

        For I As Integer = 0 To L2tod.Items.Count - 1
            If (L2tod.Items(I).SubItems(1).Text = "x" Or L2tod.Items(I).SubItems(1).Text = "") Then
            Else
                Count5 = Count5 + 1
            End If
        Next

        For I As Integer = 0 To L3tod.Items.Count - 1
            If (L3tod.Items(I).SubItems(1).Text = "x" Or L3tod.Items(I).SubItems(1).Text = "") Then
            Else
                Count6 = Count6 + 1
            End If
        Next

        For I As Integer = 0 To LrunUp.Items.Count - 1
            If (LrunUp.Items(I).SubItems(1).Text = "x" Or LrunUp.Items(I).SubItems(1).Text = "") Then
            Else
                Count7 = Count7 + 1
            End If
        Next

        For I As Integer = 0 To LrunDown.Items.Count - 1
            If (LrunDown.Items(I).SubItems(1).Text = "x" Or LrunDown.Items(I).SubItems(1).Text = "") Then
            Else
                Count8 = Count8 + 1
            End If
        Next




        ' The row count is the longest kept list. For example, 5 kept in L2up and 3 in L3up gives
        ' 5 rows, and the shorter columns stay blank.
        Count = Count1
        Count = Math.Max(Count, Count2)
        Count = Math.Max(Count, Count3)
        Count = Math.Max(Count, Count4)
        Count = Math.Max(Count, Count5)
        Count = Math.Max(Count, Count6)
        Count = Math.Max(Count, Count7)
        Count = Math.Max(Count, Count8)
        Dim AR As New ArrayList
        For i As Integer = 0 To Count - 1
            Dim obj() As String
            ' Each row has 17 slots. Slot 0 is the 1-based row number, and slots 1 to 16 hold
            ' (text, value) pairs in this order: L2up, L2down, L3up, L3down, L2tod, L3tod, LrunUp,
            ' LrunDown.
            obj = {CStr(i + 1), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            AR.Add(obj)
        Next
        ' y counts items skipped so far, so i - y is the item's position among kept items only.
        ' Items kept, x, kept land in rows 0 and 1.
        Dim y As Integer

        For i As Integer = 0 To L2up.Items.Count - 1
            If (L2up.Items(i).SubItems(1).Text = "x" Or L2up.Items(i).SubItems(1).Text = "") Then
                y += 1
            Else
                AR(i - y)(1) = L2up.Items(i).SubItems(0).Text
                AR(i - y)(2) = L2up.Items(i).SubItems(1).Text
            End If
        Next

        ' y must be reset before each list, or its rows would shift upward by the previous list's
        ' skips.
        y = 0
        For i As Integer = 0 To L3up.Items.Count - 1
            If (L3up.Items(i).SubItems(1).Text = "x" Or L3up.Items(i).SubItems(1).Text = "") Then
                y += 1
            Else
                AR(i - y)(5) = L3up.Items(i).SubItems(0).Text
                AR(i - y)(6) = L3up.Items(i).SubItems(1).Text
            End If
        Next
        y = 0
        For i As Integer = 0 To L2down.Items.Count - 1
            If (L2down.Items(i).SubItems(1).Text = "x" Or L2down.Items(i).SubItems(1).Text = "") Then
                y += 1
            Else
                AR(i - y)(3) = L2down.Items(i).SubItems(0).Text
                AR(i - y)(4) = L2down.Items(i).SubItems(1).Text
            End If
        Next
        y = 0
        For i As Integer = 0 To L3down.Items.Count - 1
            If (L3down.Items(i).SubItems(1).Text = "x" Or L3down.Items(i).SubItems(1).Text = "") Then
                y += 1
            Else
                AR(i - y)(7) = L3down.Items(i).SubItems(0).Text
                AR(i - y)(8) = L3down.Items(i).SubItems(1).Text
            End If
        Next
        y = 0
        For i As Integer = 0 To L2tod.Items.Count - 1
            If (L2tod.Items(i).SubItems(1).Text = "x" Or L2tod.Items(i).SubItems(1).Text = "") Then
                y += 1
            Else
                AR(i - y)(9) = L2tod.Items(i).SubItems(0).Text
                AR(i - y)(10) = L2tod.Items(i).SubItems(1).Text
            End If
        Next
        y = 0
        For i As Integer = 0 To L3tod.Items.Count - 1
            If (L3tod.Items(i).SubItems(1).Text = "x" Or L3tod.Items(i).SubItems(1).Text = "") Then
                y += 1
            Else
                AR(i - y)(11) = L3tod.Items(i).SubItems(0).Text
                AR(i - y)(12) = L3tod.Items(i).SubItems(1).Text
            End If
        Next
        y = 0
        For i As Integer = 0 To LrunUp.Items.Count - 1
            If (LrunUp.Items(i).SubItems(1).Text = "x" Or LrunUp.Items(i).SubItems(1).Text = "") Then
                y += 1
            Else
                AR(i - y)(13) = LrunUp.Items(i).SubItems(0).Text
                AR(i - y)(14) = LrunUp.Items(i).SubItems(1).Text
            End If
        Next
        y = 0
        For i As Integer = 0 To LrunDown.Items.Count - 1
            If (LrunDown.Items(i).SubItems(1).Text = "x" Or LrunDown.Items(i).SubItems(1).Text = "") Then
                y += 1
            Else
                AR(i - y)(15) = LrunDown.Items(i).SubItems(0).Text
                AR(i - y)(16) = LrunDown.Items(i).SubItems(1).Text
            End If
        Next

        ' Shop name, code and spot come from the first nLotto row only.
        Dim DA2 As DataSet = connect("SELECT spot,mode_sell,Bookname,LottoshopCode,LottoshopName FROM nLotto")

        ' Snum, when given, is appended to this string, which is passed as the first field of
        ' every report row.
        Dim sqlord As String = "ORD_TODAY"
        If Snum <> "" Then
            sqlord = "ORD_TODAY_" & Snum
        End If

        For i As Integer = 0 To AR.Count - 1
            ' The arguments take array slots 5-6 (L3up) before 3-4 (L2down), so the order here
            ' follows the table's columns, not the array. The fourth-from-last value is (T1 +
            ' TRUN) minus both share totals, which equals sbRest1 + sbRest2. The dates are
            ' formatted from the current time.
            data_local.Data_SEND_ALL_2.AddData_SEND_ALL_2Row(sqlord, AR(i)(0), AR(i)(1), AR(i)(2), AR(i)(5), AR(i)(6), AR(i)(3), AR(i)(4), AR(i)(7), AR(i)(8), AR(i)(9), AR(i)(10), AR(i)(11), AR(i)(12), AR(i)(13), AR(i)(14), AR(i)(15), AR(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, CStr(DA2.Tables(0).Rows(0)("Bookname")), CStr(DA2.Tables(0).Rows(0)("Lottoshopcode")), CStr(DA2.Tables(0).Rows(0)("LottoshopName")), CStr(DA2.Tables(0).Rows(0)("spot")), Format(DateTime.Now, "d/MM/yyyy"), Format(Date.Now, "MMMMyyyy"), T1.Text, TRUN.Text, CStr(T2UpPer), CStr(T2DownPer), CStr(T3UpPer), CStr(T3DownPer), CStr(T2toDPer), CStr(T3toDPer), CStr(TrunUpPer), CStr(TrunDownPer), CStr(T2Upint), CStr(T2Downint), CStr(T3Upint), CStr(T3Downint), CStr(T2todint), CStr(T3todint), CStr(TrunUp1), CStr(TrunDown1), Format(TotalNUM, "0.00"), Format(TotalRUN, "0.00"), Format((CDec(T1.Text) + CDec(TRUN.Text)) - CDec(TotalNUM) - CDec(TotalRUN), "0.00"), Format(sbRest1, "0.00"), Format(sbRest2, "0.00"), Format(Giveon, "0.00"), Format(SENDALL, "0.00"))
        Next

        ' FrmPrint is closed first because ShowDialog cannot be called on a form that is already
        ' visible.
        FrmPrint.Close()

        ' The checkbox on Formถามส่งออก only chooses which report class is used. Both branches
        ' otherwise bind, refresh and show in the same way.
        If Formถามส่งออก.REPORT4.Checked = False Then
            Dim crTO As New ReportAll_PER
            crTO.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = crTO
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' When printing is "AUTO", one collated copy of all pages (0, 0) goes to the printer
            ' before the viewer dialog opens.
            If DAPrint.Tables(0).Rows(0)("PrintName").ToString() = "AUTO" Then
                crTO.PrintToPrinter(1, True, 0, 0)
            End If
            FrmPrint.ShowDialog()
        Else
            Dim crTO As New ReportAll_PER_no
            crTO.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = crTO
            FrmPrint.CrystalReportViewer1.RefreshReport()
            If DAPrint.Tables(0).Rows(0)("PrintName").ToString() = "AUTO" Then
                crTO.PrintToPrinter(1, True, 0, 0)
            End If
            FrmPrint.ShowDialog()
        End If


    End Sub
End Class
