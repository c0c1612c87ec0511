Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Module PrintReport
    ''' <summary>
    ''' Print_INV's names: the prefix of each record's detail table, the amount format of the head
    ''' rows, and the print types of lot_stock.print_type that pick a layout.
    ''' </summary>
    Public t_detail As String = "t_detail"
    ''' <summary>
    ''' Amount format for data_credit_lock, data_credit_lost and amot_old on every row, including
    ''' copies and padding: thousands separators and two decimals. The last two are printed as
    ''' absolute values, with " + " in front when positive and two spaces otherwise. For example,
    ''' 2500 prints " + 2,500.00", and -150 prints "  150.00" with no minus sign. The line amount
    ''' bin1 uses its own literal "#,##0.00", so changing this field leaves bin1's format as it is.
    ''' </summary>
    Public Head_Format_n2 As String = "#,##0.00"
    ''' <summary>
    ''' print_type from lot_stock is compared as text with these names. A stored value that equals
    ''' none of them gets the default sizes 15/24/4 on a receipt and prints with Report1old.
    ''' </summary>
    Public Const showl05B1 As String = "showl05B1", showlB1 As String = "showlB1", showlB12 As String = "showlB12"
    ''' <summary>
    ''' showlB3 appears only in the padding sizes (26/38/4). Neither the preview nor the print
    ''' branch lists it, so a receipt of this type is laid out with Report1old.
    ''' </summary>
    Public Const showlB3 As String = "showlB3", showl05 As String = "showl05", showl10_1_3 As String = "showl10_1_3"


    ''' <summary>
    ''' Fills data_local.Report_1 with one block of rows per record in id, then shows it in FrmPrint
    ''' when preview is True or sends it to the printer. The order of id is the order of the blocks.
    ''' report_type picks the detail filter, the padding sizes and the report class, all three
    ''' together. สำเนา doubles every line and padding row. The report is shown or printed once,
    ''' after all records are built, so one call gives one report for all the ids passed.
    ''' </summary>
    Public Sub Print_INV(id As ArrayList, preview As Boolean, Optional ByVal สำเนา As Boolean = True, Optional report_type As Integer = 0)
        ' Under th-TH, dates format with the Thai Buddhist calendar and numbers with Thai culture
        ' settings. Switching to "en" keeps Gregorian years for s_detail and fixes the number
        ' formats used by Format and CStr while rows are built.
        My.Application.ChangeCulture("en")
        ' report_type 0 ใบเสร็จ
        ' report_type 1 เลือกซื้อ
        ' report_type 2 เลือกจ่าย
        data_local.Report_1.Rows.Clear()
        ' Only the first config row is read. Its shop, s_detail, s_detail1 to s_detail5 and
        ' telephone fields become the two header strings repeated on every row.
        Dim ds_config As DataSet = connect("select * from config ")
        ' Holds the shop name, or the s_detail date when that is filled. It is passed unchanged on
        ' every row of every record.
        Dim strcreadit As String = ""
        ' The second header string, built once and passed unchanged on every row, padding rows
        ' included.
        Dim strinv As String = ""
        ' Counts item lines across all records of this call. It is reset before the record loop
        ' and incremented once per line, not for the copy row or padding.
        Dim no_print As Integer
        ' This default matches none of the print type names. It is overwritten from lot_stock at
        ' the start of the Try, before any row is built.
        Dim m_print_type As String = "1"
        ' The Try has no Catch. An exception inside it still reaches the caller after the Finally
        ' restores Thai culture, and the preview or print part below is then never reached.
        Try
        ' Running total of the per-line bv amounts. It is reset at the start of each record, so it
        ' never carries a sum from one record into the next.
        Dim qut As Decimal = 0
        ' Declared outside both loops but overwritten on each line from the summary row only, so
        ' within one record it always holds the same value.
        Dim sum_lot As Decimal = 0
        Dim sum_rate As Decimal = 0
        ' Only the first lot_stock row is used. Its four columns set the username format, the
        ' padding switch, the v7 detail filter and the layout for the whole call.
        Dim dslot_stock As DataSet = connect("select qty_digit,show_digit,show_v7digit,print_type from lot_stock")
        Dim show_digit As Boolean = False
        Dim show_v7digit As Boolean = False
        Try
            ' A missing column, a null value or no row in lot_stock leaves the flag False instead
            ' of stopping the print.
            show_digit = dslot_stock.Tables(0).Rows(0)("show_digit")
        Catch
        End Try
        ' A failed read leaves show_v7digit False, so the detail query keeps the ODBC flag_delete
        ' filter instead of the type_id filter.
        Try
            show_v7digit = dslot_stock.Tables(0).Rows(0)("show_v7digit")
        Catch : End Try

        ' Unlike the two flags above, this read is not guarded, so lot_stock must return at least
        ' one row.
        Dim qty_digit As String = dslot_stock.Tables(0).Rows(0)("qty_digit").ToString
        ' CStr throws on a null print_type, and nothing guards it, so print_type must hold a
        ' value. qty_digit, read just above, is a format string. Each row applies it to username
        ' and also passes it as its own column. For example, a numeric username 12 with qty_digit
        ' "0000" prints "0012".
        m_print_type = CStr(dslot_stock.Tables(0).Rows(0)("print_type"))
        ' With no config row, strcreadit and strinv stay empty and every row prints without shop
        ' header text.
        If ds_config.Tables(0).Rows.Count <> 0 Then
            ' An empty format string makes Format return the value's general text, so strcreadit
            ' is the shop field as stored.
            strcreadit = Format(ds_config.Tables(0).Rows(0)("shop"), "") '0

            ' A non-empty s_detail overrides the shop name already stored in strcreadit. An empty
            ' one keeps the shop name.
            If ds_config.Tables(0).Rows(0)("s_detail").ToString <> "" Then
                ' When s_detail is filled, it is read as an OLE Automation date serial and
                ' replaces the shop name in the header.
                strcreadit = Format(Date.FromOADate(ds_config.Tables(0).Rows(0)("s_detail")), "")
            End If

            ' The header is a single string, with each config field preceded by fixed runs of
            ' spaces.
            strinv = "    " & ds_config.Tables(0).Rows(0)("s_detail1") '2
            strinv = strinv & "    " & ds_config.Tables(0).Rows(0)("s_detail2") '3 
            strinv = strinv & "    " & ds_config.Tables(0).Rows(0)("s_detail3") '4 
            ' Two spaces, not four, come before s_detail4 and telephone. The report shows this
            ' string as one field, so the gaps are the only separators between the config fields.
            strinv = strinv & "  " & ds_config.Tables(0).Rows(0)("s_detail4") '5
            strinv = strinv & "    " & ds_config.Tables(0).Rows(0)("s_detail5") '6
            strinv = strinv & "  " & ds_config.Tables(0).Rows(0)("telephone") '8
        End If

        ' Username of the previous record that produced rows. It starts empty, so the first record
        ' with lines always gets the slip label.
        Dim op As String = ""
        Dim count_no As Integer = 0
        ' Reset once per call, before the record loop, so no_print counts lines across every
        ' record of the call.
        no_print = 0
        ' Records are processed one at a time in list order. Each adds its lines, their copies and
        ' its padding before the next record starts, so blocks never interleave.
        For jk As Integer = 0 To id.Count - 1
            ' The view name is strviewh followed by Branch_ID, and each id is placed into the
            ' where clause as text. Only the first row of the result is used as the record's
            ' summary, which supplies the rates, totals, credit fields and names for every row.
            Dim dssum1 As DataSet = connect(strviewh & Branch_ID & "  where id=" & id(jk))
            ' An id with no summary row is skipped without error.
            If dssum1.Tables(0).Rows.Count <> 0 Then
                ' Each record's lines sit in their own table, named t_detail followed by the
                ' record's fs_number.
                Dim strsql As String = "select*from " & t_detail & dssum1.Tables(0).Rows(0)("fs_number")
                ' In ODBC mode the receipt leaves out lines with flag_delete set. Outside ODBC
                ' mode the receipt query has no filter unless show_v7digit or report_type replaces
                ' it.
                If Database_Mode = "ODBC" Then
                    ' abs() matches a true flag whether it is stored as -1 or 1.
                    strsql = "select*from " & t_detail & dssum1.Tables(0).Rows(0)("fs_number") & " where abs(flag_delete)<>1"
                End If
                ' Each later assignment replaces the earlier query. So show_v7digit drops the ODBC
                ' flag_delete filter, and report types 1 and 2 replace both filters.
                If show_v7digit Then
                    ' Leaves out lines whose type_id is 'ปิด'. This query drops the flag_delete
                    ' filter, and it is itself replaced when report_type is 1 or 2.
                    strsql = "select*from " & t_detail & dssum1.Tables(0).Rows(0)("fs_number") & " where type_id<>'ปิด'"
                End If
                ' Report type 1 takes lines with flag_get_number set, lock_numbers clear,
                ' percent_lost 100 and flag_delete clear.
                If report_type = 1 Then
                    ' Outside ODBC mode lock_numbers is compared with the literal false. The ODBC
                    ' form below compares abs(lock_numbers) with 1 instead.
                    strsql = "select*from " & t_detail & dssum1.Tables(0).Rows(0)("fs_number") & " where abs(flag_get_number)=1 and lock_numbers=false and percent_lost=100 and abs(flag_delete)<>1"
                    If Database_Mode = "ODBC" Then
                        ' Same conditions in the ODBC form, with abs() on lock_numbers so that
                        ' both -1 and 1 count as set.
                        strsql = "select*from " & t_detail & dssum1.Tables(0).Rows(0)("fs_number") & " where abs(flag_get_number)=1 and abs(lock_numbers)<>1 and percent_lost=100 and abs(flag_delete)<>1"
                    End If
                End If
                ' Report type 2 takes lines with percent_lost 0. Unlike type 1, neither form of
                ' the query filters on flag_delete.
                If report_type = 2 Then
                    ' Outside ODBC mode only percent_lost=0 is tested here. The ODBC form also
                    ' requires flag_get_number set and lock_numbers clear.
                    strsql = "select*from " & t_detail & dssum1.Tables(0).Rows(0)("fs_number") & " where  percent_lost=0 "
                    If Database_Mode = "ODBC" Then
                        ' ODBC form of the type 2 query: flag_get_number set, lock_numbers clear
                        ' and percent_lost 0.
                        strsql = "select*from " & t_detail & dssum1.Tables(0).Rows(0)("fs_number") & " where abs(flag_get_number)=1 and abs(lock_numbers)<>1 and percent_lost=0"
                    End If
                End If


                ' The query has no ORDER BY, so lines print in the order the database returns
                ' them. The same table feeds both the sumcount pass and the row-building pass
                ' below.
                Dim dslotx As DataSet = connect(strsql)
                ' A record with no matching lines adds no rows, not even padding, and page layout
                ' is not computed for it.
                If dslotx.Tables(0).Rows.Count = 0 Then
                    ' Skipping here also leaves op unchanged, so the next record's slip label is
                    ' compared with the last record that printed lines.
                    Continue For
                End If
                Dim page_no As Integer = 1

