Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Data.OleDb
Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub SAVE()

        ButtonX1.Focus() : DataGridView1.Focus()
        Me.PanelEx3.Visible = True
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        SUMGRID()

        connect("DELETE from tb_print_detail where F5_ID=" & EditID)
        connect("DELETE from tb_data1 where F5_ID=" & EditID)

        ProgressBarX1.Maximum = DataGridView1.Rows.Count
        ProgressBarX1.Value = 0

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
        If IsNumeric(PTT1.Text) Then pp_t3_1 = PTT1.Text
        If IsNumeric(PTT4.Text) Then pp_t3_dif = PTT4.Text
        Dim sSQL$ = "UPDATE tb_print_detail SET PP_t3_1=" & pp_t3_1 & ",PP_t3_dif=" & pp_t3_dif & _
                " WHERE F5_ID=" & F5_ID
        connect(sSQL)

        Dim ID As Integer



        ID = get_id("tb_print_detail", "id")
        EditID = ID

        Dim sql As String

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

        sql = sql & ID
        sql = sql & "," & F5_ID
        sql = sql & ",'" & F5_NAME & "'"

        sql = sql & ",'" & TextBoxX1.Text & "'"
        sql = sql & ",'" & TextBoxX2.Text & "'"
        sql = sql & ",'" & TextBoxX3.Text & "'"
        sql = sql & ",'" & TextBoxX4.Text & "'"
        sql = sql & ",'" & TextBoxX5.Text & "'"
        sql = sql & ",'" & TextBoxX6.Text & "'"
        sql = sql & ",'" & TextBoxX7.Text & "'"
        sql = sql & ",'" & TextBoxX8.Text & "'"
        sql = sql & ",'" & TextBoxX9.Text & "'"
        sql = sql & ",'" & TextBoxX12.Text & "'"

        sql = sql & ",'" & TextBoxX4T.Text & "'"
        sql = sql & ",'" & TextBoxX5T.Text & "'"

        sql = sql & ",'" & p1.Text & "'"
        sql = sql & ",'" & p2.Text & "'"
        sql = sql & ",'" & p3.Text & "'"
        sql = sql & ",'" & p4.Text & "'"
        sql = sql & ",'" & p5.Text & "'"
        sql = sql & ",'" & p6.Text & "'"
        sql = sql & ",'" & p7.Text & "'"
        sql = sql & ",'" & p8.Text & "'"
        sql = sql & ",'" & p9.Text & "'"
        sql = sql & ",'" & p12.Text & "'"

        sql = sql & ",'" & p4T.Text & "'"
        sql = sql & ",'" & p5T.Text & "'"

        sql = sql & ",'" & t1.Text & "'"
        sql = sql & ",'" & t2.Text & "'"
        sql = sql & ",'" & t3.Text & "'"
        sql = sql & ",'" & t4.Text & "'"
        sql = sql & ",'" & t5.Text & "'"
        sql = sql & ",'" & t6.Text & "'"
        sql = sql & ",'" & t7.Text & "'"
        sql = sql & ",'" & t8.Text & "'"
        sql = sql & ",'" & t9.Text & "'"
        sql = sql & ",'" & t12.Text & "'"

        sql = sql & ",'" & t4T.Text & "'"
        sql = sql & ",'" & t5T.Text & "'"
        sql = sql & ",'" & tt1.Text & "'"
        sql = sql & ",'" & tt2.Text & "'"
        sql = sql & ",'" & tt3_text.Text & "'"
        sql = sql & ",'" & tt3.Text & "'"

        sql = sql & ",'" & PTT1.Text & "'"
        sql = sql & ",'" & PTT2.Text & "'"
        sql = sql & ",'" & PTT3.Text & "'"
        sql = sql & ",'" & PTT4.Text & "'"
        sql = sql & ",'" & PTT5.Text & "'"
        sql = sql & ",'" & PTT6.Text & "'"
        sql = sql & ",'" & PTT7.Text & "'"
        sql = sql & ",'" & PTT8.Text & "'"
        sql = sql & ",'" & PTT9.Text & "'"

        sql = sql & "," & counx
        sql = sql & "," & Branch_ID

        sql = sql & ",'" & TextBoxX1.Text & "'"
        sql = sql & ",'" & TextBoxX2.Text & "'"
        sql = sql & ",'" & p1.Text & "'"
        sql = sql & ",'" & p2.Text & "'"
        sql = sql & ",'" & t1.Text & "'"
        sql = sql & ",'" & t2.Text & "'"
        sql = sql & " "
        sql = sql & ")"
        connect(sql)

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
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(1).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(2).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(3).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(4).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(5).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(6).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(8).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(9).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(10).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(7).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(11).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(12).Value) & "'"
                sql = sql & ",'" & CStr(DataGridView1.Rows(i).Cells(0).Value) & "'"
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
                connect(sql)
            End If

            ProgressBarX1.Value += 1 : Application.DoEvents()
        Next
        ISEDIT = False
        Me.PanelEx3.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub
End Class
