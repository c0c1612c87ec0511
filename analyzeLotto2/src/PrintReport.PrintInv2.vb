Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Partial Module PrintReport
    ''' <summary>
    ''' Fills the shared data_local.Reportสรุป table with one summary row per requested round ID,
    ''' plus an optional duplicate row, then renders it with the Crystal report class named in the
    ''' License table. Each round that has a header row and at least one inv row yields one row
    ''' labelled "(ต้นฉบับ)", and a second labelled "(สำเนา)" when สำเนา is True, which is the
    ''' default. The output goes to FrmPrint for preview, straight to a printer, or to FrmPrint2
    ''' when ส่งออกรูป is True.
    ''' </summary>
    Sub Print_INV2(ByVal id As ArrayList, ByVal preview As Boolean, Optional ByVal สำเนา As Boolean = True, Optional ByVal หนึงหน้าต่อแผ่น As Boolean = False, Optional ByVal ส่งออกรูป As Boolean = False)
        ' Switches to en-US so that Format and CDbl use the Gregorian calendar and the comma
        ' thousands separator. Under th-TH, "yyyy" would give a Buddhist-era year, so the date
        ' columns built below depend on this switch. The Finally block puts th-TH back.
        My.Application.ChangeCulture("en-US")
        ' Clears the table first because it is shared module state. Without this, rows from an
        ' earlier call would print again alongside the new ones.
        data_local.Reportสรุป.Rows.Clear()
        ' rs holds the company settings row. ds is reassigned for each round inside the loop.
        Dim ds As DataSet, rs As DataSet = connect("select * from setting")
        Dim sdate As String = "", edate As String = "", title_ As String = ""
        Dim ty As String = ""
        ' Only the first License row is read. That row supplies the licence number passed into
        ' every report row and the name of the report class to render. The table must have at
        ' least one row, or Rows(0) throws before the Try is entered.
        Dim ds_licen As DataSet = connect("select * from License")
        Dim licen As String = ds_licen.Tables(0).Rows(0).Item("Licence_No").ToString
        Dim rps As String = "Report22"
        ' This value overwrites the "Report22" default. The dispatch below matches only "Report22"
        ' and "Report2" exactly, and any other value renders Report23.
        rps = ds_licen.Tables(0).Rows(0).Item("ReportName")
        Try
        ' With an empty setting table, the three date strings and the header text ty stay empty,
        ' and the rows are still built.
        If rs.Tables(0).Rows.Count <> 0 Then
            ' The same date produces three strings: display form "dd/MM/yyyy", compact "ddMMyyyy",
            ' and the year alone. For example, 5 March 2024 gives "05/03/2024", "05032024" and
            ' "2024".
            sdate = Format(rs.Tables(0).Rows(0).Item("conn_Date"), "dd/MM/yyyy")
            edate = Format(rs.Tables(0).Rows(0).Item("conn_Date"), "ddMMyyyy")
            title_ = Format(rs.Tables(0).Rows(0).Item("conn_Date"), "yyyy")
            ' A non-empty Conn_DDMMYY overrides conn_Date. It is read as an OLE Automation date
            ' number through Date.FromOADate, so it must hold a numeric value. For example, 45356
            ' becomes 05/03/2024.
            If rs.Tables(0).Rows(0).Item("Conn_DDMMYY").ToString <> "" Then
                sdate = Format(Date.FromOADate(rs.Tables(0).Rows(0).Item("Conn_DDMMYY")), "dd/MM/yyyy")
                edate = Format(Date.FromOADate(rs.Tables(0).Rows(0).Item("Conn_DDMMYY")), "ddMMyyyy")
                title_ = Format(Date.FromOADate(rs.Tables(0).Rows(0).Item("Conn_DDMMYY")), "yyyy")
            End If

            ' Builds one header line from the setting row's address, phone, branch code, fax, date
            ' and email. Every report row carries it in the ty column.
            ty = "แบบ ป.๒" & rs.Tables(0).Rows(0).Item("Address")
            ty &= "  โทร." & rs.Tables(0).Rows(0).Item("Phone")
            ty &= "  เลขที่ผู้เสียภาษี " & rs.Tables(0).Rows(0).Item("Branch_Code")
            ty &= "  FAX " & rs.Tables(0).Rows(0).Item("Fax")
            ty &= "  วันที่ " & rs.Tables(0).Rows(0).Item("Conn_Date")
            ty &= "  FAX " & rs.Tables(0).Rows(0).Item("Email")
        End If
        ' These accumulators are declared outside the loop but fully reassigned for each round.
        ' Values from one round therefore never carry into the next.
        Dim utprice As Decimal = 0, sumวงเงินตามสัญญา As Decimal = 0, vat2 As Decimal = 0, vat5 As Decimal = 0
        ' Each entry of id is concatenated into the SQL as a bare number, so entries must be
        ' numeric Round_IDs. A round with no matching header row for the current Branch_ID is
        ' skipped without producing a row.
        For i As Integer = 0 To id.Count - 1
            ds = connect(strviewh & " where Branch_ID='" & Branch_ID & "' and Round_ID=" & id(i))
            If ds.Tables(0).Rows.Count <> 0 Then
                ' Fetches the inv rows that share the header's inv_no. A round whose invoice has
                ' no inv rows is skipped entirely, so it produces no report row at all.
                Dim rs2 As DataSet = connect("select * from inv where inv_no='" & ds.Tables(0).Rows(0).Item("inv_no") & "' order by cast(inv_no as int)")
                ' rs3 supplies Amount_Exd and TotalPrice for the round. Those are read from
                ' Rows(0) below, so a setround row must exist for every round that gets this far.
                Dim rs3 As DataSet = connect("select * from setround where Round_ID=" & id(i))
                If rs2.Tables(0).Rows.Count = 0 Then
                    Continue For
                End If
                ' nc becomes the item count shown on the report. It counts only the inv rows where
                ' at least one of the checked product type, name or price columns is non-empty.
                Dim nc As Integer = 0
                For u = 0 To rs2.Tables(0).Rows.Count - 1
                    ' The check covers ProductType1-6, ProductName1-6 and PricePerUnit1-7. An inv
                    ' row that is blank in all nineteen columns is treated as an empty line and
                    ' left out of nc. For example, three rows with one fully blank give nc = 2.
                    If rs2.Tables(0).Rows(u).Item("ProductType1").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductType2").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductType3").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductType4").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductType5").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductType6").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductName1").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductName2").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductName3").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductName4").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductName5").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("ProductName6").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("PricePerUnit1").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("PricePerUnit2").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("PricePerUnit3").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("PricePerUnit4").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("PricePerUnit5").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("PricePerUnit6").ToString = "" And
                        rs2.Tables(0).Rows(u).Item("PricePerUnit7").ToString = "" Then
                        Continue For
                    Else
                        nc += 1
                    End If
                Next

                Dim fgradiscount As Double = 0.0, fpurchasebends As Double = 0.0
                Dim fgrad As String = "", fsharg As String = "", fgrad2 As String = "", fsharg2 As String = "", fparndae As String = "", fparndae2 As String = "", fdelivery_times As String = "", fdelivery_times2 As String = "", ffuelfines As String = "", fallintfan As String = "", fallintfan2 As String = ""
                ' CDbl runs under en-US here, so a stored string amount must use a dot as its
                ' decimal point. A DBNull in Amount_Exd or TotalPrice makes the conversion throw.
                Dim amount_exd As Double = CDbl(rs3.Tables(0).Rows(0).Item("Amount_Exd"))
                Dim product As Double = 0.0, ftotalprice_as_dis As String = "", graditems As Double = 0.0, fincline As Double = 0.0
                Dim totalprice_as_dis As Double = CDbl(rs3.Tables(0).Rows(0).Item("TotalPrice"))
                Dim dincline As Double = 0.0, align As Double = 0.0, ftypes_Type As String = "", ftypes_Type2 As String = ""
                ' Each of the eleven product labels is built from its type and name only when the
                ' name is non-empty. Otherwise the label stays an empty string, so the report
                ' shows a blank cell for missing products.
                If ds.Tables(0).Rows(0).Item("ProductName1").ToString <> "" Then
                    fgrad = ds.Tables(0).Rows(0).Item("ProductType1") & "่ " & ds.Tables(0).Rows(0).Item("ProductName1")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName2").ToString <> "" Then
                    fsharg = ds.Tables(0).Rows(0).Item("ProductType2") & "่ " & ds.Tables(0).Rows(0).Item("ProductName2")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName3").ToString <> "" Then
                    fgrad2 = ds.Tables(0).Rows(0).Item("ProductType3") & "่ " & ds.Tables(0).Rows(0).Item("ProductName3")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName4").ToString <> "" Then
                    fsharg2 = ds.Tables(0).Rows(0).Item("ProductType4") & "่ " & ds.Tables(0).Rows(0).Item("ProductName4")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName5").ToString <> "" Then
                    fparndae = ds.Tables(0).Rows(0).Item("ProductType5") & "่ " & ds.Tables(0).Rows(0).Item("ProductName5")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName6").ToString <> "" Then
                    fparndae2 = ds.Tables(0).Rows(0).Item("ProductType6") & "่ " & ds.Tables(0).Rows(0).Item("ProductName6")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName7").ToString <> "" Then
                    fdelivery_times = ds.Tables(0).Rows(0).Item("ProductType7") & "่ " & ds.Tables(0).Rows(0).Item("ProductName7")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName8").ToString <> "" Then
                    fdelivery_times2 = ds.Tables(0).Rows(0).Item("ProductType8") & "่ " & ds.Tables(0).Rows(0).Item("ProductName8")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName9").ToString <> "" Then
                    ffuelfines = ds.Tables(0).Rows(0).Item("ProductType9") & "่ " & ds.Tables(0).Rows(0).Item("ProductName9")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName10").ToString <> "" Then
                    fallintfan = ds.Tables(0).Rows(0).Item("ProductType10") & "่ " & ds.Tables(0).Rows(0).Item("ProductName10")
                End If
                If ds.Tables(0).Rows(0).Item("ProductName11").ToString <> "" Then
                    fallintfan2 = ds.Tables(0).Rows(0).Item("ProductType11") & "่ " & ds.Tables(0).Rows(0).Item("ProductName11")
                End If
                ' A PricePerUnit column that is empty keeps its variable at 0. graditems feeds the
                ' comparison below, and fincline is the amount that the adjustment is applied to.
                If ds.Tables(0).Rows(0).Item("PricePerUnit1").ToString <> "" Then
                    graditems = CDbl(ds.Tables(0).Rows(0).Item("PricePerUnit1"))
                End If
                If ds.Tables(0).Rows(0).Item("PricePerUnit2").ToString <> "" Then
                    fincline = CDbl(ds.Tables(0).Rows(0).Item("PricePerUnit2"))
                End If
                If ds.Tables(0).Rows(0).Item("PricePerUnit3").ToString <> "" Then
                    fgradiscount = CDec(ds.Tables(0).Rows(0).Item("PricePerUnit3"))
                End If
                If ds.Tables(0).Rows(0).Item("PricePerUnit4").ToString <> "" Then
                    fpurchasebends = CDec(ds.Tables(0).Rows(0).Item("PricePerUnit4"))
                End If
                ' Compares the round's TotalPrice with graditems + Amount_Exd. A surplus is stored
                ' in align and added to fincline. A shortfall is stored in dincline and subtracted
                ' from fincline. Only one of align and dincline is ever non-zero. For example,
                ' TotalPrice 1000, graditems 300 and Amount_Exd 500 give align = 200 and dincline
                ' = 0, so product = fincline + 200.
                If totalprice_as_dis - (graditems + amount_exd) >= 0 Then
                    dincline = 0
                    align = totalprice_as_dis - (graditems + amount_exd)
                    product = fincline + align
                    ' The amount text is always unsigned. The sign is carried separately:
                    ' ftypes_Type gets "-" when product is negative, and ftypes_Type2 gets "-"
                    ' otherwise, so exactly one of the two is set. For example, fincline -250 and
                    ' align 200 give product -50, text "50", and ftypes_Type "-".
                    ftotalprice_as_dis = Format(Math.Abs(product), "##,##0.###")
                    If product < 0 Then
                        ftypes_Type = "-"
                    Else
                        ftypes_Type2 = "-"
                    End If
                Else
                    ' Shortfall case. For example, TotalPrice 700, graditems 300 and Amount_Exd
                    ' 500 give dincline = 100, so product = fincline - 100. With fincline 40 this
                    ' is -60, shown as "60" with ftypes_Type set to "-".
                    dincline = graditems + amount_exd - totalprice_as_dis
                    align = 0
                    product = fincline - dincline
                    ftotalprice_as_dis = Format(Math.Abs(product), "##,##0.###")
                    If product < 0 Then
                        ftypes_Type = "-"
                    Else
                        ftypes_Type2 = "-"
                    End If
                End If
                ' Total of all eleven round columns, including round18 and round19. Its difference
                ' from sumli_VaT, formatted with up to three decimals, goes into its own report
                ' column.
                Dim sumบาท As Decimal = Cdec2(ds.Tables(0).Rows(0).Item("round2").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round2Moon").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round4").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round5").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round6").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round7").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round18").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round19").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round15").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round16").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round17").ToString, False)
                ' The matching total of the eleven unit columns, which is paired with sumบาท.
                Dim sumli_VaT As Decimal = Cdec2(ds.Tables(0).Rows(0).Item("unit2").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit2Moon").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit4").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit5").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit6").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit7").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit18").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit19").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit15").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit16").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit17").ToString, False)
                ' Same as sumบาท but without round18 and round19, which are totalled separately in
                ' vat2. So utprice + vat2 always equals sumบาท. For example, the nine columns
                ' summing to 900 with round18 = 60 and round19 = 40 give utprice 900, vat2 100 and
                ' sumบาท 1000.
                utprice = Cdec2(ds.Tables(0).Rows(0).Item("round2").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round2Moon").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round4").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round5").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round6").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round7").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round15").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round16").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("round17").ToString, False)
                vat2 = Cdec2(ds.Tables(0).Rows(0).Item("round18").ToString, False) + Cdec2(ds.Tables(0).Rows(0).Item("round19").ToString, False)
                ' The unit totals split the same way. sumวงเงินตามสัญญา holds the nine unit
                ' columns without unit18 and unit19, and vat5 holds those two. Together they equal
                ' sumli_VaT.
                sumวงเงินตามสัญญา = Cdec2(ds.Tables(0).Rows(0).Item("unit2").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit2Moon").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit4").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit5").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit6").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit7").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit15").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit16").ToString, False) +
                                       Cdec2(ds.Tables(0).Rows(0).Item("unit17").ToString, False)
                vat5 = Cdec2(ds.Tables(0).Rows(0).Item("unit18").ToString, False) + Cdec2(ds.Tables(0).Rows(0).Item("unit19").ToString, False)
                ' The argument order must match the generated AddReportสรุปRow signature of the
                ' typed dataset exactly. Amounts that are already formatted are passed as text,
                ' while graditems, amount_exd, align and the totalLittle values are passed raw.
                ' The two percentage cells join SHOW_PERCENT's result with the plain difference:
                ' for example, utprice 900 and sumวงเงินตามสัญญา 850 put a difference of 50 before
                ' " ใต้ ".
                data_local.Reportสรุป.AddReportสรุปRow("ครั้งที่ " & Format(ds.Tables(0).Rows(0).Item("Round_No"), "00") & " (ต้นฉบับ)", หนึงหน้าต่อแผ่น, sdate, edate, title_, ds.Tables(0).Rows(0).Item("inv_no").ToString, ds.Tables(0).Rows(0).Item("inv_date").ToString, nc,
                                                 Format(sumบาท, "##,##0.###"), Format(sumบาท - sumli_VaT, "##,##0.###"), Format(sumli_VaT, "##,##0.###"),
                                                 "", "", "", graditems, amount_exd, graditems + amount_exd, totalprice_as_dis, Format(dincline, "##,##0.###"), align, fgrad, fsharg, fgrad2, fsharg2, fparndae, fparndae2, fdelivery_times, fdelivery_times2,
                                                 ds.Tables(0).Rows(0).Item("totalLittle1"), ds.Tables(0).Rows(0).Item("totalLittle2"), ds.Tables(0).Rows(0).Item("totalLittle3"), ds.Tables(0).Rows(0).Item("totalLittle4"), ds.Tables(0).Rows(0).Item("totalLittle5"), ds.Tables(0).Rows(0).Item("totalLittle6"), ds.Tables(0).Rows(0).Item("totalLittle7"), ds.Tables(0).Rows(0).Item("totalLittle8"),
                                                 ftypes_Type, Format(product, "##,##0.###"), ftypes_Type2, Format(fincline, "##,##0.###"), ftotalprice_as_dis,
                                                 ds.Tables(0).Rows(0).Item("round2").ToString, ds.Tables(0).Rows(0).Item("round2Moon").ToString, ds.Tables(0).Rows(0).Item("round4").ToString, ds.Tables(0).Rows(0).Item("round5").ToString, ds.Tables(0).Rows(0).Item("round6").ToString, ds.Tables(0).Rows(0).Item("round7").ToString, ds.Tables(0).Rows(0).Item("round18").ToString, ds.Tables(0).Rows(0).Item("round19").ToString,
                                                 ds.Tables(0).Rows(0).Item("Memo2").ToString, ds.Tables(0).Rows(0).Item("Memo2Moon").ToString, ds.Tables(0).Rows(0).Item("Memo4").ToString, ds.Tables(0).Rows(0).Item("Memo5").ToString, ds.Tables(0).Rows(0).Item("Memo6").ToString, ds.Tables(0).Rows(0).Item("Memo7").ToString, ds.Tables(0).Rows(0).Item("Memo18").ToString, ds.Tables(0).Rows(0).Item("Memo19").ToString,
                                                 ds.Tables(0).Rows(0).Item("unit2").ToString, ds.Tables(0).Rows(0).Item("unit2Moon").ToString, ds.Tables(0).Rows(0).Item("unit4").ToString, ds.Tables(0).Rows(0).Item("unit5").ToString, ds.Tables(0).Rows(0).Item("unit6").ToString, ds.Tables(0).Rows(0).Item("unit7").ToString, ds.Tables(0).Rows(0).Item("unit18").ToString, ds.Tables(0).Rows(0).Item("unit19").ToString,
                                                 ds.Tables(0).Rows(0).Item("round15").ToString, ds.Tables(0).Rows(0).Item("Memo15").ToString, ds.Tables(0).Rows(0).Item("unit15").ToString, ds.Tables(0).Rows(0).Item("Note15").ToString,
                                                 ffuelfines, licen, Cdec3(utprice, True), Cdec3(SHOW_PERCENT(utprice, sumวงเงินตามสัญญา), True) & " เต็ม " & Cdec3(utprice - sumวงเงินตามสัญญา, True) & " ใต้ ", Cdec3(sumวงเงินตามสัญญา, True), Cdec3(vat2, True), Cdec3(SHOW_PERCENT(vat2, vat5), True) & " เต็ม " & Cdec3(vat2 - vat5, True) & " ใต้ ", Cdec3(vat5, True), ty,
                                                 ds.Tables(0).Rows(0).Item("round16").ToString, ds.Tables(0).Rows(0).Item("round17").ToString, ds.Tables(0).Rows(0).Item("Memo16").ToString, ds.Tables(0).Rows(0).Item("Memo17").ToString, ds.Tables(0).Rows(0).Item("unit16").ToString, ds.Tables(0).Rows(0).Item("unit17").ToString, ds.Tables(0).Rows(0).Item("Note16").ToString, ds.Tables(0).Rows(0).Item("Note17").ToString,
                                                 fallintfan, fallintfan2)
                ' The duplicate row differs from the one above only in its label suffix. Any
                ' change to the argument list above has to be repeated here, or the two rows will
                ' disagree.
                If สำเนา = True Then
                    data_local.Reportสรุป.AddReportสรุปRow("ครั้งที่ " & Format(ds.Tables(0).Rows(0).Item("Round_No"), "00") & " (สำเนา)", หนึงหน้าต่อแผ่น, sdate, edate, title_, ds.Tables(0).Rows(0).Item("inv_no").ToString, ds.Tables(0).Rows(0).Item("inv_date").ToString, nc,
                                                      Format(sumบาท, "##,##0.###"), Format(sumบาท - sumli_VaT, "##,##0.###"), Format(sumli_VaT, "##,##0.###"),
                                                      "", "", "", graditems, amount_exd, graditems + amount_exd, totalprice_as_dis, Format(dincline, "##,##0.###"), align, fgrad, fsharg, fgrad2, fsharg2, fparndae, fparndae2, fdelivery_times, fdelivery_times2,
                                                      ds.Tables(0).Rows(0).Item("totalLittle1"), ds.Tables(0).Rows(0).Item("totalLittle2"), ds.Tables(0).Rows(0).Item("totalLittle3"), ds.Tables(0).Rows(0).Item("totalLittle4"), ds.Tables(0).Rows(0).Item("totalLittle5"), ds.Tables(0).Rows(0).Item("totalLittle6"), ds.Tables(0).Rows(0).Item("totalLittle7"), ds.Tables(0).Rows(0).Item("totalLittle8"),
                                                      ftypes_Type, Format(product, "##,##0.###"), ftypes_Type2, Format(fincline, "##,##0.###"), ftotalprice_as_dis,
                                                      ds.Tables(0).Rows(0).Item("round2").ToString, ds.Tables(0).Rows(0).Item("round2Moon").ToString, ds.Tables(0).Rows(0).Item("round4").ToString, ds.Tables(0).Rows(0).Item("round5").ToString, ds.Tables(0).Rows(0).Item("round6").ToString, ds.Tables(0).Rows(0).Item("round7").ToString, ds.Tables(0).Rows(0).Item("round18").ToString, ds.Tables(0).Rows(0).Item("round19").ToString,
                                                      ds.Tables(0).Rows(0).Item("Memo2").ToString, ds.Tables(0).Rows(0).Item("Memo2Moon").ToString, ds.Tables(0).Rows(0).Item("Memo4").ToString, ds.Tables(0).Rows(0).Item("Memo5").ToString, ds.Tables(0).Rows(0).Item("Memo6").ToString, ds.Tables(0).Rows(0).Item("Memo7").ToString, ds.Tables(0).Rows(0).Item("Memo18").ToString, ds.Tables(0).Rows(0).Item("Memo19").ToString,
                                                      ds.Tables(0).Rows(0).Item("unit2").ToString, ds.Tables(0).Rows(0).Item("unit2Moon").ToString, ds.Tables(0).Rows(0).Item("unit4").ToString, ds.Tables(0).Rows(0).Item("unit5").ToString, ds.Tables(0).Rows(0).Item("unit6").ToString, ds.Tables(0).Rows(0).Item("unit7").ToString, ds.Tables(0).Rows(0).Item("unit18").ToString, ds.Tables(0).Rows(0).Item("unit19").ToString,
                                                      ds.Tables(0).Rows(0).Item("round15").ToString, ds.Tables(0).Rows(0).Item("Memo15").ToString, ds.Tables(0).Rows(0).Item("unit15").ToString, ds.Tables(0).Rows(0).Item("Note15").ToString,
                                                      ffuelfines, licen, Cdec3(utprice, True), Cdec3(SHOW_PERCENT(utprice, sumวงเงินตามสัญญา), True) & " เต็ม " & Cdec3(utprice - sumวงเงินตามสัญญา, True) & " ใต้ ", Cdec3(sumวงเงินตามสัญญา, True), Cdec3(vat2, True), Cdec3(SHOW_PERCENT(vat2, vat5), True) & " เต็ม " & Cdec3(vat2 - vat5, True) & " ใต้ ", Cdec3(vat5, True), ty,
                                                      ds.Tables(0).Rows(0).Item("round16").ToString, ds.Tables(0).Rows(0).Item("round17").ToString, ds.Tables(0).Rows(0).Item("Memo16").ToString, ds.Tables(0).Rows(0).Item("Memo17").ToString, ds.Tables(0).Rows(0).Item("unit16").ToString, ds.Tables(0).Rows(0).Item("unit17").ToString, ds.Tables(0).Rows(0).Item("Note16").ToString, ds.Tables(0).Rows(0).Item("Note17").ToString,
                                                      fallintfan, fallintfan2)
                End If
            End If
        Next
        Finally
        ' Runs even when a query or conversion in the loop throws, so the application is never
        ' left in en-US. The exception still propagates, and in that case nothing is rendered.
        My.Application.ChangeCulture("th-TH")
        End Try
        ' ส่งออกรูป takes priority over preview. When it is True, the report always opens in
        ' FrmPrint2, and the preview flag and the printer dialog are ignored.
        If ส่งออกรูป = False Then
            If preview = True Then
                ' All three branches bind the same data_local, so the only difference between them
                ' is the layout class. Report23 catches every ReportName other than the two exact
                ' matches.
                If rps = "Report22" Then
                    ' Closing the default form instance before calling ShowDialog avoids calling
                    ' ShowDialog on a form that is already visible, which WinForms rejects.
                    ' ShowDialog then blocks until the user closes the viewer.
                    FrmPrint.Close()
                    Dim report As New Report22
                    report.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = report
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                    FrmPrint.ShowDialog()
                ElseIf rps = "Report2" Then
                    FrmPrint.Close()
                    Dim report As New Report2
                    report.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = report
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                    FrmPrint.ShowDialog()
                Else
                    ' The report object is not disposed on preview paths. The viewer still holds
                    ' it as its ReportSource after ShowDialog returns.
                    FrmPrint.Close()
                    Dim report As New Report23
                    report.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = report
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                    FrmPrint.ShowDialog()
                End If
            Else
                ' Nothing is printed if ShowPrinter returns False. When it returns True, the
                ' printer name, copy count, collation and page range all come from
                ' PrintSet.PrinterSettings, which is read after that call.
                If ShowPrinter() Then
                    If rps = "Report22" Then
                        Dim report As New Report22
                        report.SetDataSource(data_local)
                        ''set printer name
                        report.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        ''set from Print Setting
                        report.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        ' PrintToPrinter finishes before this line, so the report can be released
                        ' right after printing.
                        report.Dispose()
                    ElseIf rps = "Report2" Then
                        Dim report As New Report2
                        report.SetDataSource(data_local)
                        ''set printer name
                        report.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        ''set from Print Setting
                        report.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        report.Dispose()
                    Else
                        Dim report As New Report23
                        report.SetDataSource(data_local)
                        ''set printer name
                        report.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        ''set from Print Setting
                        report.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)

                        ' Same release as the other print branches. The unprinted Report23 path
                        ' also ends here, after its single print call.
                        report.Dispose()
                    End If
                End If
            End If
        Else
            ' Same layout choice as in preview, but shown in FrmPrint2. The table is already
            ' filled and the culture restored, so only the form differs.
            If rps = "Report22" Then
                FrmPrint2.Close()
                Dim report As New Report22
                report.SetDataSource(data_local)
                FrmPrint2.CrystalReportViewer1.ReportSource = report
                FrmPrint2.CrystalReportViewer1.RefreshReport()
                FrmPrint2.ShowDialog()
            ElseIf rps = "Report2" Then
                FrmPrint2.Close()
                Dim report As New Report2
                report.SetDataSource(data_local)
                FrmPrint2.CrystalReportViewer1.ReportSource = report
                FrmPrint2.CrystalReportViewer1.RefreshReport()
                FrmPrint2.ShowDialog()
            Else
                ' Fallback for any ReportName other than "Report22" or "Report2". It is closed
                ' first and then shown modally, just like the other viewer branches.
                FrmPrint2.Close()
                Dim report As New Report23
                report.SetDataSource(data_local)
                FrmPrint2.CrystalReportViewer1.ReportSource = report
                FrmPrint2.CrystalReportViewer1.RefreshReport()
                FrmPrint2.ShowDialog()
            End If
        End If
    End Sub
End Module
