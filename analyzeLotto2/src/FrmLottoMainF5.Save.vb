Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Data.OleDb
Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' SAVE rewrites the stored sheet in full. It deletes the rows keyed by EditID, inserts one
    ''' summary row built from the form's boxes, and then inserts one detail row per grid row. Each
    ''' new row carries the new ID in its F5_ID column, and EditID takes that ID. Calling SAVE twice
    ''' therefore leaves one copy, because the second call deletes what the first wrote.
    ''' </summary>
    Sub SAVE()

        ' Moving focus to a button and back to the grid ends any cell edit in progress.
        ' CellEndEdit then cleans the value before it is read below.
        ButtonX1.Focus() : DataGridView1.Focus()
        ' The busy panel is shown and DoEvents lets it paint before the database work starts.
        Me.PanelEx3.Visible = True
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        ' Totals are recomputed first so the t, tt and PTT boxes written below match the grid as
        ' it is now.
        SUMGRID()

        ' Both deletes use the id from the previous save or load, not the one fetched further
        ' down. This keeps the new rows from being removed by their own save.
        connect("DELETE from tb_print_detail where F5_ID=" & EditID)
        connect("DELETE from tb_data1 where F5_ID=" & EditID)

        ' The bar advances once for every grid row in the final loop, including skipped rows, so
        ' it ends exactly at Maximum.
        ProgressBarX1.Maximum = DataGridView1.Rows.Count
        ProgressBarX1.Value = 0

        ' counx counts rows with anything in columns 1 to 9. Columns 10 to 12 are not checked, so
        ' a row filled only in column 11 is not counted here, although it is still inserted below.
        ' The count is written to PP_THANG.
        Dim counx As Integer = 0
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            With DataGridView1
                If CStr(.Rows(i).Cells(1).Value) <> "" Or CStr(.Rows(i).Cells(2).Value) <> "" Or CStr(.Rows(i).Cells(3).Value) <> "" _
                    Or CStr(.Rows(i).Cells(4).Value) <> "" Or CStr(.Rows(i).Cells(5).Value) <> "" Or CStr(.Rows(i).Cells(6).Value) <> "" _
                    Or CStr(.Rows(i).Cells(7).Value) <> "" Or CStr(.Rows(i).Cells(8).Value) <> "" Or CStr(.Rows(i).Cells(9).Value) <> "" Then
                    counx += 1
                End If
            End With
        Next


        Dim pp_t3_1, pp_t3_dif As Decimal
        pp_t3_1 = 0 : pp_t3_dif = 0
        ' Non-numeric text in PTT1 or PTT4 is sent as 0 instead of breaking the SQL text.
        If IsNumeric(PTT1.Text) Then pp_t3_1 = PTT1.Text
        If IsNumeric(PTT4.Text) Then pp_t3_dif = PTT4.Text
        ' This update matches on the form's F5_ID, while the deletes above match on EditID.
        Dim sSQL$ = "UPDATE tb_print_detail SET PP_t3_1=" & pp_t3_1 & ",PP_t3_dif=" & pp_t3_dif & _
                " WHERE F5_ID=" & F5_ID
        connect(sSQL)

        Dim ID As Integer



        ID = get_id("tb_print_detail", "id")
        ' Setting EditID here is what lets the next SAVE delete exactly the rows inserted below.
        EditID = ID

        Dim sql As String

        ' The column list has 60 names and the VALUES list has 60 entries in the same order.
        ' Adding or removing a column means changing both lists and the arguments passed to
        ' connect.
        sql = "INSERT Into tb_data1 (F5_ID"
        sql = sql & ",Print_ID"
        sql = sql & ",F5_NAME"
        sql = sql & ",PA1"
        sql = sql & ",PA2"
        sql = sql & ",PA3"
        sql = sql & ",PA4"
        sql = sql & ",PA5"
        sql = sql & ",PA6"
        sql = sql & ",PA7"
        sql = sql & ",PA8"
        sql = sql & ",PA9"
        sql = sql & ",PA11"
        sql = sql & ",T3T1"
        sql = sql & ",T3T2"
        sql = sql & ",PH1"
        sql = sql & ",PH2"
        sql = sql & ",PH3"
        sql = sql & ",PH4"
        sql = sql & ",PH5"
        sql = sql & ",PH6"
        sql = sql & ",PH7"
        sql = sql & ",PH8"
        sql = sql & ",PH9"
        sql = sql & ",PH11"
        sql = sql & ",T4T1"
        sql = sql & ",T4T2"
        sql = sql & ",PP1"
        sql = sql & ",PP2"
        sql = sql & ",PP3"
        sql = sql & ",PP4"
        sql = sql & ",PP5"
        sql = sql & ",PP6"
        sql = sql & ",PP7"
        sql = sql & ",PP8"
        sql = sql & ",PP9"
        sql = sql & ",PP11"
        sql = sql & ",T5T1"
        sql = sql & ",T5T2"
        sql = sql & ",TT1"
        sql = sql & ",TT2"
        sql = sql & ",TT3_TEXT"
        sql = sql & ",TT3"
        sql = sql & ",PTT1"
        sql = sql & ",PTT2"
        sql = sql & ",PTT3"
        sql = sql & ",PTT4"
        sql = sql & ",PTT5"
        sql = sql & ",PTT6"
        sql = sql & ",PTT7"
        sql = sql & ",PTT8"
        sql = sql & ",PTT9"
        sql = sql & ",PP_THANG"
        sql = sql & ",BRANCH_ID"
        sql = sql & ",NPP1"
        sql = sql & ",NPP2"
        sql = sql & ",NPH1"
        sql = sql & ",NPH2"
        sql = sql & ",NNT1"
        sql = sql & ",NNT2"

        sql = sql & ")"
        sql = sql & " VALUES "
        sql = sql & "("

        ' The new ID goes into the F5_ID column, and the form's F5_ID goes into Print_ID.
        sql = sql & ID
        sql = sql & "," & F5_ID
        ' Placeholders @p0 to @p55 follow the order of the 56 values passed after sql in the
        ' connect call below. For example, @p0 is F5_NAME and @p1 is TextBoxX1.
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
        sql = sql & ",@p10"

        sql = sql & ",@p11"
        sql = sql & ",@p12"

        sql = sql & ",@p13"
        sql = sql & ",@p14"
        sql = sql & ",@p15"
        sql = sql & ",@p16"
        sql = sql & ",@p17"
        sql = sql & ",@p18"
        sql = sql & ",@p19"
        sql = sql & ",@p20"
        sql = sql & ",@p21"
        sql = sql & ",@p22"

        sql = sql & ",@p23"
        sql = sql & ",@p24"

        sql = sql & ",@p25"
        sql = sql & ",@p26"
        sql = sql & ",@p27"
        sql = sql & ",@p28"
        sql = sql & ",@p29"
        sql = sql & ",@p30"
        sql = sql & ",@p31"
        sql = sql & ",@p32"
        sql = sql & ",@p33"
        sql = sql & ",@p34"

        sql = sql & ",@p35"
        sql = sql & ",@p36"
        sql = sql & ",@p37"
        sql = sql & ",@p38"
        sql = sql & ",@p39"
        sql = sql & ",@p40"

        sql = sql & ",@p41"
        sql = sql & ",@p42"
        sql = sql & ",@p43"
        sql = sql & ",@p44"
        sql = sql & ",@p45"
        sql = sql & ",@p46"
        sql = sql & ",@p47"
        sql = sql & ",@p48"
        sql = sql & ",@p49"

        ' counx and Branch_ID are written as literal numbers into PP_THANG and BRANCH_ID, not as
        ' parameters.
        sql = sql & "," & counx
        sql = sql & "," & Branch_ID

        sql = sql & ",@p50"
        sql = sql & ",@p51"
        sql = sql & ",@p52"
        sql = sql & ",@p53"
        sql = sql & ",@p54"
        sql = sql & ",@p55"
        sql = sql & " "
        sql = sql & ")"
        ' The last six values reuse TextBoxX1, TextBoxX2, p1, p2, t1 and t2 for the NPP, NPH and
        ' NNT columns.
        connect(sql, F5_NAME, _
                TextBoxX1.Text, TextBoxX2.Text, TextBoxX3.Text, TextBoxX4.Text, TextBoxX5.Text, TextBoxX6.Text, TextBoxX7.Text, TextBoxX8.Text, TextBoxX9.Text, TextBoxX12.Text, TextBoxX4T.Text, TextBoxX5T.Text, _
                p1.Text, p2.Text, p3.Text, p4.Text, p5.Text, p6.Text, p7.Text, p8.Text, p9.Text, p12.Text, p4T.Text, p5T.Text, _
                t1.Text, t2.Text, t3.Text, t4.Text, t5.Text, t6.Text, t7.Text, t8.Text, t9.Text, t12.Text, t4T.Text, t5T.Text, _
                tt1.Text, tt2.Text, tt3_text.Text, tt3.Text, _
                PTT1.Text, PTT2.Text, PTT3.Text, PTT4.Text, PTT5.Text, PTT6.Text, PTT7.Text, PTT8.Text, PTT9.Text, _
                TextBoxX1.Text, TextBoxX2.Text, p1.Text, p2.Text, t1.Text, t2.Text)

        ' Only the last grid row is tested for being blank in columns 1 to 10. Every earlier row
        ' is inserted even when it is empty.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Dim F As Boolean = False
            If i = DataGridView1.Rows.Count - 1 Then
                If CStr(DataGridView1.Rows(i).Cells(1).Value) = "" And CStr(DataGridView1.Rows(i).Cells(2).Value) = "" And CStr(DataGridView1.Rows(i).Cells(3).Value) = "" _
                    And CStr(DataGridView1.Rows(i).Cells(4).Value) = "" And CStr(DataGridView1.Rows(i).Cells(5).Value) = "" And CStr(DataGridView1.Rows(i).Cells(6).Value) = "" _
                    And CStr(DataGridView1.Rows(i).Cells(7).Value) = "" And CStr(DataGridView1.Rows(i).Cells(8).Value) = "" And CStr(DataGridView1.Rows(i).Cells(9).Value) = "" _
                    And CStr(DataGridView1.Rows(i).Cells(10).Value) = "" Then
                    F = True
                End If
            End If

            If F = False Then

                ' Each detail row has 24 columns: the new ID, 13 parameters for PC1 to PC12 and
                ' PC0, and ten t4 and t5 fields fixed at '0'.
                sql = "INSERT Into tb_data1 ("
                sql = sql & "F5_ID"
                sql = sql & ",PC1"
                sql = sql & ",PC2"
                sql = sql & ",PC3"
                sql = sql & ",PC4"
                sql = sql & ",PC5"
                sql = sql & ",PC6"
                sql = sql & ",PC7"
                sql = sql & ",PC8"
                sql = sql & ",PC9"
                sql = sql & ",PC10"
                sql = sql & ",PC11"
                sql = sql & ",PC12"
                sql = sql & ",PC0"
                sql = sql & ",t4_start"
                sql = sql & ",t4_end"
                sql = sql & ",t5_start"
                sql = sql & ",t5_end"
                sql = sql & ",t4_start_h"
                sql = sql & ",t4_end_h"
                sql = sql & ",t5_start_h"
                sql = sql & ",t5_end_h"
                sql = sql & ",t4_start_p"
                sql = sql & ",t4_end_p"

                sql = sql & ")"
                sql = sql & " VALUES "
                sql = sql & "("

                sql = sql & ID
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
                sql = sql & ",@p10"
                sql = sql & ",@p11"
                sql = sql & ",@p12"
                sql = sql & ",'0'"
                sql = sql & ",'0'"
                sql = sql & ",'0'"
                sql = sql & ",'0'"
                sql = sql & ",'0'"
                sql = sql & ",'0'"
                sql = sql & ",'0'"
                sql = sql & ",'0'"
                sql = sql & ",'0'"
                sql = sql & ",'0'"

                sql = sql & ")"
                ' The cells do not map in plain order. Cells 8, 9 and 10 go to PC7, PC8 and PC9,
                ' cell 7 goes to PC10, and the row number in cell 0 goes to PC0. Appending ""
                ' turns a never-filled cell into an empty string.
                connect(sql, CStr(DataGridView1.Rows(i).Cells(1).Value) & "", CStr(DataGridView1.Rows(i).Cells(2).Value) & "", CStr(DataGridView1.Rows(i).Cells(3).Value) & "", CStr(DataGridView1.Rows(i).Cells(4).Value) & "", CStr(DataGridView1.Rows(i).Cells(5).Value) & "", CStr(DataGridView1.Rows(i).Cells(6).Value) & "", _
                        CStr(DataGridView1.Rows(i).Cells(8).Value) & "", CStr(DataGridView1.Rows(i).Cells(9).Value) & "", CStr(DataGridView1.Rows(i).Cells(10).Value) & "", CStr(DataGridView1.Rows(i).Cells(7).Value) & "", CStr(DataGridView1.Rows(i).Cells(11).Value) & "", CStr(DataGridView1.Rows(i).Cells(12).Value) & "", CStr(DataGridView1.Rows(i).Cells(0).Value) & "")
            End If

            ProgressBarX1.Value += 1 : Application.DoEvents()
        Next
        ' Clearing ISEDIT stops F3, Button8 and FormClosing from running SAVE again until another
        ' edit sets it.
        ISEDIT = False
        Me.PanelEx3.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub
End Class
