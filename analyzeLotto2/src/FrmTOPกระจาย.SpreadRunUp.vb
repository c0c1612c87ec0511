Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.AdvTree
Imports System.Data.SqlClient
Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "//*-3ตัวตรง-*/"
    '---------------------------------------3ตัวตรง---------------------------------------------
    Private Sub B7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ' OrElse short-circuits, so CDec never runs on blank text; a run-up of zero is rejected as
        ' well.
        If TrunUp.Text.Trim() = "" OrElse CDec(TrunUp.Text) = 0 Then
            MessageBox.Show("กรุณาใส่ ตัวเลข รันอัพ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return
        End If
        ' ShowDialog blocks until the settings dialog closes, and its controls are read throughout
        ' the rest of the method; if IS_OK is False, nothing is cleared or written.
        FormSet_runUp.ShowDialog()
        If FormSet_runUp.IS_OK = False Then
            Return
        End If

        ' Both lists are cleared so that clicking again doesn't add to the previous run's rows.
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()
        ' Collects the payout rows: the number with "*" and "x" removed, plus its amount. With
        ' RadioButton2 checked, only amounts above TextBox_over are kept, reduced by it (500 with
        ' 300 gives 200). Rows whose text fails to convert are skipped by the empty Catch.
        For i As Integer = 0 To LrunUp.Items.Count - 1
            Try
                If (CDec(LrunUp.Items(i).SubItems(1).Text) = 0) = False Then
                    If FormSet_runUp.RadioButton2.Checked = True Then
                        If CDec(LrunUp.Items(i).SubItems(1).Text) > CDec(FormSet_runUp.TextBox_over.Text) Then
                            ReturnNUMBER.Add(New String() {LrunUp.Items(i).SubItems(0).Text.Replace("*", "").Replace("x", ""), CDec(LrunUp.Items(i).SubItems(1).Text) - CDec(FormSet_runUp.TextBox_over.Text), Nothing})
                        End If
                    Else
                        ReturnNUMBER.Add(New String() {LrunUp.Items(i).SubItems(0).Text.Replace("*", "").Replace("x", ""), LrunUp.Items(i).SubItems(1).Text, Nothing})
                    End If
                End If
            Catch ex As Exception
            End Try
        Next

        Dim R3ตัว As String = ""
        Dim RND As Integer = 1
        Dim R3ตัว_ลำดับ As String = ""
        For i As Integer = 0 To LrunUp.Items.Count - 1
            R3ตัว = "ข้อมูลจ่าย"
            RND = 0
            R3ตัว_ลำดับ = "ล.ดับ 1 "

            Dim ผล As String = LrunUp.Items(i).SubItems(0).Text.Replace("*", "").Replace("x", "")
            Dim จ่าย_บน As Decimal = LrunUp.Items(i).SubItems(1).Text

            ' The same over-threshold reduction as above. Amounts at or below the threshold become
            ' 0 and are skipped at the zero check.
            If FormSet_runUp.RadioButton2.Checked = True Then ' น้อยถึง
                จ่าย_บน = 0
                If CDec(LrunUp.Items(i).SubItems(1).Text) > CDec(FormSet_runUp.TextBox_over.Text) Then
                    จ่าย_บน = CDec(LrunUp.Items(i).SubItems(1).Text) - CDec(FormSet_runUp.TextBox_over.Text)
                End If
            End If

            If IsNumeric(ผล) Then
                If (จ่าย_บน = 0) Then
                    Continue For
                End If

                Dim dd As New ArrayList

                Dim ผลbuyN_ As String = ผล
                ' Every step rounds up. For example, amount 200 with TextBox_up 1.5 gives 300;
                ' dividing by TextBox_3up 100 gives 3; dividing by TextBox_2up 70 gives
                ' ceiling(4.29) = 5.
                Dim บน As Object = Math.Ceiling(จ่าย_บน * CDec(FormSet_runUp.TextBox_up.Text))

                Dim ผล_บน_3 = Math.Ceiling(บน / CDec(FormSet_runUp.TextBox_3up.Text))

                Dim ผล_บน_2 = Math.Ceiling(บน / CDec(FormSet_runUp.TextBox_2up.Text))

                Dim ผล_บน_3_ret = ผล_บน_3
                Dim ผล_บน_2_ret = ผล_บน_2

                ' A digit equal to the result is dropped, and only three-character strings are
                ' kept. For result "5", this yields 81 entries such as "501" and "590", each
                ' getting the three-digit share.
                For i2 As Integer = 0 To 9
                    Dim ผลbuyN As String = ผล
                    Dim i2_Str As String = ""
                    Dim i_Str As String = ""
                    If i2 = ผล Then : i2_Str = "" : Else : i2_Str = i2 : End If

                    For i_3 As Integer = 0 To 9
                        If i_3 = ผล Then : i_Str = "" : Else : i_Str = i_3 : End If
                        Dim ผลแทงชนถูก As Object = ผลbuyN & i2_Str & i_Str

                        If ผลแทงชนถูก.ToString.Length = 3 Then
                            Return3ตรง.Add(New String() {ผลแทงชนถูก, ผล_บน_3_ret, R3ตัว, RND, R3ตัว_ลำดับ})
                        End If

                    Next
                Next
                ' One extra row per result, the number followed by ":", carries the two-digit
                ' share.
                Return3ตรง.Add(New String() {ผล & ":", ผล_บน_2_ret, R3ตัว, RND, R3ตัว_ลำดับ})
            End If
        Next

        ' Nothing is written unless at least one spread row was built, even when payout rows
        ' exist.
        If (Return3ตรง.Count <> 0) Then
            Me.Cursor = Cursors.WaitCursor
            PanelEx3.Visible = True
            PanelEx3.Text = "เตรียมการ"
            Dim ds As DataSet = connect("SELECT Max(tb_data.item_RUN) FROM tb_data")
            If ds.Tables(0).Rows.Count = 0 Then : connect("SELECT Max(tb_data_FIFO.FIFO_item_RUN)FROM tb_data_FIFO") : End If
            Dim run_check As Integer = 0
            ' The new run number is one more than the largest FIFO_item_RUN, or 1 when that column
            ' is all null; for example, 7 gives 8. Every row written below shares it.
            Dim ds_FIFO As DataSet = connect("SELECT Max(tb_data_FIFO.FIFO_item_RUN)FROM tb_data_FIFO")
            For x As Integer = 0 To ds_FIFO.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds_FIFO.Tables(0).Rows(x).Item(0)) Then run_check = Math.Max(run_check, ds_FIFO.Tables(0).Rows(x).Item(0))
            Next
            run_check += 1

            For i As Integer = 0 To ReturnNUMBER.Count - 1
                ' Each row gets its own timestamp string with RANDOM_ALL() appended, stored as
                ' item_no.
                Dim TimeNow As String = Format(Date.Now, "dd_MM_yy_hh_mm_ss.ms" & RANDOM_ALL())
                PanelEx3.Text = "เตรียมการ" & "(" & (i + 1) & ":" & ReturnNUMBER.Count
                ''''''''''จ่าย''''''''''
                Dim QueryInsert2 As String = String.Format("INSERT INTO tb_data (name,number,BB,peaBB,_date_pea,_date,item_no,item_RUN,type2) VALUES ('{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}', '{7}', '{8}')", ReturnNUMBER(i)(0), CDec(ReturnNUMBER(i)(1)) * -1, "", "", "ถูก 4ตัว", "ข้อมูลจ่าย", TimeNow, "ล.ดับ 1 ", run_check)
                connect(QueryInsert2)
                ' Each row is written to the database first and then mirrored into the local
                ' DataInDB table with the same values.
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(i)(0), CDec(ReturnNUMBER(i)(1)) * -1, "", "", "ถูก 4ตัว", "ข้อมูลจ่าย", "ล.ดับ 1 ", run_check, TimeNow, "3", "")
            Next

            For i As Integer = 0 To Return3ตรง.Count - 1
                Dim TimeNow As String = Format(Date.Now, "dd_MM_yy_hh_mm_ss.ms" & RANDOM_ALL())
                PanelEx3.Text = "เตรียมการ" & "(" & (i + 1) & ":" & Return3ตรง.Count
                ''''''''''ชน''''''''''
                Dim QueryInsert2 As String = String.Format("INSERT INTO tb_data (name,number,BB,peaBB,_date_pea,_date,item_no,item_RUN,type2) VALUES ('{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}', '{7}', '{8}')", Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "ถูก 4ตัว", "ข้อมูลจ่าย", TimeNow, "ล.ดับ 1 ", run_check)
                connect(QueryInsert2)
                data_local.DataInDB.AddDataInDBRow(Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "ถูก 4ตัว", "ข้อมูลจ่าย", "ล.ดับ 1 ", run_check, TimeNow, "3", "")

            Next

            ' IS_กระจาย holds the run number of the rows just written, and it is set just before
            ' the form closes.
            IS_กระจาย = run_check
            PanelEx3.Visible = False
            Me.Cursor = Cursors.Default
            Me.Close()
        End If

    End Sub
#End Region
End Class