#Region "find line_item"

                ' tlot is the row count up to which a record is treated as short. It is also the
                ' target that leftover rows are padded to.
                Dim tlot As Integer = 15
                ' show_line is the size of one run of rows in the floor division that decides how
                ' much padding a long record gets.
                Dim show_line As Integer = 24
                ' mmin is the smallest row count a short record is padded up to. A short record
                ' with more rows than mmin gets no padding.
                Dim mmin As Integer = 4 'ถ้าไม่ถึง จะแสดงกี่บรรทัด 5 15 8
                ' Slip label passed as the first column. It is set when the username changes and
                ' cleared after each line.
                Dim qty_no_show As String = ""
                ' Incremented once per line of the current record, and reset with each new record.
                Dim caac As Integer = 0
                ' Decimal count of filled lines for the current record. It is recomputed from zero
                ' per record and printed as text on every row of that record.
                Dim sumcount As Decimal = 0
                ' Report types 1 and 2 always use 12/18/4. The receipt uses the values for the
                ' configured print type, and a print type not listed keeps the defaults 15/24/4.
                If report_type >= 1 Then
                    ' Report types 1 and 2 use these sizes whatever print_type holds, in the same
                    ' way they ignore print_type when choosing the report class.
                    tlot = 12
                    show_line = 18
                    mmin = 4
                Else

                    ' showl05B1 and showlB12 share one layout, and so do showlB1 and showl05, even
                    ' though each maps to a different report class below.
                    If m_print_type = showlB1 Or m_print_type = showl05 Then
                        ' These values equal the defaults set above, so for showlB1 and showl05
                        ' this branch changes nothing.
                        tlot = 15
                        show_line = 24
                        mmin = 4 'ตัวนี้หลัง
                    ElseIf m_print_type = showl05B1 Or m_print_type = showlB12 Then
                        ' showl05B1 and showlB12 treat a record as short up to 10 rows, but still
                        ' pad in runs of 24.
                        tlot = 10
                        show_line = 24
                        mmin = 4 'ถ้าไม่ถึง จะแสดงกี่บรรทัด 5 15 5
                    ElseIf m_print_type = showlB3 Then
                        ' showlB3 has the largest sizes: a record counts as short up to 26 rows,
                        ' and runs are 38 rows.
                        tlot = 26
                        show_line = 38
                        mmin = 4
                    ElseIf m_print_type = showl10_1_3 Then
                        ' showl10_1_3 is the only type with mmin 5. A short record of 2 rows
                        ' therefore gets 3 blank rows here, against 2 for the other types.
                        tlot = 23
                        show_line = 30
                        mmin = 5 '30 หน้าลง 
                    End If
                End If
