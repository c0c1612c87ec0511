' Lets an operator change a bill line's amount by double-clicking the grid: column 3 edits the
' cost field, and column 5 edits cost2 but only on rows whose column 4 holds a value. Each edit
' prompts for a number and writes it to the BillLotto row whose id is in column 10. It then
' mirrors the value in the cached DataInDB table and the grid, marks the row as changed by SERVER,
' logs the before and after amounts, and calls SUM.
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar


Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' RowSel and ColSel give the cell that was double-clicked; columns other than 3 and 5 do
    ''' nothing.
    ''' </summary>
    Private Sub DG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.DoubleClick
        Try

            Dim col_index As Integer
            Dim row_index As Integer = DG.RowSel
            col_index = DG.ColSel

            Dim i As Integer

            If col_index = 3 Then
                Dim IDX, VER As String
                Dim QTY As Decimal, qty_value As Object

                IDX = DG(row_index, 1)
                VER = DG(row_index, 10)
                QTY = DG(row_index, 3)

                ' A row with no column 1 value is ignored.
                If IDX = "" Then Exit Sub

                ' InputBox returns an empty string on Cancel, and the next check treats that as
                ' abandoning the edit.
                qty_value = InputBox("จำนวนเงิน", "เปลี่ยนยอดที่เก็บ", QTY)

                If qty_value = "" Then Exit Sub

                If IsNumeric(qty_value) = False Then
                    MessageBox.Show("กรุณาป้อนเฉพาะตัวเลข", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' CInt rounds half to even, so 12.5 is stored as 12 and 13.5 as 14. A value beyond
                ' Int32 throws and is reported by the Catch before anything is saved.
                LottoModule.connect("UPDATE BillLotto SET qty=" & LottoModule.get_sql_servertime() & ",cost=" & CInt(qty_value) & " WHERE id=" & VER)

                ' Only the first cached row whose id equals column 10 is updated; if none matches,
                ' the grid still shows the new amount. For example, entering 250 over 100 stores
                ' cost 250 here and in the grid, and the log records 100 before and 250 after.
                For i = 0 To LottoModule.data_local.DataInDB.Rows.Count - 1
                    If LottoModule.data_local.DataInDB.Rows(i)("id") = VER Then
                        LottoModule.data_local.DataInDB.Rows(i)("cost") = CInt(qty_value)
                        LottoModule.data_local.DataInDB.Rows(i)("qty_by") = "SERVER"
                        Exit For
                    End If
                Next

                DG(row_index, 3) = CInt(qty_value)
                DG(row_index, 9) = "SERVER"

                LottoModule.LOG("01 - แก้ไขข้อมูล>ใบบิล>โพย = " & Label_NAME.Text & ", หน้าบิล = " & Label_PAGE.Text & ", IDX = " & IDX & ", จำนวนเงิน(ก่อน) = " & QTY & ", จำนวนเงิน(หลัง) =  " & CInt(qty_value) & " ,ID = " & VER, True)

                Call SUM()
            End If

            If col_index = 5 Then
                Dim IDX, VER As String
                Dim QTY As Decimal, qty_value As Object

                IDX = DG(row_index, 1)
                VER = DG(row_index, 10)
                QTY = DG(row_index, 5)
                Dim pay_val As String = DG(row_index, 4)

                If IDX = "" Then Exit Sub
                ' Column 5 may be edited only on rows with a pay number in column 4.
                If pay_val = "" Then
                    MessageBox.Show("การแก้ไขนี้ใช้ได้เฉพาะเลขจ่าย", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                qty_value = InputBox("จำนวนเงิน", "เปลี่ยนยอดที่เก็บ", QTY)

                If qty_value = "" Then Exit Sub

                If IsNumeric(qty_value) = False Then
                    MessageBox.Show("กรุณาป้อนเฉพาะตัวเลข", "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' This is the same statement as the cost branch but writes cost2, with the same
                ' CInt rounding and overflow handling.
                LottoModule.connect("UPDATE BillLotto SET qty=" & LottoModule.get_sql_servertime() & ",cost2=" & CInt(qty_value) & " WHERE id=" & VER)

                For i = 0 To LottoModule.data_local.DataInDB.Rows.Count - 1
                    If LottoModule.data_local.DataInDB.Rows(i)("id") = VER Then
                        LottoModule.data_local.DataInDB.Rows(i)("cost2") = CInt(qty_value)
                        LottoModule.data_local.DataInDB.Rows(i)("qty_by") = "SERVER"
                        Exit For
                    End If
                Next

                DG(row_index, 5) = CInt(qty_value)
                DG(row_index, 9) = "SERVER"

                LottoModule.LOG("01 - แก้ไขข้อมูล>ใบบิล>โพย = " & Label_NAME.Text & ", หน้าบิล = " & Label_PAGE.Text & ", IDX = " & IDX & ", จำนวนเงิน(ก่อน) = " & QTY & ", จำนวนเงิน(หลัง) =  " & CInt(qty_value) & " ,ID = " & VER, True)

                Call SUM()
            End If

        Catch ex As OverflowException
            ' An out-of-range amount is reported to the user; any other exception is caught and
            ' ends the handler without a message.
            MessageBox.Show(ex.Message, "ข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
        End Try
    End Sub

End Class
