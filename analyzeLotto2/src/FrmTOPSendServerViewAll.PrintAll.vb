' Builds a printable summary of the current bet lists and totals, and shows it in a report viewer.
' PrintALL reads one row of prize rates and one row of company details through connect. It works
' out a payout for each category from the form's total text boxes. It then lays the eight list
' views side by side as a grid, stopping each list at the first item whose second column is "S" or
' empty. Each grid row goes into data_local's Data_SEND_ALL_2 table with the same totals, rates,
' payouts and current date and time, and that dataset drives a ReportAll_PER report shown modally
' in FrmPrint.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' A non-empty Snum changes the report heading. Every total text box must parse as a decimal,
    ''' or CDec throws before any row is written.
    ''' </summary>
    Sub PrintALL(ByVal Snum As String)
        Dim sql1 As String
        Dim DATASET1 As DataSet
        ' Only the first returned row is read, so this query must return at least one row; Rows(0)
        ' on an empty table throws.
        sql1 = "select * from Prize_RewardTypeition where UUID_Link Like '%' limit 1"
        DATASET1 = connect(sql1)

        Dim MPrize_I6 As Object
        Dim MPrize_I5 As Object
        Dim MPrize_I4 As Object
        Dim MPrize_I3 As Object
        Dim MPrize_I2 As Object
        Dim MPrize_I1 As Object


        Dim MPrize_I1_CS As Object
        Dim MPrize_I1_Run As Object
        ' The variable suffixes do not follow the column order, so check which rate feeds which
        ' payout below. For example, MPrize_I6 holds T2_Prize and is applied to T2Up.
        MPrize_I6 = DATASET1.Tables(0).Rows(0)("T2_Prize")
        MPrize_I5 = DATASET1.Tables(0).Rows(0)("T3Up_Prize")
        MPrize_I4 = DATASET1.Tables(0).Rows(0)("T3Down_Prize")
        MPrize_I3 = DATASET1.Tables(0).Rows(0)("T3tod_Prize")
        MPrize_I1 = DATASET1.Tables(0).Rows(0)("T3toD1_Prize")
        MPrize_I2 = DATASET1.Tables(0).Rows(0)("T2tod_Prize")

        MPrize_I1_CS = DATASET1.Tables(0).Rows(0)("RunUp_Prize")
        MPrize_I1_Run = DATASET1.Tables(0).Rows(0)("RunDown_Prize")


        ' Each payout is the category total times its rate divided by 100, then rounded. For
        ' example, T2Up 150 at rate 70 gives 105. Decimal Math.Round rounds halves to even, so
        ' 102.5 becomes 102.
        Dim Pay2Up As Object = Math.Round((CDec(T2Up.Text) * MPrize_I6) / 100)
        Dim Pay2Down As Object = Math.Round((CDec(T2Down.Text) * MPrize_I5) / 100)
        Dim Pay3Up As Object = Math.Round((CDec(T3Up.Text) * MPrize_I4) / 100)
        Dim Pay3Down As Object = Math.Round((CDec(T3Down.Text) * MPrize_I3) / 100)
        Dim Pay3tod As Object = Math.Round((CDec(T3tod.Text) * MPrize_I1) / 100)
        Dim Pay2tod As Object = Math.Round((CDec(T2tod.Text) * MPrize_I2) / 100)

        Dim PayRunUp As Object = Math.Round((CDec(TrunUp.Text) * MPrize_I1_CS) / 100)
        Dim PayRunDown As Object = Math.Round((CDec(TrunDown.Text) * MPrize_I1_Run) / 100)
        Dim tSumA As Object
        Dim tSumB As Object
        ' tSumA covers the six two- and three-digit categories; tSumB covers only the two running
        ' categories.
        tSumA = Pay2Up + Pay2Down + Pay3Up + Pay3Down + Pay2tod + Pay3tod
        tSumB = PayRunUp + PayRunDown
        Dim tLsum As Decimal
        Dim tRsum As Decimal
        ' Each side's balance is its total minus its payouts. For example, T1 1000 less tSumA 105
        ' gives 895. It goes negative when payouts exceed intake.
        tLsum = CDec(T1.Text) - tSumA
        tRsum = CDec(TRUN.Text) - tSumB

        Dim tsumT As Decimal
        ' tsumT is the combined intake and tsumALL the combined payout for the report footer.
        tsumT = CDec(T1.Text) + CDec(TRUN.Text)
        Dim tsumALL As Decimal
        tsumALL = tSumA + tSumB
        ' Clearing first keeps rows from an earlier print out of this report.
        data_local.Data_SEND_ALL_2.Rows.Clear()

        '##########################################################################
        Dim MaxR, ML2up, ML2Down, ML3up, ML3Down, ML2tod, ML3tod, ML1up, ML1Down As Integer
        Dim int As Integer
        int = 0
        ' Counts only the leading items, up to the first "S" or blank in the second column. With
        ' items "12", "S", "34" the count is 1, and "34" is never printed.
        For X As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(X).SubItems(1).Text = "S" Or L2up.Items(X).SubItems(1).Text = "" Then
                Exit For
            Else
                int = int + 1
            End If

        Next
        ML2up = int

        int = 0
        For D As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(D).SubItems(1).Text = "S" Or L2down.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else
                int = int + 1
            End If

        Next
        ML2Down = int


        int = 0
        For T As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(T).SubItems(1).Text = "S" Or L3up.Items(T).SubItems(1).Text = "" Then
                Exit For
            Else
                int = int + 1
            End If

        Next
        ML3up = int


        int = 0
        For N As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(N).SubItems(1).Text = "S" Or L3down.Items(N).SubItems(1).Text = "" Then
                Exit For
            Else
                int = int + 1
            End If

        Next
        ML3Down = int

        int = 0
        For r As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(r).SubItems(1).Text = "S" Or L2tod.Items(r).SubItems(1).Text = "" Then
                Exit For
            Else
                int = int + 1
            End If

        Next
        ML2tod = int


        int = 0
        For q As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(q).SubItems(1).Text = "S" Or L3tod.Items(q).SubItems(1).Text = "" Then
                Exit For
            Else
                int = int + 1
            End If

        Next
        ML3tod = int

        int = 0
        For w As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(w).SubItems(1).Text = "S" Or LrunUp.Items(w).SubItems(1).Text = "" Then
                Exit For
            Else
                int = int + 1
            End If

        Next
        ML1up = int

        int = 0
        For e As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(e).SubItems(1).Text = "S" Or LrunDown.Items(e).SubItems(1).Text = "" Then
                Exit For
            Else
                int = int + 1
            End If

        Next
        ML1Down = int
        ' MaxR is the longest counted list, so the grid has a row for every printed item. If all
        ' lists are empty it is 0, and no rows are added.
        MaxR = ML2up
        MaxR = Math.Max(MaxR, ML2Down)
        MaxR = Math.Max(MaxR, ML3up)
        MaxR = Math.Max(MaxR, ML3Down)
        MaxR = Math.Max(MaxR, ML2tod)
        MaxR = Math.Max(MaxR, ML3tod)
        MaxR = Math.Max(MaxR, ML1up)
        MaxR = Math.Max(MaxR, ML1Down)
        Dim row As String()
        Dim numarr As New ArrayList
        ' Each row holds 17 strings. Slot 0 is the 1-based row number, and slots 1–16 are
        ' text/second-column pairs for L2up, L2down, L3up, L3down, L2tod, L3tod, LrunUp and
        ' LrunDown in that order. Shorter lists leave their slots blank.
        For D As Integer = 0 To MaxR - 1
            row = New String() {CStr(D + 1), "", "", "", "", "", "", "", "", _
                            "", "", "", "", "", "", "", ""}
            numarr.Add(row)
        Next
        'each row
        For D As Integer = 0 To L2up.Items.Count - 1
            ' The same stop rule as the counting loop keeps D below MaxR, so numarr(D) always
            ' exists.
            If L2up.Items(D).SubItems(1).Text = "S" Or L2up.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else

                numarr(D)(1) = L2up.Items(D).SubItems(0).Text
                numarr(D)(2) = L2up.Items(D).SubItems(1).Text
            End If

        Next
        ' The fill order does not matter because each list writes only its own two slots.
        For D As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(D).SubItems(1).Text = "S" Or L3up.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else

                numarr(D)(5) = L3up.Items(D).SubItems(0).Text
                numarr(D)(6) = L3up.Items(D).SubItems(1).Text
            End If

        Next
        For D As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(D).SubItems(1).Text = "S" Or L2down.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else

                numarr(D)(3) = L2down.Items(D).SubItems(0).Text
                numarr(D)(4) = L2down.Items(D).SubItems(1).Text
            End If

        Next
        For D As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(D).SubItems(1).Text = "S" Or L3down.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else

                numarr(D)(7) = L3down.Items(D).SubItems(0).Text
                numarr(D)(8) = L3down.Items(D).SubItems(1).Text
            End If

        Next

        For D As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(D).SubItems(1).Text = "S" Or L2tod.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else

                numarr(D)(9) = L2tod.Items(D).SubItems(0).Text
                numarr(D)(10) = L2tod.Items(D).SubItems(1).Text
            End If

        Next
        For D As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(D).SubItems(1).Text = "S" Or L3tod.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else

                numarr(D)(11) = L3tod.Items(D).SubItems(0).Text
                numarr(D)(12) = L3tod.Items(D).SubItems(1).Text
            End If

        Next


        For D As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(D).SubItems(1).Text = "S" Or LrunUp.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else

                numarr(D)(13) = LrunUp.Items(D).SubItems(0).Text
                numarr(D)(14) = LrunUp.Items(D).SubItems(1).Text
            End If

        Next
        For D As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(D).SubItems(1).Text = "S" Or LrunDown.Items(D).SubItems(1).Text = "" Then
                Exit For
            Else

                numarr(D)(15) = LrunDown.Items(D).SubItems(0).Text
                numarr(D)(16) = LrunDown.Items(D).SubItems(1).Text
            End If

        Next
        '##########################################################################

        Dim ds As DataSet
        ' Columns 2 to 5 of the first company row are passed by position into every report row, so
        ' this table also needs at least one row.
        ds = connect("select * from Company_Name limit 1 ")
        ' The heading defaults to Label1.Text.
        Dim M1 As String = Label1.Text



        ' With a number given, the heading becomes the fixed prefix followed by Snum.
        If Snum <> "" Then M1 = "(ÃÐÒÁÔÑèÒ¹Õ·Õè " & Snum

        'Insert To Table
        For D As Integer = 0 To numarr.Count - 1
            ' The argument order differs from the slot order: L3up's slots 5 and 6 come before
            ' L2down's slots 3 and 4. MPrize_I2 precedes MPrize_I1, and Pay2tod precedes Pay3tod.
            ' Every row repeats the same totals, rates and payouts. The net figure equals tsumT
            ' minus tsumALL; for example, 1000 + 200 − 105 − 20 gives 1075.00.
            data_local.Data_SEND_ALL_2.AddData_SEND_ALL_2Row(M1, numarr(D)(0), numarr(D)(1), numarr(D)(2), numarr(D)(5), _
                                                            numarr(D)(6), numarr(D)(3), numarr(D)(4), numarr(D)(7), _
                                                            numarr(D)(8), numarr(D)(9), numarr(D)(10), numarr(D)(11), _
                                                            numarr(D)(12), numarr(D)(13), numarr(D)(14), numarr(D)(15), _
                                                            numarr(D)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, _
                                                            T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, _
                                                            ds.Tables(0).Rows(0)(2), ds.Tables(0).Rows(0)(3), ds.Tables(0).Rows(0)(4), _
                                                            ds.Tables(0).Rows(0)(5), _
                                                            Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), _
                                                            T1.Text, TRUN.Text, _
                                                            MPrize_I6, MPrize_I5, MPrize_I4, MPrize_I3, MPrize_I2, MPrize_I1, MPrize_I1_CS, MPrize_I1_Run, _
                                                            Pay2Up, Pay2Down, Pay3Up, Pay3Down, Pay2tod, Pay3tod, PayRunUp, PayRunDown, _
                                                            Format(tSumA, "#0.00"), Format(tSumB, "#0.00"), _
                                                             Format(CDec(T1.Text) + CDec(TRUN.Text) - CDec(tSumA) - CDec(tSumB), "#0.00"), Format(tLsum, "#0.00"), Format(tRsum, "#0.00"), _
                                                             Format(tsumT, "#0.00"), Format(tsumALL, "#0.00"))


        Next
        ' Closing first means ShowDialog is not called on a form that is already shown, since that
        ' would throw.
        FrmPrint.Close()
        Dim rpt As New ReportAll_PER
        ' The report reads the whole data_local dataset, including the Data_SEND_ALL_2 rows just
        ' added.
        rpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' ShowDialog blocks until the viewer is closed, so PrintALL returns only after the user
        ' dismisses the report.
        FrmPrint.ShowDialog()
    End Sub

End Class
