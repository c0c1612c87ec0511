' Fills two grids from query results and totals the figures. DataGridView2 gets one row per
' s_alldate entry, and DataGridView1 gets one row per tb_buy_D order numbered '099'. Each
' DataGridView1 row is then matched by day and date to a buy99_calculate row, whose results and
' ChessMoney fill the rest of its columns and add to the running total in TextBoxX10. Date cells
' are translated through td_md only after matching, and RUN_EXPORT runs last, once both grids hold
' their final values.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Partial Public Class FrmLottoMainF6_TOTAL
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The format of the totals, which CDec reads back.
    Private Const DecimalFormat As String = "#,##0.00"

    Public Sub RunCus()

        ' Starts the running total at zero so the CDec read-back in the matching loop has a number
        ' to add to.
        TextBoxX10.Text = 0
        Dim Puntmp As String
        Dim dsmd As DataSet = connect("SELECT * FROM td_md order by md_day")

        Dim ds As DataSet = connect("select * from s_alldate order by do_date") : 'แปลงหวย

        ' Writes into rows by index without adding any, so DataGridView2 must already hold at
        ' least as many rows as the query returns; columns 4 and 5 are cleared.
        For i1 As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Puntmp = ds.Tables(0).Rows(i1)("SDate")
            DataGridView2.Rows(i1).Cells(0).Value = i1 + 1
            DataGridView2.Rows(i1).Cells(1).Value = ds.Tables(0).Rows(i1)("do_date")
            DataGridView2.Rows(i1).Cells(2).Value = Puntmp
            DataGridView2.Rows(i1).Cells(3).Value = ds.Tables(0).Rows(i1)("MDay")
            DataGridView2.Rows(i1).Cells(4).Value = ""
            DataGridView2.Rows(i1).Cells(5).Value = ""
            DataGridView2.Rows(i1).Cells(6).Value = ds.Tables(0).Rows(i1)("trad3")
            DataGridView2.Rows(i1).Cells(7).Value = ds.Tables(0).Rows(i1)("trad2")
        Next
        Dim ds1 As DataSet = connect("select * from tb_buy_D where Od_Number='099'")

        For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1
            Puntmp = ds1.Tables(0).Rows(i)("Od_Date")
            ' Row i is written by index, so it lines up with the row just added only when the grid
            ' starts empty.
            DataGridView1.Rows.Add()
            DataGridView1.Rows(i).Cells(0).Value = i + 1
            DataGridView1.Rows(i).Cells(1).Value = ds1.Tables(0).Rows(i)("Od_Day")
            DataGridView1.Rows(i).Cells(2).Value = ds1.Tables(0).Rows(i)("Od_Month")
            DataGridView1.Rows(i).Cells(3).Value = Puntmp
        Next
        Dim ds2 As DataSet = connect("select * from buy99_calculate")

        For i As Integer = 0 To ds2.Tables(0).Rows.Count - 1
            ' Only the first grid row with the same Od_Day and Od_Date takes the values, because
            ' of the Exit For below; a later duplicate row keeps its blank cells.
            For j As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(j).Cells(1).Value = ds2.Tables(0).Rows(i)("Od_Day") And DataGridView1.Rows(j).Cells(3).Value = ds2.Tables(0).Rows(i)("Od_Date") Then
                    DataGridView1.Rows(j).Cells(4).Value = ds2.Tables(0).Rows(i)("resultp2")
                    DataGridView1.Rows(j).Cells(5).Value = ds2.Tables(0).Rows(i)("resultp3")
                    DataGridView1.Rows(j).Cells(6).Value = ds2.Tables(0).Rows(i)("resultp6")
                    ' The sign picks the column: a negative amount goes to column 7 with its minus
                    ' removed, zero or more goes to column 8, and column 12 gets the unsigned
                    ' amount either way. For example -150 puts 150 in column 7 and blanks column
                    ' 8.
                    If CDec(ds2.Tables(0).Rows(i)("ChessMoney")) < 0 Then
                        DataGridView1.Rows(j).Cells(7).Value = ds2.Tables(0).Rows(i)("ChessMoney").ToString.Replace("-", "")
                        DataGridView1.Rows(j).Cells(8).Value = ""
                        DataGridView1.Rows(j).Cells(12).Value = Cdec2(ds2.Tables(0).Rows(i)("ChessMoney").ToString.Replace("-", ""), False)

                    Else
                        DataGridView1.Rows(j).Cells(7).Value = ""
                        DataGridView1.Rows(j).Cells(8).Value = ds2.Tables(0).Rows(i)("ChessMoney")
                        DataGridView1.Rows(j).Cells(12).Value = Cdec2(CStr(ds2.Tables(0).Rows(i)("ChessMoney")), False)
                    End If

                    ' resultp2 to resultp10 add into Sumtt, resultp11 and resultp12 into Sumz. For
                    ' example Sumtt 1200 and Sumz -200 give 1,000.00 in column 9 and add 1000 to
                    ' the total.
                    Dim Sumtt As Decimal = 0
                    Dim Sumz As Decimal = 0
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp2").ToString, False)
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp3").ToString, False)
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp4").ToString, False)
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp5").ToString, False)
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp6").ToString, False)
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp7").ToString, False)
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp8").ToString, False)
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp9").ToString, False)
                    Sumtt += Cdec2(ds2.Tables(0).Rows(i)("resultp10").ToString, False)
                    Sumz += Cdec2(ds2.Tables(0).Rows(i)("resultp11").ToString, False)
                    Sumz += Cdec2(ds2.Tables(0).Rows(i)("resultp12").ToString, False)
                    DataGridView1.Rows(j).Cells(9).Value = Format(Sumtt + Sumz, DecimalFormat)
                    TextBoxX10.Text = Format(CDec(TextBoxX10.Text) + Sumtt + Sumz, DecimalFormat)
                    ' A zero part shows as an empty cell rather than 0.00.
                    If Sumtt <> 0 Then
                        DataGridView1.Rows(j).Cells(10).Value = Format(Sumtt, DecimalFormat)
                    Else
                        DataGridView1.Rows(j).Cells(10).Value = ""
                    End If
                    If Sumz <> 0 Then
                        DataGridView1.Rows(j).Cells(11).Value = Format(Sumz, DecimalFormat)
                    Else
                        DataGridView1.Rows(j).Cells(11).Value = ""
                    End If

                    Exit For
                End If
            Next
        Next
        ' Replaces each date with the td_md do_date whose SDate equals it, and a date with no
        ' match stays as it was. This must follow the matching loop, which compares column 3
        ' against the untranslated Od_Date.
        For j As Integer = 0 To DataGridView1.Rows.Count - 1
            Dim md As Object = DataGridView1.Rows(j).Cells(3).Value
            For i As Integer = 0 To dsmd.Tables(0).Rows.Count - 1
                If dsmd.Tables(0).Rows(i)("SDate") = md Then
                    md = dsmd.Tables(0).Rows(i)("do_date")
                    Exit For
                End If
            Next

            DataGridView1.Rows(j).Cells(3).Value = md
        Next
        ' Same translation for the SDate values held in column 2 of DataGridView2.
        For j As Integer = 0 To DataGridView2.Rows.Count - 1
            Dim md As Object = DataGridView2.Rows(j).Cells(2).Value
            For i As Integer = 0 To dsmd.Tables(0).Rows.Count - 1
                If dsmd.Tables(0).Rows(i)("SDate") = md Then
                    md = dsmd.Tables(0).Rows(i)("do_date")
                    Exit For
                End If
            Next

            DataGridView2.Rows(j).Cells(2).Value = md
        Next
        RUN_EXPORT()
    End Sub
End Class