#End Region
                ' Counted before any row is added, so every row of the record, including padding,
                ' carries the record's full count.
                For i3 As Integer = 0 To dslotx.Tables(0).Rows.Count - 1
                    ' sumcount counts lines with at least one filled bet column. DBNull gives an
                    ' empty string from ToString, so null columns count as empty. Lines with every
                    ' column blank are still printed but are not counted.
                    If dslotx.Tables(0).Rows(i3)("gets").ToString <> "" Or dslotx.Tables(0).Rows(i3)("get1").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("get2").ToString <> "" Or dslotx.Tables(0).Rows(i3)("get3").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("get4").ToString <> "" Or dslotx.Tables(0).Rows(i3)("get5").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("get6").ToString <> "" Or dslotx.Tables(0).Rows(i3)("get7").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("get9").ToString <> "" Or dslotx.Tables(0).Rows(i3)("gg").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("gg1").ToString <> "" Or dslotx.Tables(0).Rows(i3)("getx").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("gety").ToString <> "" Or dslotx.Tables(0).Rows(i3)("getyy").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("getv23").ToString <> "" Or dslotx.Tables(0).Rows(i3)("getxy").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("gt").ToString <> "" Or dslotx.Tables(0).Rows(i3)("gtt").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("getxx").ToString <> "" Or dslotx.Tables(0).Rows(i3)("setv_under").ToString <> "" _
                        Or dslotx.Tables(0).Rows(i3)("setv_down").ToString <> "" Or dslotx.Tables(0).Rows(i3)("setv").ToString <> "" Then
                        ' The same count goes on every row of the record. For example, 7 lines of
                        ' which 2 are all blank give "7" minus 2, printed as "5".
                        sumcount = sumcount + 1

                    End If
                Next

                ' Built once per record from the summary row and repeated on every row of it,
                ' padding included.
                Dim data_credite As String = ""
                ' Only non-empty parts are joined. For example, credit 5000 and lock 200 with no
                ' payout give "  เครดิต  5000  ล๊อค  200".
                If dssum1.Tables(0).Rows(0)("data_credit").ToString <> "" Then
                    ' The credit part is written first. The lock and payout parts are appended
                    ' after it, each with its own label, whether or not the credit part is
                    ' present.
                    data_credite = "  เครดิต  " & dssum1.Tables(0).Rows(0)("data_credit").ToString
                End If
                If dssum1.Tables(0).Rows(0)("data_credit_lock").ToString <> "" Then
                    data_credite = data_credite & "  ล๊อค  " & dssum1.Tables(0).Rows(0)("data_credit_lock").ToString
                End If
                If dssum1.Tables(0).Rows(0)("data_credit_lost").ToString <> "" Then
                    ' The payout text is printed as stored, sign included. The separate formatted
                    ' payout column uses the " + " or blank prefix and the absolute value instead.
                    data_credite = data_credite & "  จ่าย  " & dssum1.Tables(0).Rows(0)("data_credit_lost").ToString
                End If

                Dim qty_slip As Integer = 1
                Dim page1 As Integer = 1
                ' Reset here, before the first line of each record, so the first line's running
                ' total equals its own bv.
                qut = 0

                ' Each pass adds the line, its optional copy and, after the last line only, the
                ' record's padding, in that order. That order decides the row order in Report_1.
                For i31 As Integer = 0 To dslotx.Tables(0).Rows.Count - 1

                    ' Counts lines within the current record. It is reset with each new record.
                    caac = caac + 1
                    ' Incremented once per line. The copy row and the padding rows do not count.
                    no_print = no_print + 1

                    ' op carries the username across records. The slip label is set only on the
                    ' first line of a record whose username differs from the previous record's. A
                    ' following record with the same username gets no label.
                    If op <> dssum1.Tables(0).Rows(0)("username").ToString Then
                        ' The label is set before op is updated, so the comparison uses the
                        ' previous record's username. Within a record op already matches after the
                        ' first line, so later lines keep the cleared label.
                        qty_no_show = "เลขที่สลิป"
                    End If
                    ' Updated on every line, but it only changes at the first line of a record,
                    ' since all lines of a record share one summary row.
                    op = dssum1.Tables(0).Rows(0)("username").ToString

                    ' bin1 is the line's amounts multiplied by the record's rates. For example,
                    ' gets 10 at rate412 90 plus get1 5 at rate412_1 20 gives 900 + 100 = 1000,
                    ' printed as "1,000.00".
                    Dim bin1 As Decimal = 0
                    ' The blank check guards the amount only, because CDec throws on an empty
                    ' string. The matching rate is converted unguarded, so a filled amount with a
                    ' blank or non-numeric rate throws.
                    If dslotx.Tables(0).Rows(i31)("gets").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("gets")) * CDec(dssum1.Tables(0).Rows(0)("rate412")))
                    ' get1 to get3 pair with rate412_1 to rate412_3. Only these three follow their
                    ' column's suffix.
                    If dslotx.Tables(0).Rows(i31)("get1").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("get1")) * CDec(dssum1.Tables(0).Rows(0)("rate412_1")))
                    If dslotx.Tables(0).Rows(i31)("get2").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("get2")) * CDec(dssum1.Tables(0).Rows(0)("rate412_2")))
                    If dslotx.Tables(0).Rows(i31)("get3").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("get3")) * CDec(dssum1.Tables(0).Rows(0)("rate412_3")))
                    ' The rate columns do not follow the amount suffixes: get4 uses rate412_v19,
                    ' get5 uses rate412_v7, get6 uses rate412_gt, get7 uses rate412_gtt and get9
                    ' uses rate412_gtg. Keep these pairings when adding columns.
                    If dslotx.Tables(0).Rows(i31)("get4").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("get4")) * CDec(dssum1.Tables(0).Rows(0)("rate412_v19")))
                    ' get7 is added before get5 and get6. The order of the additions does not
                    ' change bin1.
                    If dslotx.Tables(0).Rows(i31)("get7").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("get7")) * CDec(dssum1.Tables(0).Rows(0)("rate412_gtt")))
                    If dslotx.Tables(0).Rows(i31)("get5").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("get5")) * CDec(dssum1.Tables(0).Rows(0)("rate412_v7")))
                    If dslotx.Tables(0).Rows(i31)("get6").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("get6")) * CDec(dssum1.Tables(0).Rows(0)("rate412_gt")))
                    If dslotx.Tables(0).Rows(i31)("get9").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("get9")) * CDec(dssum1.Tables(0).Rows(0)("rate412_gtg")))
                    ' gg and gg1 pair with rate412_gg and rate412_gg1, which are also passed to
                    ' the report as their own columns.
                    If dslotx.Tables(0).Rows(i31)("gg").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("gg")) * CDec(dssum1.Tables(0).Rows(0)("rate412_gg")))
                    If dslotx.Tables(0).Rows(i31)("gg1").ToString <> "" Then bin1 = bin1 + (CDec(dslotx.Tables(0).Rows(i31)("gg1")) * CDec(dssum1.Tables(0).Rows(0)("rate412_gg1")))

                    'คำนวณค่าขา ชิโนฯ
                    Dim bv As Decimal = Cdec2(dslotx.Tables(0).Rows(i31)("getx").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("gety").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("getyy").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("getv23").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("getxx").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("getxy").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("gt").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("gtt").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("setv").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("setv_under").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("setv_down").ToString)

                    ' qut is declared outside the record loop and is reset at the start of each
                    ' record. The running total printed on each row therefore covers only the
                    ' lines of the current record.
                    qut = qut + bv

                    ' sum_lot, sum_rate, sum_bon and sum_bon_f depend only on the summary row.
                    ' They hold the same values on every line of a record.
                    sum_lot = Cdec2(dssum1.Tables(0).Rows(0)("v_tod").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_tod1").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_tod2").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_tod3").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_tod4").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_tod5").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_tod6").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_tod7").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_tod8").ToString)
                    ' Uses only v_setv and v_f of the summary row. sum_lot sums v_tod to v_tod8,
                    ' so together they cover the record's totals, which appear on every row.
                    sum_rate = Cdec2(dssum1.Tables(0).Rows(0)("v_setv").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("v_f").ToString)
                    ' sum_v is bv without gt and gtt. Those two are carried separately in sum_gt,
                    ' so sum_v + sum_gt always equals bv.
                    Dim sum_v As Decimal = Cdec2(dslotx.Tables(0).Rows(i31)("getx").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("gety").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("getyy").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("getv23").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("getxx").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("getxy").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("setv").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("setv_under").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("setv_down").ToString)
                    ' gt and gtt are the two parts of bv left out of sum_v. Each row passes sum_v
                    ' and sum_gt as separate columns.
                    Dim sum_gt As Decimal = Cdec2(dslotx.Tables(0).Rows(i31)("gt").ToString) + Cdec2(dslotx.Tables(0).Rows(i31)("gtt").ToString)
                    ' Commission counterpart of sum_lot, bon_v_tod to bon_v_tod8. The row passes
                    ' it, its percentage of sum_lot and sum_lot minus it.
                    Dim sum_bon As Decimal = Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod1").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod2").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod3").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod4").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod5").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod6").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod7").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_tod8").ToString)
                    ' Commission counterpart of sum_rate, bon_v_setv plus bon_v_f. It is used in
                    ' the same three columns for the rate side.
                    Dim sum_bon_f As Decimal = Cdec2(dssum1.Tables(0).Rows(0)("bon_v_setv").ToString) + Cdec2(dssum1.Tables(0).Rows(0)("bon_v_f").ToString)

                    ' Arguments are positional and must follow the column order of Report_1. The
                    ' copy row below and both padding rows pass the same list in the same order,
                    ' so any column change has to be made in all four calls.
                    data_local.Report_1.AddReport_1Row(qty_no_show, dssum1.Tables(0).Rows(0)("fs_name").ToString, dssum1.Tables(0).Rows(0)("sname").ToString, Format(dssum1.Tables(0).Rows(0)("username"), qty_digit) & "  " _
                    , strcreadit, strinv, dslotx.Tables(0).Rows(i31)("numbers").ToString, Cdec0_IS_BLANK(bv), CStr(qut) _
                    , dslotx.Tables(0).Rows(i31)("gets").ToString, dslotx.Tables(0).Rows(i31)("get1").ToString, dslotx.Tables(0).Rows(i31)("get2").ToString, dslotx.Tables(0).Rows(i31)("get3").ToString _
                    , dslotx.Tables(0).Rows(i31)("get4").ToString, dslotx.Tables(0).Rows(i31)("get5").ToString, dslotx.Tables(0).Rows(i31)("get6").ToString, dslotx.Tables(0).Rows(i31)("get7").ToString _
                    , dssum1.Tables(0).Rows(0)("get01").ToString, dssum1.Tables(0).Rows(0)("get02").ToString, dssum1.Tables(0).Rows(0)("get1").ToString, dssum1.Tables(0).Rows(0)("get2").ToString, dssum1.Tables(0).Rows(0)("get3").ToString _
                    , dssum1.Tables(0).Rows(0)("get4").ToString, dssum1.Tables(0).Rows(0)("get5").ToString, dssum1.Tables(0).Rows(0)("get6").ToString, dssum1.Tables(0).Rows(0)("get7").ToString _
                    , dssum1.Tables(0).Rows(0)("gts").ToString, dssum1.Tables(0).Rows(0)("pay1").ToString, dssum1.Tables(0).Rows(0)("bet").ToString _
                    , dssum1.Tables(0).Rows(0)("rate412").ToString, dssum1.Tables(0).Rows(0)("rate412_1").ToString, dssum1.Tables(0).Rows(0)("rate412_2").ToString, dssum1.Tables(0).Rows(0)("rate412_3").ToString _
                    , dssum1.Tables(0).Rows(0)("rate412_v19").ToString, dssum1.Tables(0).Rows(0)("rate412_v7").ToString, dssum1.Tables(0).Rows(0)("rate412_gt").ToString, dssum1.Tables(0).Rows(0)("rate412_gtt").ToString _
                    , dssum1.Tables(0).Rows(0)("rate_top").ToString, dssum1.Tables(0).Rows(0)("rate_under").ToString _
                    , dssum1.Tables(0).Rows(0)("v_gets").ToString, dssum1.Tables(0).Rows(0)("v_get1").ToString, dssum1.Tables(0).Rows(0)("v_get2").ToString, dssum1.Tables(0).Rows(0)("v_get3").ToString _
                    , dssum1.Tables(0).Rows(0)("v_get4").ToString, dssum1.Tables(0).Rows(0)("v_get5").ToString, dssum1.Tables(0).Rows(0)("v_get6").ToString, dssum1.Tables(0).Rows(0)("v_get7").ToString _
                    , dssum1.Tables(0).Rows(0)("v_top").ToString, dssum1.Tables(0).Rows(0)("v_under").ToString, dssum1.Tables(0).Rows(0)("v_down").ToString, dssum1.Tables(0).Rows(0)("v_set").ToString _
                    , dssum1.Tables(0).Rows(0)("gg").ToString, dssum1.Tables(0).Rows(0)("gg1").ToString, dssum1.Tables(0).Rows(0)("data_credit").ToString _
                    , Format(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lock").ToString), Head_Format_n2) _
                    , IIf(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lost").ToString) > 0, " + ", "  ") & Format(Math.Abs(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lost").ToString)), Head_Format_n2) _
                    , dssum1.Tables(0).Rows(0)("ip_loged").ToString, dssum1.Tables(0).Rows(0)("name_pc").ToString, dssum1.Tables(0).Rows(0)("depositor1").ToString _
                    , IIf(Cdec2(dssum1.Tables(0).Rows(0)("amot_old").ToString) > 0, " + ", "  ") & Format(Math.Abs(Cdec2(dssum1.Tables(0).Rows(0)("amot_old").ToString)), Head_Format_n2) _
                    , data_credite, CStr(sumcount), Format(bin1, "#,##0.00") _
                    , dssum1.Tables(0).Rows(0)("v_tod").ToString, dssum1.Tables(0).Rows(0)("v_tod1").ToString, dssum1.Tables(0).Rows(0)("v_tod2").ToString, dssum1.Tables(0).Rows(0)("v_tod3").ToString _
                    , dssum1.Tables(0).Rows(0)("v_tod4").ToString, dssum1.Tables(0).Rows(0)("v_tod5").ToString, dssum1.Tables(0).Rows(0)("v_setv").ToString, dssum1.Tables(0).Rows(0)("v_f").ToString _
                    , dssum1.Tables(0).Rows(0)("ket_v_tod").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod1").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod2").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod3").ToString _
                    , dssum1.Tables(0).Rows(0)("ket_v_tod4").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod5").ToString, dssum1.Tables(0).Rows(0)("ket_v_setv").ToString, dssum1.Tables(0).Rows(0)("ket_v_f").ToString _
                    , dssum1.Tables(0).Rows(0)("bon_v_tod").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod1").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod2").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod3").ToString _
                    , dssum1.Tables(0).Rows(0)("bon_v_tod4").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod5").ToString, dssum1.Tables(0).Rows(0)("bon_v_setv").ToString, dssum1.Tables(0).Rows(0)("bon_v_f").ToString _
                    , dslotx.Tables(0).Rows(i31)("getx").ToString, dslotx.Tables(0).Rows(i31)("gety").ToString, dslotx.Tables(0).Rows(i31)("getyy").ToString, dslotx.Tables(0).Rows(i31)("getv23").ToString _
                    , dslotx.Tables(0).Rows(i31)("getxx").ToString, dslotx.Tables(0).Rows(i31)("getxy").ToString, dslotx.Tables(0).Rows(i31)("gt").ToString, dslotx.Tables(0).Rows(i31)("gtt").ToString _
                    , dslotx.Tables(0).Rows(i31)("setv").ToString, dslotx.Tables(0).Rows(i31)("get9").ToString _
                    , dssum1.Tables(0).Rows(0)("v_tod6").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod6").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod6").ToString _
                    , dssum1.Tables(0).Rows(0)("pay_gtg").ToString, dssum1.Tables(0).Rows(0)("rate412_gtg").ToString, dssum1.Tables(0).Rows(0)("name_gtg").ToString, qty_digit _
                    , LottoModule.Cdec3(sum_v, True), LottoModule.Cdec3(sum_gt, True), LottoModule.Cdec3(sum_lot, True), LottoModule.Cdec3(sum_rate, True) _
                    , CdecPercent(SHOW_PERCENT(sum_lot, sum_bon), True), CdecPercent(SHOW_PERCENT(sum_rate, sum_bon_f), True) _
                    , Cdec3(sum_bon, True), Cdec3(sum_bon_f, True) _
                    , Cdec3(Cdec2(sum_lot) - Cdec2(sum_bon), True), Cdec3(Cdec2(sum_rate) - Cdec2(sum_bon_f), True) _
                    , dslotx.Tables(0).Rows(i31)("setv_under").ToString, dslotx.Tables(0).Rows(i31)("setv_down").ToString _
                    , dssum1.Tables(0).Rows(0)("v_tod7").ToString, dssum1.Tables(0).Rows(0)("v_tod8").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod7").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod8").ToString _
                    , dssum1.Tables(0).Rows(0)("bon_v_tod7").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod8").ToString _
                    , dslotx.Tables(0).Rows(i31)("gg").ToString, dslotx.Tables(0).Rows(i31)("gg1").ToString _
                    , dssum1.Tables(0).Rows(0)("pay_gg").ToString, dssum1.Tables(0).Rows(0)("pay_gg1").ToString, dssum1.Tables(0).Rows(0)("rate412_gg").ToString, dssum1.Tables(0).Rows(0)("rate412_gg1").ToString _
                    , dssum1.Tables(0).Rows(0)("name_gg").ToString, dssum1.Tables(0).Rows(0)("name_gg1").ToString)


