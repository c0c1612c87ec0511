' Builds a per-customer balance view from CUST_TO_CUST_CALENDAR in two passes over one query
' result. The first pass totals amounts per whole EXP1_NUM into DataGridView1. The second pass
' lists the rows accepted by check_num in ListView1, adds their amounts to the matching grid
' column, and keeps a running total in รวมยอด. Both passes scale EXP1 by GET_จำนวนชุดลาว of
' ATTACH1. The grid rows must exist before the second pass, because it finds them by number.
Partial Public Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub runall()
        ListView1.Items.Clear()
        ' Single quotes in CUST_ID are doubled. Sorting by PAID1 then EXP1_NUM keeps rows with the
        ' same key together, which the j counter relies on.
        Dim ds As DataSet = connect("select * from CUST_TO_CUST_CALENDAR WHERE CUST_ID='" & Replace(CUST_ID, "'", "''") & "' ORDER BY PAID1 DESC,EXP1_NUM,PEER DESC,CAL_ITEM_ROW_ID")
        Dim i As String = ""
        Dim j As Integer = 0 'นับจำนวนเลขที่ซ้ำ
        ' Counts rows left out of ListView1, so index - sameid is a row's item position. For
        ' example, if row 1 is skipped, row 2 becomes item 1.
        Dim sameid As Integer = 0
        Dim max_val As Integer = 0 'หาค่าความยาว สร้าง Column 
        For index As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Floor makes 2.5 count as number 2. With no rows, max_val stays 0 and the grid loop
            ' never runs.
            max_val = Math.Max(Math.Floor(CDec(ds.Tables(0).Rows(index)("EXP1_NUM"))), max_val)
        Next
        For index0 As Integer = 1 To max_val   'ยอดคงเหลือ
            Dim sumx As Integer = index0
            Dim nw As Decimal = 0
            For index1 As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' For example, a row with EXP1 10 and a set count of 3 adds 30 to this number's
                ' total.
                If index0 = Math.Floor(CDec(ds.Tables(0).Rows(index1)("EXP1_NUM"))) Then
                    Dim nm As Decimal = ds.Tables(0).Rows(index1)("EXP1")
                    Dim xd As Decimal = GET_จำนวนชุดลาว(ds.Tables(0).Rows(index1)("ATTACH1").ToString)
                    nm = nm * xd
                    nw += nm
                End If
            Next
            ' Numbers whose total is zero get no grid row, so the later lookup for them finds
            ' nothing.
            If nw <> 0 Then
                DataGridView1.Rows.Add(1)
                DataGridView1.Item(0, DataGridView1.Rows.Count - 1).Value = sumx
                DataGridView1.Item(1, DataGridView1.Rows.Count - 1).Value = Format(nw, "#,###.0").Replace(".00", "")
                ' ราคา.Text must parse as a decimal, or CDec throws.
                DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = Format(nw * CDec(ราคา.Text), "#,##0").Replace(".00", "")
            End If
        Next
        For index As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' j restarts at 1 when the PAID1-EXP1_NUM key changes, so keys A, A, B give 1, 2, 1.
            If i <> ds.Tables(0).Rows(index)("PAID1") & "-" & ds.Tables(0).Rows(index)("EXP1_NUM") Then
                j = 1
            End If

            Dim s As String = check_num(CStr(ds.Tables(0).Rows(index)("PEER")), index)
            Dim a As Decimal = ds.Tables(0).Rows(index)("EXP1")
            Dim aa As Decimal = GET_จำนวนชุดลาว(ds.Tables(0).Rows(index)("ATTACH1").ToString)
            a = a * aa
            If s <> "" Then
                Me.ListView1.Items.Add(ds.Tables(0).Rows(index)("PAID1") & "." & ds.Tables(0).Rows(index)("EXP1_NUM"))
                Me.ListView1.Items(index - sameid).SubItems.Add(j)
                Me.ListView1.Items(index - sameid).SubItems.Add(ds.Tables(0).Rows(index)("PEER"))
                Me.ListView1.Items(index - sameid).SubItems.Add(a)

                Dim b1 As Decimal = 0
                For index2 As Integer = 0 To WIN_ALL.Count - 1
                    ' b1 comes from the first 7 characters of the first WIN_ALL entry containing
                    ' label s. If no entry matches, b1 stays 0 and the winnings show 0.
                    If WIN_ALL(index2).ToString.IndexOf(s) <> -1 Then
                        b1 = WIN_ALL(index2).ToString.Substring(0, 7)
                        Exit For
                    End If
                Next
                Me.ListView1.Items(index - sameid).SubItems.Add(Format(b1 * a, "#,##0").Replace(".00", ""))
                Me.ListView1.Items(index - sameid).SubItems.Add(s)
                Me.ListView1.Items(index - sameid).SubItems.Add(Format(b1, "#,##0").Replace(".00", ""))
                Me.ListView1.ForeColor = Color.Red

                For index2 As Integer = 0 To DataGridView1.Rows.Count - 1
                    If CInt(DataGridView1.Item(0, index2).Value) = Math.Floor(CDec(ds.Tables(0).Rows(index)("EXP1_NUM"))) Then
                        Dim tu As Integer = -1
                        ' Maps the label in s to a grid column from 3 to 12. Any other label
                        ' leaves tu at -1, and no cell changes.
                        If s = "3 ตัวบน" Then
                            tu = 3
                        ElseIf s = "3 ตัวโต๊ด" Then
                            tu = 4
                        ElseIf s = "2 ตัวบน" Then
                            tu = 5
                        ElseIf s = "2 ตัวล่าง" Then
                            tu = 6
                        ElseIf s = "3 ตัวหน้า" Then
                            tu = 7
                        ElseIf s = "3 ตัวหลัง" Then
                            tu = 8
                        ElseIf s = "3 ตัวล่าง" Then
                            tu = 9
                        ElseIf s = "2 ตัวหน้า" Then
                            tu = 10
                        ElseIf s = "2 ตัวหลัง" Then
                            tu = 11
                        ElseIf s = "เลขคู่" Then
                            tu = 12
                        End If
                        If tu <> -1 Then
                            DataGridView1.Item(tu, index2).Value = Format(Cdec0(CStr(DataGridView1.Item(tu, index2).Value)) + Cdec0(CStr(a)), "#,##0").Replace(".00", "")
                        End If
                        Exit For
                    End If
                Next
            Else
                sameid += 1
            End If
            รวมยอด.Text = Format(CDec(รวมยอด.Text) + a, "#,##0").Replace(".00", "")
            i = ds.Tables(0).Rows(index)("PAID1") & "-" & ds.Tables(0).Rows(index)("EXP1_NUM")
            j += 1


        Next
        sumgrid()
    End Sub
    Sub sumgrid()
    End Sub
End Class
