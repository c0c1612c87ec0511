' Loads one branch's details and its per-date transaction totals into two grids, totals them, and
' writes a print record for the branch. RunCus fills DataGridView2 by index from the Branch table
' for LottoModule.Branch_ID. It then appends one DataGridView1 row per TRX_DATE and fills the rest
' of each row from a second grouped query matched on date, and finishes by calling SumALL. SumALL
' adds grid columns into the text boxes and sets the balance label and amount in TextBoxX7 and
' TextBoxX8. SAVE reruns SumALL, then replaces the branch's printcustomer rows with one row per
' DataGridView2 row. RunGrid creates the ten DataGridView2 rows that RunCus writes into, so it
' must run before RunCus.
Imports Microsoft.Office.Interop
Imports System.Math
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient

Partial Public Class FrmLottoMainF6
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub RunCus()


        Dim i As Integer
        Dim ds As DataSet
        Dim dtCus As DataSet

        ' The running total is reset here because the matching loop below parses it with CDec and
        ' adds to it for every matched row.
        TextBoxX10.Text = 0


        dtCus = LottoModule.connect("Select SUBSTRING(Branch_CSHID,1,10) as Branch_CSHID,Branch_Name1,Branch_Name2,Branch_Address1,Branch_Address2,Branch_Tel,Tax_ID,Branch_CODE from Branch where Branch_id = " & LottoModule.Branch_ID & "")
        ' No rows are added here, only written by index, so DataGridView2 must already hold at
        ' least as many rows as the query returns, such as the ten from RunGrid; an extra result
        ' row would index past the grid.
        For i = 0 To dtCus.Tables(0).Rows.Count - 1
            DataGridView2.Rows(i).Cells(0).Value = dtCus.Tables(0).Rows(i)("Branch_CSHID")
            DataGridView2.Rows(i).Cells(1).Value = dtCus.Tables(0).Rows(i)("Branch_Name1")
            DataGridView2.Rows(i).Cells(2).Value = dtCus.Tables(0).Rows(i)("Branch_Name2")
            DataGridView2.Rows(i).Cells(3).Value = dtCus.Tables(0).Rows(i)("Branch_Address1")
            DataGridView2.Rows(i).Cells(4).Value = dtCus.Tables(0).Rows(i)("Branch_Address2")
            DataGridView2.Rows(i).Cells(5).Value = dtCus.Tables(0).Rows(i)("Branch_Tel")
            DataGridView2.Rows(i).Cells(6).Value = dtCus.Tables(0).Rows(i)("Tax_ID")
            DataGridView2.Rows(i).Cells(7).Value = dtCus.Tables(0).Rows(i)("Branch_CODE")

        Next

        ds = LottoModule.connect("SELECT Branch_ID,TRX_DATE,SUM(TRX_COST) as sumprice FROM TRXMAPCUS Where Branch_ID = " & LottoModule.Branch_ID & " GROUP BY Branch_ID,TRX_DATE")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' Row i is assumed to be the row just added, which holds only when DataGridView1 was
            ' empty before this loop. Column 0 numbers the rows from 1.
            DataGridView1.Rows.Add()
            DataGridView1.Rows(i).Cells(0).Value = i + 1
            DataGridView1.Rows(i).Cells(1).Value = ds.Tables(0).Rows(i)("TRX_DATE")
            DataGridView1.Rows(i).Cells(2).Value = ds.Tables(0).Rows(i)("sumprice")
            DataGridView1.Rows(i).Cells(3).Value = ds.Tables(0).Rows(i)("Branch_ID")
        Next
        Dim ds1 As DataSet
        ds1 = LottoModule.connect("SELECT Branch_ID,TRX_DATE,FromProvince as cusname ,SUM(TRX_COST) as sumprice FROM TRXMAPCUS Where Branch_ID = " & LottoModule.Branch_ID & " GROUP BY Branch_ID,TRX_DATE,FromProvince")
        For j = 0 To ds1.Tables(0).Rows.Count - 1
            ' Each ds1 row goes to the first grid row with the same TRX_DATE, and Exit For stops
            ' the search there. ds1 also groups by FromProvince, so several of its rows can share
            ' a date. Each later one then overwrites cells 4 to 11 of that row, while TextBoxX10
            ' still adds every one of them.
            For i = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells(1).Value = ds1.Tables(0).Rows(j)("TRX_DATE") Then
                    DataGridView1.Rows(i).Cells(4).Value = ds1.Tables(0).Rows(j)("FromProvince")
                    DataGridView1.Rows(i).Cells(5).Value = ds1.Tables(0).Rows(j)("FromAmphur")
                    DataGridView1.Rows(i).Cells(6).Value = ds1.Tables(0).Rows(j)("FromTumbon")
                    ' The sign of TaxCus picks the column. A negative value goes to column 7 with
                    ' its minus removed, so -150.00 shows as 150.00. Zero or positive goes
                    ' unchanged to column 8, and the other column is blanked.
                    If CDec(ds1.Tables(0).Rows(j)("TaxCus")) < 0 Then
                        DataGridView1.Rows(i).Cells(7).Value = ds1.Tables(0).Rows(j)("TaxCus").ToString.Replace("-", "")
                        DataGridView1.Rows(i).Cells(8).Value = ""
                    Else
                        DataGridView1.Rows(i).Cells(7).Value = ""
                        DataGridView1.Rows(i).Cells(8).Value = ds1.Tables(0).Rows(j)("TaxCus")
                    End If

                    ' sale adds ct0 through ct8 and sumvat adds VatCal and VatMiner, each text
                    ' converted by Cdec2. Column 9 shows their sum, so sale 1,000 and sumvat 70
                    ' give 1,070.00.
                    Dim sale As Decimal = 0
                    Dim sumvat As Decimal = 0
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct0").ToString, False)
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct1").ToString, False)
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct2").ToString, False)
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct3").ToString, False)
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct4").ToString, False)
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct5").ToString, False)
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct6").ToString, False)
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct7").ToString, False)
                    sale = sale + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("ct8").ToString, False)
                    sumvat = sumvat + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("VatCal").ToString, False)
                    sumvat = sumvat + LottoModule.Cdec2(ds1.Tables(0).Rows(j)("VatMiner").ToString, False)
                    DataGridView1.Rows(i).Cells(9).Value = Format(sale + sumvat, "##,##0.00")

                    TextBoxX10.Text = Format(CDec(TextBoxX10.Text) + sale + sumvat, "##,##0.00")

                    ' A zero amount is shown as a blank cell rather than 0.00.
                    If Not sale = 0 Then
                        DataGridView1.Rows(i).Cells(10).Value = Format(sale, "##,##0.00")
                    Else
                        DataGridView1.Rows(i).Cells(10).Value = ""
                    End If

                    If Not sumvat = 0 Then
                        DataGridView1.Rows(i).Cells(11).Value = Format(sumvat, "##,##0.00")
                    Else
                        DataGridView1.Rows(i).Cells(11).Value = ""
                    End If


                    Exit For
                End If

            Next

        Next

        SumALL()

    End Sub

    Sub SAVE()


        ' DoEvents lets the panel paint before the wait cursor and the database work begin.
        PanelEx3.Visible = True
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor

        DataGridView1.Focus()
        ' SumALL runs first because it sets TextBoxX7 and TextBoxX8, which every insert below
        ' stores.
        Call SumALL()

        Dim ee As Integer
        Dim sql As String
        ' The delete comes before the inserts, so each save replaces the branch's print rows
        ' instead of adding to them.
        LottoModule.connect("DELETE FROM printcustomer WHERE branch_id = " & LottoModule.Branch_ID)

        For ee = 0 To DataGridView2.Rows.Count - 1
            sql = ""


            sql = "	INSERT INTO printcustomer "
            sql = sql & "("
            sql = sql & "BC"
            sql = sql & ",branch_id"
            sql = sql & ",Branch_CSHID"
            sql = sql & ",Branch_Name1"
            sql = sql & ",Branch_Name2"
            sql = sql & ",Branch_Address1"
            sql = sql & ",Branch_Address2"
            sql = sql & ",Branch_Tel"
            sql = sql & ",TAX_ID"
            sql = sql & ",Branch_CODE"
            sql = sql & ",total_SUM_COST,total_VAT_MINER"
            sql = sql & ")"
            sql = sql & "   VALUES"
            sql = sql & "('"
            ' BC gets a new value from get_id for each row and is quoted as text. Branch_ID is
            ' appended unquoted. @p0 to @p9 take, in order, the ten values passed to connect
            ' below.
            sql = sql & LottoModule.get_id("printcustomer", "BC")
            sql = sql & "'," & LottoModule.Branch_ID
            sql = sql & ",@p0"
            sql = sql & ",@p1"
            sql = sql & ",@p2"
            sql = sql & ",@p3"
            sql = sql & ",@p4"
            sql = sql & ",@p5"
            sql = sql & ",@p6"
            sql = sql & ",@p7"
            sql = sql & ",@p8"
            sql = sql & ",@p9"
            sql = sql & ")"


            ' Cells 0 to 7 of the row fill @p0 to @p7, and & "" turns a Nothing cell into an empty
            ' string. TextBoxX7 and TextBoxX8 fill @p8 and @p9, so every row carries the same
            ' balance.
            LottoModule.connect(sql, CStr(DataGridView2.Rows(ee).Cells(0).Value) & "", CStr(DataGridView2.Rows(ee).Cells(1).Value) & "", CStr(DataGridView2.Rows(ee).Cells(2).Value) & "", CStr(DataGridView2.Rows(ee).Cells(3).Value) & "", _
                                CStr(DataGridView2.Rows(ee).Cells(4).Value) & "", CStr(DataGridView2.Rows(ee).Cells(5).Value) & "", CStr(DataGridView2.Rows(ee).Cells(6).Value) & "", CStr(DataGridView2.Rows(ee).Cells(7).Value) & "", _
                                TextBoxX7.Text, TextBoxX8.Text)
        Next

        ' Only the cursor is restored here; PanelEx3 stays visible.
        Me.Cursor = Cursors.Default


    End Sub

    Sub SumALL()

        Dim orealbaht, refbaht, voidbaht, percenbaht As Decimal, realbaht As Decimal
        Dim SumNoat As Decimal
        Dim i As Integer

        orealbaht = 0
        realbaht = 0
        refbaht = 0
        voidbaht = 0
        percenbaht = 0

        ' Blank cells are skipped. Columns 4 to 6, where RunCus puts the place names, add through
        ' cdec0 as the print's totals do, so a name counts 0; columns 7 and 8 must convert with
        ' CDec or this throws.
        For i = 0 To DataGridView1.Rows.Count - 1
            If Not CStr(DataGridView1.Rows(i).Cells(4).Value) = "" Then
                orealbaht = orealbaht + cdec0(DataGridView1.Rows(i).Cells(4).Value)
            End If

            If Not CStr(DataGridView1.Rows(i).Cells(5).Value) = "" Then
                realbaht = realbaht + cdec0(DataGridView1.Rows(i).Cells(5).Value)
            End If

            If Not CStr(DataGridView1.Rows(i).Cells(6).Value) = "" Then
                refbaht = refbaht + cdec0(DataGridView1.Rows(i).Cells(6).Value)
            End If
            If Not CStr(DataGridView1.Rows(i).Cells(7).Value) = "" Then
                percenbaht = percenbaht + CDec(DataGridView1.Rows(i).Cells(7).Value)
            End If

            If Not CStr(DataGridView1.Rows(i).Cells(8).Value) = "" Then
                voidbaht = voidbaht + CDec(DataGridView1.Rows(i).Cells(8).Value)
            End If

            Try
                ' Column 1 is reformatted as a number. When its value does not convert, CDec
                ' throws and the empty catch leaves the cell as it was.
                DataGridView1.Rows(i).Cells(1).Value = Format(CDec(DataGridView1.Rows(i).Cells(1).Value), "##,##0.00")
            Catch ex As Exception

            End Try


        Next

        ' A total of zero leaves its text box untouched instead of clearing it, so a value from an
        ' earlier run can remain.
        If Not orealbaht = 0 Then
            TextBoxX1.Text = Format(CDec(orealbaht), "###,##0.00")
        End If
        If Not realbaht = 0 Then
            TextBoxX2.Text = Format(CDec(realbaht), "###,##0.00")
        End If

        If Not refbaht = 0 Then
            TextBoxX3.Text = Format(CDec(refbaht), "###,##0.00")
        End If
        If Not percenbaht = 0 Then
            TextBoxX4.Text = Format(CDec(percenbaht), "###,##0.00")
        End If
        If Not voidbaht = 0 Then
            TextBoxX5.Text = Format(CDec(voidbaht), "###,##0.00")
        End If


        SumNoat = 0
        ' percenbaht and voidbaht are not reset here. Columns 6 and 7 of DataGridView2 are added
        ' on top of the DataGridView1 totals, and any non-blank cell that CDec cannot convert
        ' throws.
        For i = 0 To DataGridView2.Rows.Count - 1

            If Not CStr(DataGridView2.Rows(i).Cells(6).Value) = "" Then
                percenbaht = percenbaht + CDec(DataGridView2.Rows(i).Cells(6).Value)
            End If
            If Not CStr(DataGridView2.Rows(i).Cells(7).Value) = "" Then
                voidbaht = voidbaht + CDec(DataGridView2.Rows(i).Cells(7).Value)
            End If


        Next
        ' A positive difference gives the first label with percenbaht minus voidbaht. Zero or a
        ' negative difference gives the second label with the reverse, so 200 and 500 give the
        ' second label and 300.00.
        If (percenbaht - voidbaht) > 0 Then
            TextBoxX7.Text = "ชำระ"
            TextBoxX8.Text = Format(CDec(percenbaht - voidbaht), "###,##0.00")
        Else
            TextBoxX7.Text = "เบิก"
            TextBoxX8.Text = Format(CDec(voidbaht - percenbaht), "###,##0.00")
        End If


    End Sub

    Sub RunGrid()

        Dim i As Integer
        ' This adds ten rows and numbers column 0 from 1 to 10, and RunCus later overwrites column
        ' 0 of these rows with branch data. A second call adds ten more rows, but the indices
        ' restart at 0, so it renumbers the first ten.
        For i = 0 To 9
            DataGridView2.Rows.Add()
            DataGridView2.Rows(i).Cells(0).Value = i + 1

        Next


    End Sub
End Class