#Region "2016-12-03 ทำอะไรเพิ่ม"
                    ' สำเนา defaults to True. Each line is then added twice in a row with
                    ' identical values, so every record's line count in the report is doubled.
                    If สำเนา Then

                        ' The copy passes the same values, qty_no_show included, so the first line
                        ' and its copy both carry the slip label, and the running total shown does
                        ' not advance on the copy.
                        data_local.Report_1.AddReport_1Row(qty_no_show, dssum1.Tables(0).Rows(0)("fs_name").ToString, dssum1.Tables(0).Rows(0)("sname").ToString, Format(dssum1.Tables(0).Rows(0)("username"), qty_digit) & "  " _
                    , strcreadit, strinv, dslotx.Tables(0).Rows(i31)("numbers").ToString, Cdec0_IS_BLANK(bv), CStr(qut) _
                    , dslotx.Tables(0).Rows(i31)("gets").ToString, dslotx.Tables(0).Rows(i31)("get1").ToString, dslotx.Tables(0).Rows(i31)("get2").ToString, dslotx.Tables(0).Rows(i31)("get3").ToString _
                    , dslotx.Tables(0).Rows(i31)("get4").ToString, dslotx.Tables(0).Rows(i31)("get5").ToString, dslotx.Tables(0).Rows(i31)("get6").ToString, dslotx.Tables(0).Rows(i31)("get7").ToString _
                    , dssum1.Tables(0).Rows(0)("get01").ToString, dssum1.Tables(0).Rows(0)("get02").ToString, dssum1.Tables(0).Rows(0)("get1").ToString, dssum1.Tables(0).Rows(0)("get2").ToString, dssum1.Tables(0).Rows(0)("get3").ToString _
                    , dssum1.Tables(0).Rows(0)("get4").ToString, dssum1.Tables(0).Rows(0)("get5").ToString, dssum1.Tables(0).Rows(0)("get6").ToString, dssum1.Tables(0).Rows(0)("get7").ToString _
                    , dssum1.Tables(0).Rows(0)("gts").ToString, dssum1.Tables(0).Rows(0)("pay1").ToString, dssum1.Tables(0).Rows(0)("bet").ToString _
                    , dssum1.Tables(0).Rows(0)("rate412").ToString, dssum1.Tables(0).Rows(0)("rate412_1").ToString, dssum1.Tables(0).Rows(0)("rate412_2").ToString, dssum1.Tables(0).Rows(0)("rate412_3").ToString _
                    , dssum1.Tables(0).Rows(0)("rate412_v19").ToString, dssum1.Tables(0).Rows(0)("rate412_v7").ToString, dssum1.Tables(0).Rows(0)("rate412_gt").ToString, dssum1.Tables(0).Rows(0)("rate412_gtt").ToString _
                    , dssum1.Tables(0).Rows(0)("rate_top").ToString, dssum1.Tables(0).Rows(0)("rate_under").ToString _
                    , dssum1.Tables(0).Rows(0)("v_gets").ToString, dssum1.Tables(0).Rows(0)("v_get1").ToString, dssum1.Tables(0).Rows(0)("v_get2").ToString, dssum1.Tables(0).Rows(0)("v_get3").ToString _
                    , dssum1.Tables(0).Rows(0)("v_get4").ToString, dssum1.Tables(0).Rows(0)("v_get5").ToString, dssum1.Tables(0).Rows(0)("v_get6").ToString, dssum1.Tables(0).Rows(0)("v_get7").ToString _
                    , dssum1.Tables(0).Rows(0)("v_top").ToString, dssum1.Tables(0).Rows(0)("v_under").ToString, dssum1.Tables(0).Rows(0)("v_down").ToString, dssum1.Tables(0).Rows(0)("v_set").ToString _
                    , dssum1.Tables(0).Rows(0)("gg").ToString, dssum1.Tables(0).Rows(0)("gg1").ToString, dssum1.Tables(0).Rows(0)("data_credit").ToString _
                    , Format(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lock").ToString), Head_Format_n2) _
                    , IIf(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lost").ToString) > 0, " + ", "  ") & Format(Math.Abs(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lost").ToString)), Head_Format_n2) _
                    , dssum1.Tables(0).Rows(0)("ip_loged").ToString, dssum1.Tables(0).Rows(0)("name_pc").ToString, dssum1.Tables(0).Rows(0)("depositor1").ToString _
                    , IIf(Cdec2(dssum1.Tables(0).Rows(0)("amot_old").ToString) > 0, " + ", "  ") & Format(Math.Abs(Cdec2(dssum1.Tables(0).Rows(0)("amot_old").ToString)), Head_Format_n2) _
                    , data_credite, CStr(sumcount), Format(bin1, "#,##0.00") _
                    , dssum1.Tables(0).Rows(0)("v_tod").ToString, dssum1.Tables(0).Rows(0)("v_tod1").ToString, dssum1.Tables(0).Rows(0)("v_tod2").ToString, dssum1.Tables(0).Rows(0)("v_tod3").ToString _
                    , dssum1.Tables(0).Rows(0)("v_tod4").ToString, dssum1.Tables(0).Rows(0)("v_tod5").ToString, dssum1.Tables(0).Rows(0)("v_setv").ToString, dssum1.Tables(0).Rows(0)("v_f").ToString _
                    , dssum1.Tables(0).Rows(0)("ket_v_tod").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod1").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod2").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod3").ToString _
                    , dssum1.Tables(0).Rows(0)("ket_v_tod4").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod5").ToString, dssum1.Tables(0).Rows(0)("ket_v_setv").ToString, dssum1.Tables(0).Rows(0)("ket_v_f").ToString _
                    , dssum1.Tables(0).Rows(0)("bon_v_tod").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod1").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod2").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod3").ToString _
                    , dssum1.Tables(0).Rows(0)("bon_v_tod4").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod5").ToString, dssum1.Tables(0).Rows(0)("bon_v_setv").ToString, dssum1.Tables(0).Rows(0)("bon_v_f").ToString _
                    , dslotx.Tables(0).Rows(i31)("getx").ToString, dslotx.Tables(0).Rows(i31)("gety").ToString, dslotx.Tables(0).Rows(i31)("getyy").ToString, dslotx.Tables(0).Rows(i31)("getv23").ToString _
                    , dslotx.Tables(0).Rows(i31)("getxx").ToString, dslotx.Tables(0).Rows(i31)("getxy").ToString, dslotx.Tables(0).Rows(i31)("gt").ToString, dslotx.Tables(0).Rows(i31)("gtt").ToString _
                    , dslotx.Tables(0).Rows(i31)("setv").ToString, dslotx.Tables(0).Rows(i31)("get9").ToString _
                    , dssum1.Tables(0).Rows(0)("v_tod6").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod6").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod6").ToString _
                    , dssum1.Tables(0).Rows(0)("pay_gtg").ToString, dssum1.Tables(0).Rows(0)("rate412_gtg").ToString, dssum1.Tables(0).Rows(0)("name_gtg").ToString, qty_digit _
                    , LottoModule.Cdec3(sum_v, True), LottoModule.Cdec3(sum_gt, True), LottoModule.Cdec3(sum_lot, True), LottoModule.Cdec3(sum_rate, True) _
                    , CdecPercent(SHOW_PERCENT(sum_lot, sum_bon), True), CdecPercent(SHOW_PERCENT(sum_rate, sum_bon_f), True) _
                    , Cdec3(sum_bon, True), Cdec3(sum_bon_f, True) _
                    , Cdec3(Cdec2(sum_lot) - Cdec2(sum_bon), True), Cdec3(Cdec2(sum_rate) - Cdec2(sum_bon_f), True) _
                    , dslotx.Tables(0).Rows(i31)("setv_under").ToString, dslotx.Tables(0).Rows(i31)("setv_down").ToString _
                    , dssum1.Tables(0).Rows(0)("v_tod7").ToString, dssum1.Tables(0).Rows(0)("v_tod8").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod7").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod8").ToString _
                    , dssum1.Tables(0).Rows(0)("bon_v_tod7").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod8").ToString _
                    , dslotx.Tables(0).Rows(i31)("gg").ToString, dslotx.Tables(0).Rows(i31)("gg1").ToString _
                    , dssum1.Tables(0).Rows(0)("pay_gg").ToString, dssum1.Tables(0).Rows(0)("pay_gg1").ToString, dssum1.Tables(0).Rows(0)("rate412_gg").ToString, dssum1.Tables(0).Rows(0)("rate412_gg1").ToString _
                    , dssum1.Tables(0).Rows(0)("name_gg").ToString, dssum1.Tables(0).Rows(0)("name_gg1").ToString)

                    End If

