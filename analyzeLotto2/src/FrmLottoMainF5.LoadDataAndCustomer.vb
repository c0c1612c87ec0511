' Fills the lotto entry form for one record of the p2_F5_Add table and keeps its totals current
' during editing. LOAD_DATA copies the saved rows from re_F5_Add into DataGridView1 and the saved
' rates into the PTT boxes. LOAD_CUS builds the branch reference banner and fills the p rate boxes
' from the same record. RunGrid instead gives an empty 20-row grid, and CellEndEdit checks each
' edited cell. All of them act through Branch_ID and F5_ID, and the ISEDIT, EditID and rnow/cnow
' fields that other form code reads.
Imports System
Imports system.IO
Imports Microsoft.Office
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form


    Sub LOAD_DATA()
        Dim nu As Integer = 0
        Dim rs As DataSet = connect("SELECT * FROM tb_setup")
        Dim shs As Boolean = False
        Try
            ' Any failure reading the sql flag, such as an empty tb_setup, is swallowed, so shs
            ' stays False.
            shs = rs.Tables(0).Rows(0)("sql")
        Catch : End Try
        ' Rows are loaded only when this branch's record has stat_amount 3; otherwise the grid is
        ' left as it is.
        Dim rs2 As DataSet = connect("SELECT * FROM p2_F5_Add WHERE branch_id=" & Branch_ID & " and stat_amount= 3 and p2id =" & F5_ID)
        If rs2.Tables(0).Rows.Count <> 0 Then
            Dim rs3 As DataSet = connect("SELECT * FROM re_F5_Add WHERE p2id =" & rs2.Tables(0).Rows(0)("p2id") & "")
            EditID = rs2.Tables(0).Rows(0)("p2id")
            For i As Integer = 0 To rs3.Tables(0).Rows.Count - 1
                Dim ischeck As Boolean = True
                ' Empty rows are skipped only when isscreenShort is non-empty and the setup flag
                ' is False.
                If isscreenShort <> "" And shs = False Then
                    If rs3.Tables(0).Rows(i)("r1").ToString = "" And rs3.Tables(0).Rows(i)("r2").ToString = "" And rs3.Tables(0).Rows(i)("c1").ToString = "" And rs3.Tables(0).Rows(i)("c2").ToString = "" And rs3.Tables(0).Rows(i)("c3").ToString = "" And rs3.Tables(0).Rows(i)("c4").ToString = "" And rs3.Tables(0).Rows(i)("c5").ToString = "" And rs3.Tables(0).Rows(i)("c6").ToString = "" And rs3.Tables(0).Rows(i)("t1").ToString = "" And rs3.Tables(0).Rows(i)("t2").ToString = "" And rs3.Tables(0).Rows(i)("t3").ToString = "" And rs3.Tables(0).Rows(i)("t4").ToString = "" Then
                        ischeck = False
                        nu += 1
                    End If
                End If
                If ischeck = True Then
                    DataGridView1.Rows.Add()
                    ' Skipped rows shift grid positions up but keep their source number. For
                    ' example, if source row 1 of 0–3 is empty, source row 2 lands in grid row 1
                    ' showing 3.
                    DataGridView1.Rows(i - nu).Cells(0).Value = i + 1
                    DataGridView1.Rows(i - nu).Cells(1).Value = rs3.Tables(0).Rows(i)("r1").ToString
                    DataGridView1.Rows(i - nu).Cells(2).Value = rs3.Tables(0).Rows(i)("r2").ToString
                    DataGridView1.Rows(i - nu).Cells(3).Value = rs3.Tables(0).Rows(i)("c1").ToString
                    DataGridView1.Rows(i - nu).Cells(4).Value = rs3.Tables(0).Rows(i)("c2").ToString
                    DataGridView1.Rows(i - nu).Cells(5).Value = rs3.Tables(0).Rows(i)("c3").ToString
                    DataGridView1.Rows(i - nu).Cells(6).Value = rs3.Tables(0).Rows(i)("c4").ToString
                    DataGridView1.Rows(i - nu).Cells(7).Value = rs3.Tables(0).Rows(i)("c5").ToString
                    DataGridView1.Rows(i - nu).Cells(8).Value = rs3.Tables(0).Rows(i)("c6").ToString
                    DataGridView1.Rows(i - nu).Cells(9).Value = rs3.Tables(0).Rows(i)("t1").ToString
                    DataGridView1.Rows(i - nu).Cells(10).Value = rs3.Tables(0).Rows(i)("t2").ToString
                    DataGridView1.Rows(i - nu).Cells(11).Value = rs3.Tables(0).Rows(i)("t3").ToString
                    DataGridView1.Rows(i - nu).Cells(12).Value = rs3.Tables(0).Rows(i)("t4").ToString
                End If
            Next

            PTT1.Text = rs2.Tables(0).Rows(0)("paylotto")
            PTT2.Text = rs2.Tables(0).Rows(0)("punit2")
            PTT3.Text = rs2.Tables(0).Rows(0)("punit3")
            PTT4.Text = rs2.Tables(0).Rows(0)("pcom")
            PTT6.Text = rs2.Tables(0).Rows(0)("pshare1345")
            PTT7.Text = rs2.Tables(0).Rows(0)("punitruntot")
            PTT8.Text = rs2.Tables(0).Rows(0)("pf1245")

            เก็บจ่ายedit = Cdec0(rs2.Tables(0).Rows(0)("paybilltotal"))
            SUMGRID()
            If เก็บจ่ายedit <> Cdec0(tt3.Text) Then ISEDIT = True
        End If

        ' Without isscreenShort no rows were skipped, so every grid row, including any added
        ' earlier, is numbered 1, 2, 3 … in order.
        If isscreenShort = "" Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
        End If
    End Sub

    Sub LOAD_CUS()

        Dim rs As DataSet = connect("SELECT * FROM tb_setbranchs")
        Dim b_date As String = ""
        If rs.Tables(0).Rows.Count <> 0 Then
            ' Only the first tb_setbranchs row is used. Format returns the year as text, and +
            ' binds tighter than &, so the year is added numerically. For example, 15 March 2024
            ' becomes "15/03/2567".
            b_date = Format(rs.Tables(0).Rows(0)("datestart"), "dd/MM/") & Format(rs.Tables(0).Rows(0)("datestart"), "yyyy") + 543
            ' A non-empty dateend is read as an OLE Automation date number and replaces the start
            ' date in the banner.
            If rs.Tables(0).Rows(0)("dateend").ToString <> "" Then b_date = Format(Date.FromOADate(rs.Tables(0).Rows(0)("dateend")), "dd/MM/") & Format(Date.FromOADate(rs.Tables(0).Rows(0)("dateend")), "yyyy") + 543
            b_date &= " " & rs.Tables(0).Rows(0)("name_branch")
            b_date &= "   ติดต่อ " & rs.Tables(0).Rows(0)("phone")
            b_date &= "   " & rs.Tables(0).Rows(0)("tringpay_date")
            b_date &= "   " & rs.Tables(0).Rows(0)("open_date")
            b_date &= "   " & rs.Tables(0).Rows(0)("close_date")
            b_date &= "   " & rs.Tables(0).Rows(0)("tringpay_date")
        End If
        PanelEx4.Text = "ข้อมูลอ้างอิง  " & b_date
        'เต็ม====================================
        Dim rs1 As DataSet = connect("SELECT * FROM p2_F5_Add WHERE branch_id=" & Branch_ID & " and p2id=" & F5_ID)
        p1.Text = Cdec2(rs1.Tables(0).Rows(0)("paylotto"), False) & " %"
        p2.Text = Cdec2(rs1.Tables(0).Rows(0)("punit2"), False) & " %"
        p3.Text = Cdec2(rs1.Tables(0).Rows(0)("punit3"), True)
        p4.Text = Cdec2(rs1.Tables(0).Rows(0)("pcom"), True)
        p5.Text = Cdec2(rs1.Tables(0).Rows(0)("pshare1345"), True)
        p6.Text = Cdec2(rs1.Tables(0).Rows(0)("punit2down"), True)
        p7.Text = Cdec2(rs1.Tables(0).Rows(0)("punit3down"), True)
        p8.Text = Cdec2(rs1.Tables(0).Rows(0)("punitruntop"), True)
        p9.Text = Cdec2(rs1.Tables(0).Rows(0)("punitrundown"), True)
        p12.Text = Cdec2(rs1.Tables(0).Rows(0)("pf1245"), True)
        '============================อั้น
        p4T.Text = Cdec2(rs1.Tables(0).Rows(0)("com_limit_p2T"), True)
        p5T.Text = Cdec2(rs1.Tables(0).Rows(0)("com_limit_p3T"), True)
        ' When an อั้น flag is set, the box already filled above is overwritten with the matching
        ' LT limit. ToString turns a DBNull into text before Cdec0 converts it.
        If อั้น_2UP = True Then p3.Text = Cdec2(Cdec0(rs1.Tables(0).Rows(0)("LT2up").ToString), True)
        If อั้น_3UP = True Then p4.Text = Cdec2(Cdec0(rs1.Tables(0).Rows(0)("LT3up").ToString), True)
        If อั้น_2DOWN = True Then p5.Text = Cdec2(Cdec0(rs1.Tables(0).Rows(0)("LT2down").ToString), True)
        If อั้น_3DOWN = True Then p6.Text = Cdec2(Cdec0(rs1.Tables(0).Rows(0)("LT3d").ToString), True)
        If อั้น_3TOD = True Then p7.Text = Cdec2(Cdec0(rs1.Tables(0).Rows(0)("LT3u").ToString), True)
        If อั้น_RUNUP = True Then p8.Text = Cdec2(Cdec0(rs1.Tables(0).Rows(0)("LTrun1up").ToString), True)
        If อั้น_RUNDOWN = True Then p9.Text = Cdec2(Cdec0(rs1.Tables(0).Rows(0)("LTrun1down").ToString), True)
        If อั้น_2TOD = True Then p12.Text = Cdec2(Cdec0(rs1.Tables(0).Rows(0)("LT2tod").ToString), True)
    End Sub

    Sub RunGrid()
        ' Starts a blank form with rows numbered 1 to 20.
        For i As Integer = 0 To 19
            DataGridView1.Rows.Add()
            DataGridView1.Rows(i).Cells(0).Value = i + 1
        Next

    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' A lone "." and any non-numeric value are blanked. An empty cell stays empty because
        ' IsNumeric("") is False.
        If CStr(DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "." Then DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
        If Not IsNumeric(DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""

        ' The edited cell's position is saved in rnow and cnow before Timer1 starts. Totals are
        ' then recomputed and the form is marked as changed.
        rnow = e.RowIndex
        cnow = e.ColumnIndex
        Timer1.Enabled = True
        SUMGRID()
        ISEDIT = True
    End Sub

End Class