#End Region

#Region "ขึ้นบรรทัดใหม่"


                    ' Padding is worked out once per record, after its last line has been added,
                    ' so the blank rows follow that record's lines.
                    If i31 = dslotx.Tables(0).Rows.Count - 1 Then
                        ' -1 stands for no padding. Only a positive almost_page adds rows, so both
                        ' -1 and 0 add none.
                        Dim almost_page As Integer = -1
                        ' Short records take this branch whatever show_digit is. For example, with
                        ' tlot 10 an 8-row record is short, but it exceeds mmin 4 and gets no
                        ' padding.
                        If dslotx.Tables(0).Rows.Count <= tlot Then 'ถ้าต่ำกว่าหน้าแรก
                            ' A record with no more than tlot rows is padded only if it has mmin
                            ' rows or fewer. For example, mmin 4 and 1 row give 3 blank rows. With
                            ' 5 to tlot rows, almost_page stays -1 and nothing is added.
                            If dslotx.Tables(0).Rows.Count <= mmin Then
                                ' Always 0 or more here, since this line runs only when the row
                                ' count is at most mmin. A record of exactly mmin rows gets 0, so
                                ' nothing is added.
                                almost_page = mmin - dslotx.Tables(0).Rows.Count
                            End If
                        Else
                            ' The division yields a Double, so Math.Floor counts only full runs of
                            ' show_line rows. For example, 50 rows with show_line 24 gives 2, and
                            ' 40 rows gives 1.
                            Dim all_pag As Integer = Math.Floor(dslotx.Tables(0).Rows.Count / show_line)
                            ' all_pag is 0 or 1 when the row count is more than tlot but less than
                            ' twice show_line. For example, with tlot 26 and show_line 38, 30 rows
                            ' give all_pag 0 and 38 - 30 + 26 = 34 blank rows.
                            If all_pag <= 1 Then
                                ' Fewer than two full runs: pad up to show_line plus tlot. For
                                ' example, tlot 15, show_line 24 and 20 rows give 24 - 20 + 15 =
                                ' 19 blank rows. 30 rows give 9. 40 rows give -1, so nothing is
                                ' added.
                                almost_page = show_line - dslotx.Tables(0).Rows.Count + tlot
                            Else
                                ' Two or more full runs: pad the leftover rows up to tlot. For
                                ' example, tlot 15, show_line 24 and 50 rows give 15 - (50 - 48) =
                                ' 13. 70 rows give 15 - 22 = -7, so nothing is added.
                                almost_page = (tlot) - (dslotx.Tables(0).Rows.Count - (all_pag * show_line))
                            End If

                            ' show_digit only turns off padding for records longer than tlot. A
                            ' short record is still padded up to mmin whatever show_digit is.
                            If show_digit = False Then
                                ' This zero covers both inner branches, so a long record is
                                ' printed with no blank rows when show_digit is off.
                                almost_page = 0
                            End If

                        End If
                        ' Padding rows carry the record's final running total in CStr(qut) and its
                        ' sumcount, and leave the item and line-amount columns empty. For example,
                        ' a 1-row record with mmin 4 and สำเนา set adds 2 item rows and 6 padding
                        ' rows.
                        If almost_page > 0 Then

                            ' Every padding row is added twice when สำเนา is set, so the padding
                            ' stays in step with the doubled item lines.
                            For re As Integer = 1 To almost_page
                                ' Blank padding rows repeat the record's header, summary and
                                ' commission fields. All per-line fields, the slip label and the
                                ' line amount are left empty, so only the layout grows and no sums
                                ' change.
                                data_local.Report_1.AddReport_1Row("", dssum1.Tables(0).Rows(0)("fs_name").ToString, dssum1.Tables(0).Rows(0)("sname").ToString, Format(dssum1.Tables(0).Rows(0)("username"), qty_digit) & "  " _
                   , strcreadit, strinv, "", "", CStr(qut) _
                   , "", "", "", "", "", "", "", "" _
                   , dssum1.Tables(0).Rows(0)("get01").ToString, dssum1.Tables(0).Rows(0)("get02").ToString, dssum1.Tables(0).Rows(0)("get1").ToString, dssum1.Tables(0).Rows(0)("get2").ToString, dssum1.Tables(0).Rows(0)("get3").ToString _
                   , dssum1.Tables(0).Rows(0)("get4").ToString, dssum1.Tables(0).Rows(0)("get5").ToString, dssum1.Tables(0).Rows(0)("get6").ToString, dssum1.Tables(0).Rows(0)("get7").ToString _
                   , dssum1.Tables(0).Rows(0)("gts").ToString, dssum1.Tables(0).Rows(0)("pay1").ToString, dssum1.Tables(0).Rows(0)("bet").ToString _
                   , dssum1.Tables(0).Rows(0)("rate412").ToString, dssum1.Tables(0).Rows(0)("rate412_1").ToString, dssum1.Tables(0).Rows(0)("rate412_2").ToString, dssum1.Tables(0).Rows(0)("rate412_3").ToString _
                   , dssum1.Tables(0).Rows(0)("rate412_v19").ToString, dssum1.Tables(0).Rows(0)("rate412_v7").ToString, dssum1.Tables(0).Rows(0)("rate412_gt").ToString, dssum1.Tables(0).Rows(0)("rate412_gtt").ToString _
                   , dssum1.Tables(0).Rows(0)("rate_top").ToString, dssum1.Tables(0).Rows(0)("rate_under").ToString _
                   , dssum1.Tables(0).Rows(0)("v_gets").ToString, dssum1.Tables(0).Rows(0)("v_get1").ToString, dssum1.Tables(0).Rows(0)("v_get2").ToString, dssum1.Tables(0).Rows(0)("v_get3").ToString _
                   , dssum1.Tables(0).Rows(0)("v_get4").ToString, dssum1.Tables(0).Rows(0)("v_get5").ToString, dssum1.Tables(0).Rows(0)("v_get6").ToString, dssum1.Tables(0).Rows(0)("v_get7").ToString _
                   , dssum1.Tables(0).Rows(0)("v_top").ToString, dssum1.Tables(0).Rows(0)("v_under").ToString, dssum1.Tables(0).Rows(0)("v_down").ToString, dssum1.Tables(0).Rows(0)("v_set").ToString _
                   , dssum1.Tables(0).Rows(0)("gg").ToString, dssum1.Tables(0).Rows(0)("gg1").ToString, dssum1.Tables(0).Rows(0)("data_credit").ToString _
                   , Format(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lock").ToString), Head_Format_n2) _
                   , IIf(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lost").ToString) > 0, " + ", "  ") & Format(Math.Abs(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lost").ToString)), Head_Format_n2) _
                   , dssum1.Tables(0).Rows(0)("ip_loged").ToString, dssum1.Tables(0).Rows(0)("name_pc").ToString, dssum1.Tables(0).Rows(0)("depositor1").ToString _
                   , IIf(Cdec2(dssum1.Tables(0).Rows(0)("amot_old").ToString) > 0, " + ", "  ") & Format(Math.Abs(Cdec2(dssum1.Tables(0).Rows(0)("amot_old").ToString)), Head_Format_n2) _
                   , data_credite, CStr(sumcount), "" _
                   , dssum1.Tables(0).Rows(0)("v_tod").ToString, dssum1.Tables(0).Rows(0)("v_tod1").ToString, dssum1.Tables(0).Rows(0)("v_tod2").ToString, dssum1.Tables(0).Rows(0)("v_tod3").ToString _
                   , dssum1.Tables(0).Rows(0)("v_tod4").ToString, dssum1.Tables(0).Rows(0)("v_tod5").ToString, dssum1.Tables(0).Rows(0)("v_setv").ToString, dssum1.Tables(0).Rows(0)("v_f").ToString _
                   , dssum1.Tables(0).Rows(0)("ket_v_tod").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod1").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod2").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod3").ToString _
                   , dssum1.Tables(0).Rows(0)("ket_v_tod4").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod5").ToString, dssum1.Tables(0).Rows(0)("ket_v_setv").ToString, dssum1.Tables(0).Rows(0)("ket_v_f").ToString _
                   , dssum1.Tables(0).Rows(0)("bon_v_tod").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod1").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod2").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod3").ToString _
                   , dssum1.Tables(0).Rows(0)("bon_v_tod4").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod5").ToString, dssum1.Tables(0).Rows(0)("bon_v_setv").ToString, dssum1.Tables(0).Rows(0)("bon_v_f").ToString _
                   , "", "", "", "", "", "", "", "", "", "" _
                   , dssum1.Tables(0).Rows(0)("v_tod6").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod6").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod6").ToString _
                   , dssum1.Tables(0).Rows(0)("pay_gtg").ToString, dssum1.Tables(0).Rows(0)("rate412_gtg").ToString, dssum1.Tables(0).Rows(0)("name_gtg").ToString, qty_digit _
                   , "", "", LottoModule.Cdec3(sum_lot, True), LottoModule.Cdec3(sum_rate, True) _
                   , CdecPercent(SHOW_PERCENT(sum_lot, sum_bon), True), CdecPercent(SHOW_PERCENT(sum_rate, sum_bon_f), True) _
                   , Cdec3(sum_bon, True), Cdec3(sum_bon_f, True) _
                   , Cdec3(Cdec2(sum_lot) - Cdec2(sum_bon), True), Cdec3(Cdec2(sum_rate) - Cdec2(sum_bon_f), True) _
                   , "", "" _
                   , dssum1.Tables(0).Rows(0)("v_tod7").ToString, dssum1.Tables(0).Rows(0)("v_tod8").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod7").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod8").ToString _
                   , dssum1.Tables(0).Rows(0)("bon_v_tod7").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod8").ToString _
                   , "", "" _
                   , dssum1.Tables(0).Rows(0)("pay_gg").ToString, dssum1.Tables(0).Rows(0)("pay_gg1").ToString, dssum1.Tables(0).Rows(0)("rate412_gg").ToString, dssum1.Tables(0).Rows(0)("rate412_gg1").ToString _
                   , dssum1.Tables(0).Rows(0)("name_gg").ToString, dssum1.Tables(0).Rows(0)("name_gg1").ToString)


                                ' Same test as for the line copy, so with สำเนา on the padding
                                ' count doubles along with the lines. With it off, each record
                                ' gets exactly almost_page blank rows.
                                If สำเนา Then

                                    ' The arguments are the same as the padding row above, so both
                                    ' rows of a pair are identical.
                                    data_local.Report_1.AddReport_1Row("", dssum1.Tables(0).Rows(0)("fs_name").ToString, dssum1.Tables(0).Rows(0)("sname").ToString, Format(dssum1.Tables(0).Rows(0)("username"), qty_digit) & "  " _
                   , strcreadit, strinv, "", "", CStr(qut) _
                   , "", "", "", "", "", "", "", "" _
                   , dssum1.Tables(0).Rows(0)("get01").ToString, dssum1.Tables(0).Rows(0)("get02").ToString, dssum1.Tables(0).Rows(0)("get1").ToString, dssum1.Tables(0).Rows(0)("get2").ToString, dssum1.Tables(0).Rows(0)("get3").ToString _
                   , dssum1.Tables(0).Rows(0)("get4").ToString, dssum1.Tables(0).Rows(0)("get5").ToString, dssum1.Tables(0).Rows(0)("get6").ToString, dssum1.Tables(0).Rows(0)("get7").ToString _
                   , dssum1.Tables(0).Rows(0)("gts").ToString, dssum1.Tables(0).Rows(0)("pay1").ToString, dssum1.Tables(0).Rows(0)("bet").ToString _
                   , dssum1.Tables(0).Rows(0)("rate412").ToString, dssum1.Tables(0).Rows(0)("rate412_1").ToString, dssum1.Tables(0).Rows(0)("rate412_2").ToString, dssum1.Tables(0).Rows(0)("rate412_3").ToString _
                   , dssum1.Tables(0).Rows(0)("rate412_v19").ToString, dssum1.Tables(0).Rows(0)("rate412_v7").ToString, dssum1.Tables(0).Rows(0)("rate412_gt").ToString, dssum1.Tables(0).Rows(0)("rate412_gtt").ToString _
                   , dssum1.Tables(0).Rows(0)("rate_top").ToString, dssum1.Tables(0).Rows(0)("rate_under").ToString _
                   , dssum1.Tables(0).Rows(0)("v_gets").ToString, dssum1.Tables(0).Rows(0)("v_get1").ToString, dssum1.Tables(0).Rows(0)("v_get2").ToString, dssum1.Tables(0).Rows(0)("v_get3").ToString _
                   , dssum1.Tables(0).Rows(0)("v_get4").ToString, dssum1.Tables(0).Rows(0)("v_get5").ToString, dssum1.Tables(0).Rows(0)("v_get6").ToString, dssum1.Tables(0).Rows(0)("v_get7").ToString _
                   , dssum1.Tables(0).Rows(0)("v_top").ToString, dssum1.Tables(0).Rows(0)("v_under").ToString, dssum1.Tables(0).Rows(0)("v_down").ToString, dssum1.Tables(0).Rows(0)("v_set").ToString _
                   , dssum1.Tables(0).Rows(0)("gg").ToString, dssum1.Tables(0).Rows(0)("gg1").ToString, dssum1.Tables(0).Rows(0)("data_credit").ToString _
                   , Format(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lock").ToString), Head_Format_n2) _
                   , IIf(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lost").ToString) > 0, " + ", "  ") & Format(Math.Abs(Cdec2(dssum1.Tables(0).Rows(0)("data_credit_lost").ToString)), Head_Format_n2) _
                   , dssum1.Tables(0).Rows(0)("ip_loged").ToString, dssum1.Tables(0).Rows(0)("name_pc").ToString, dssum1.Tables(0).Rows(0)("depositor1").ToString _
                   , IIf(Cdec2(dssum1.Tables(0).Rows(0)("amot_old").ToString) > 0, " + ", "  ") & Format(Math.Abs(Cdec2(dssum1.Tables(0).Rows(0)("amot_old").ToString)), Head_Format_n2) _
                   , data_credite, CStr(sumcount), "" _
                   , dssum1.Tables(0).Rows(0)("v_tod").ToString, dssum1.Tables(0).Rows(0)("v_tod1").ToString, dssum1.Tables(0).Rows(0)("v_tod2").ToString, dssum1.Tables(0).Rows(0)("v_tod3").ToString _
                   , dssum1.Tables(0).Rows(0)("v_tod4").ToString, dssum1.Tables(0).Rows(0)("v_tod5").ToString, dssum1.Tables(0).Rows(0)("v_setv").ToString, dssum1.Tables(0).Rows(0)("v_f").ToString _
                   , dssum1.Tables(0).Rows(0)("ket_v_tod").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod1").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod2").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod3").ToString _
                   , dssum1.Tables(0).Rows(0)("ket_v_tod4").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod5").ToString, dssum1.Tables(0).Rows(0)("ket_v_setv").ToString, dssum1.Tables(0).Rows(0)("ket_v_f").ToString _
                   , dssum1.Tables(0).Rows(0)("bon_v_tod").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod1").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod2").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod3").ToString _
                   , dssum1.Tables(0).Rows(0)("bon_v_tod4").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod5").ToString, dssum1.Tables(0).Rows(0)("bon_v_setv").ToString, dssum1.Tables(0).Rows(0)("bon_v_f").ToString _
                   , "", "", "", "", "", "", "", "", "", "" _
                   , dssum1.Tables(0).Rows(0)("v_tod6").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod6").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod6").ToString _
                   , dssum1.Tables(0).Rows(0)("pay_gtg").ToString, dssum1.Tables(0).Rows(0)("rate412_gtg").ToString, dssum1.Tables(0).Rows(0)("name_gtg").ToString, qty_digit _
                   , "", "", LottoModule.Cdec3(sum_lot, True), LottoModule.Cdec3(sum_rate, True) _
                   , CdecPercent(SHOW_PERCENT(sum_lot, sum_bon), True), CdecPercent(SHOW_PERCENT(sum_rate, sum_bon_f), True) _
                   , Cdec3(sum_bon, True), Cdec3(sum_bon_f, True) _
                   , Cdec3(Cdec2(sum_lot) - Cdec2(sum_bon), True), Cdec3(Cdec2(sum_rate) - Cdec2(sum_bon_f), True) _
                   , "", "" _
                   , dssum1.Tables(0).Rows(0)("v_tod7").ToString, dssum1.Tables(0).Rows(0)("v_tod8").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod7").ToString, dssum1.Tables(0).Rows(0)("ket_v_tod8").ToString _
                   , dssum1.Tables(0).Rows(0)("bon_v_tod7").ToString, dssum1.Tables(0).Rows(0)("bon_v_tod8").ToString _
                   , "", "" _
                   , dssum1.Tables(0).Rows(0)("pay_gg").ToString, dssum1.Tables(0).Rows(0)("pay_gg1").ToString, dssum1.Tables(0).Rows(0)("rate412_gg").ToString, dssum1.Tables(0).Rows(0)("rate412_gg1").ToString _
                   , dssum1.Tables(0).Rows(0)("name_gg").ToString, dssum1.Tables(0).Rows(0)("name_gg1").ToString)


                                End If

                            Next

                        End If
                    End If
#End Region

                    ' Clearing here, after the copy row, leaves the label on the first line and
                    ' its copy only.
                    qty_no_show = ""

                Next

            End If
        Next

        ' Thai culture is restored before the report is bound, also when an exception is raised
        ' while rows are built.
        Finally
        ' The Finally restores th-TH however the Try ends. A normal end then goes on to the report
        ' below, and an exception goes to the caller.
        My.Application.ChangeCulture("th-TH")
        End Try


        ' With preview the report opens in the FrmPrint viewer. Otherwise it goes to the printer
        ' chosen through ShowPrinter. Both paths choose the report class by the same rules.
        If preview Then
            ' FrmPrint is closed before its viewer receives the new report and the dialog is
            ' opened again below.
            FrmPrint.Close()

            ' Report types 1 and 2 use their own report classes whatever print_type holds,
            ' matching the fixed 12/18/4 sizes set for them above.
            If report_type = 1 Then
                Dim rptDoc As New ReportB12_Buy
                ' The whole data_local set is bound, so the report sees every row Report_1 now
                ' holds, the rows of every id of this call.
                rptDoc.SetDataSource(data_local)
                FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
                FrmPrint.CrystalReportViewer1.RefreshReport()
            ElseIf report_type = 2 Then
                Dim rptDoc As New ReportB12_win
                rptDoc.SetDataSource(data_local)
                FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
                FrmPrint.CrystalReportViewer1.RefreshReport()

            Else
                ' The report class is chosen from the same print type that set the padding sizes
                ' above. An unlisted type falls back to Report1old.
                If m_print_type = showl05B1 Then
                    ' showl05B1 maps to Report1, while showlB12, which shares its padding sizes,
                    ' maps to ReportB1.
                    Dim rptDoc As New Report1
                    rptDoc.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
                    FrmPrint.CrystalReportViewer1.RefreshReport()

                ElseIf m_print_type = showlB1 Then
                    ' showlB1 maps to Report1B, while showl05, which shares its padding sizes,
                    ' maps to ReportB12.
                    Dim rptDoc As New Report1B
                    rptDoc.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                ElseIf m_print_type = showlB12 Then
                    Dim rptDoc As New ReportB1
                    rptDoc.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                ElseIf m_print_type = showl05 Then 'มีชิโน3ขา กลีบบน กลีบล่าง กลีบ5
                    Dim rptDoc As New ReportB12
                    rptDoc.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                ElseIf m_print_type = showl10_1_3 Then 'ตาราง หวย10 ตามขพ
                    ' showl10_1_3, the only type with mmin 5, maps to Report1C.
                    Dim rptDoc As New Report1C
                    rptDoc.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                Else
                    ' Any other print_type, showlB3 and the default "1" included, ends here.
                    Dim rptDoc As New Report1old
                    rptDoc.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                End If
            End If
            ' ShowDialog blocks until the viewer is closed, so Print_INV returns only after the
            ' user closes the preview. The preview report object is not disposed here.
            FrmPrint.ShowDialog()

        Else

            ' When ShowPrinter returns False, nothing is shown or printed and the rows built above
            ' stay in Report_1 until the next call clears them.
            If ShowPrinter() Then

                ' The printer branch repeats the preview mapping exactly: ReportB12_Buy for type
                ' 1, ReportB12_win for type 2, then print_type for receipts.
                If report_type = 1 Then

                    Dim rptDoc As New ReportB12_Buy
                    rptDoc.SetDataSource(data_local)
                    ' PrintSet.PrinterSettings is read only after ShowPrinter has returned True.
                    ' Every branch reads it the same way.
                    rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    ' The copy count from the printer settings is separate from สำเนา, which
                    ' already doubles the rows inside the report.
                    rptDoc.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    ' Disposed right after PrintToPrinter returns. In preview mode the report
                    ' stays assigned to the viewer instead.
                    rptDoc.Dispose()

                ElseIf report_type = 2 Then
                    Dim rptDoc As New ReportB12_win
                    rptDoc.SetDataSource(data_local)
                    ' Same printer name, copies, collation and page range as type 1. Only the
                    ' report class differs.
                    rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                    rptDoc.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                    rptDoc.Dispose()
                Else

                    If m_print_type = showl05B1 Then
                        ' Report1 is used for showl05B1 here, as in preview.
                        Dim rptDoc As New Report1
                        rptDoc.SetDataSource(data_local)
                        rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        ' Printer name, copies, collation and page range all come from
                        ' PrintSet.PrinterSettings.
                        rptDoc.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        ' The report document is disposed right after sending it to the printer.
                        rptDoc.Dispose()
                    ElseIf m_print_type = showlB1 Then

                        ' Report1B for showlB1, as in preview.
                        Dim rptDoc As New Report1B
                        rptDoc.SetDataSource(data_local)
                        rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        rptDoc.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        rptDoc.Dispose()

                    ElseIf m_print_type = showlB12 Then
                        ' ReportB1 for showlB12, as in preview.
                        Dim rptDoc As New ReportB1
                        rptDoc.SetDataSource(data_local)
                        rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        rptDoc.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        rptDoc.Dispose()

                    ElseIf m_print_type = showl05 Then 'มีชิโน3ขา กลีบบน กลีบล่าง กลีบ5
                        ' ReportB12 for showl05, as in preview.
                        Dim rptDoc As New ReportB12
                        rptDoc.SetDataSource(data_local)
                        rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        rptDoc.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        rptDoc.Dispose()
                    ElseIf m_print_type = showl10_1_3 Then
                        ' Report1C for showl10_1_3, as in preview.
                        Dim rptDoc As New Report1C
                        rptDoc.SetDataSource(data_local)
                        rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        rptDoc.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        rptDoc.Dispose()
                    Else
                        ' Fallback for any other print_type, showlB3 included, as in preview.
                        Dim rptDoc As New Report1old
                        rptDoc.SetDataSource(data_local)
                        rptDoc.PrintOptions.PrinterName = PrintSet.PrinterSettings.PrinterName
                        rptDoc.PrintToPrinter(PrintSet.PrinterSettings.Copies, PrintSet.PrinterSettings.Collate, PrintSet.PrinterSettings.FromPage, PrintSet.PrinterSettings.ToPage)
                        rptDoc.Dispose()
                    End If
                End If
            End If
        End If
    End Sub


End Module
