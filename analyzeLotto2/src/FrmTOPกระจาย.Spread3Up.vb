' Finds three-digit numbers whose six orderings all appear in the L3up list with a nonzero amount,
' and saves them as database rows. The click handler groups list rows in LL by their digits sorted
' ascending, keeping each group's smallest amount and its row count. Groups with exactly six rows
' and a positive smallest amount go to both ReturnNUMBER and Return3ตรง. Those entries are then
' written to the datadone table and to the local DataInDB table under one shared id_datadone,
' which is stored in IS_กระจาย before the form closes.
Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub B2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        ' Only the T3Up box is checked here; the amounts written later come from the list's second
        ' column.
        If T3Up.Text.Trim() = "" OrElse CDec(T3Up.Text) = 0 Then
            MessageBox.Show("กรุณาระบุ  ยอดแทง ", "ยอดแทง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("ยืนยันเปิดยอดล่าง  ", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim LL = New ArrayList


        For i = 0 To L3up.Items.Count - 1
            Try
                ' Rows with a zero amount are skipped. A number shorter than three characters
                ' throws, and the catch shows the message and moves on to the next row.
                If CDec(L3up.Items(i).SubItems(1).Text) <> 0 Then


                    Dim num = L3up.Items(i).SubItems(0).Text.Replace(" ", "").Replace("+", "")

                    Dim ยอด = L3up.Items(i).SubItems(1).Text

                    Dim n0 = num(0).ToString
                    Dim n1 = num(1).ToString
                    Dim n2 = num(2).ToString


                    Dim n__0 = ""

                    Dim n__1 = ""
                    Dim n__2 = ""

                    ' Numbers with a repeated digit are skipped, because they cannot have six
                    ' distinct orderings.
                    If n0 = n1 Or n0 = n2 Or n1 = n2 Then
                        Continue For

                    End If
                    ' The key is the digits sorted ascending. For 312, the largest digit is 3 and
                    ' the smallest is 1.
                    n__2 = Math.Max(CInt(n0), CInt(n1))
                    n__2 = Math.Max(CInt(n__2), CInt(n2))


                    n__0 = Math.Min(CInt(n0), CInt(n1))
                    n__0 = Math.Min(CInt(n__0), CInt(n2))

                    ' With three distinct digits, removing the smallest and largest leaves the
                    ' middle one, so 312 becomes the key 123.
                    n__1 = num.Replace(n__0, "").Replace(n__2, "")
                    num = n__0 & n__1 & n__2


                    Dim have_index = -1
                    For ii = 0 To LL.Count - 1
                        If LL(ii)(0) = num Then
                            have_index = ii
                            Exit For
                        End If

                    Next
                    If have_index <> -1 Then
                        ' Each group keeps the smallest amount among its rows and counts its rows.
                        ' For example, 123=10, 132=20, 213=10, 231=15, 312=10 and 321=10 give key
                        ' 123, amount 10 and count 6.
                        LL(have_index)(1) = Math.Min(CDec(LL(have_index)(1)), CDec(ยอด))
                        LL(have_index)(2) = CInt(LL(have_index)(2)) + 1
                    Else
                        Dim row(3) As String
                        row(0) = num
                        row(1) = CDec(ยอด)
                        row(2) = 1
                        LL.Add(row)
                    End If
                End If


            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Next

        For i = 0 To LL.Count - 1
            ' The count must be exactly six, so a key with an extra duplicate row (count 7) does
            ' not qualify.
            If CInt(LL(i)(2)) = 6 And CDec(LL(i)(1)) > 0 Then
                Dim my3(2) As String
                my3(0) = LL(i)(0)
                my3(1) = LL(i)(1)
                ReturnNUMBER.Add(my3)
            End If
        Next
        Dim S_เท็จ = ""
        Dim Istrue = 1
        Dim S_จริง = ""
        ' Return3ตรง is rebuilt from the same qualifying groups, and every entry gets the same
        ' fixed flag values.
        Return3ตรง.Clear()

        For i = 0 To LL.Count - 1
            If CInt(LL(i)(2)) = 6 And CDec(LL(i)(1)) > 0 Then
                S_เท็จ = "เท็จ"
                Istrue = 0
                S_จริง = "จริง"

                Dim NUM As String = LL(i)(0)
                Dim ยอดแทง As Decimal = LL(i)(1)

                Dim my3(4) As String
                my3(0) = LL(i)(0)
                my3(1) = LL(i)(1)
                my3(2) = S_เท็จ
                my3(3) = Istrue
                my3(4) = S_จริง
                Return3ตรง.Add(my3)

            End If
        Next
        If Return3ตรง.Count = 0 Then MessageBox.Show("ไม่มีการเปิดยอดล่าง  ", "ไม่พบยอด", MessageBoxButtons.OK, MessageBoxIcon.Information)
        If Return3ตรง.Count <> 0 Then
            Cursor = Cursors.WaitCursor

            PanelEx3.Visible = True
            PanelEx3.Text = "...กำลังกระจาย.."

            ' When the table is empty, the auto-increment counter is reset to start from 1.
            Dim dtu As DataSet = connect("SELECT * FROM datadone ORDER BY id_datadone  ASC")
            If dtu.Tables(0).Rows.Count = 0 Then
                connect("ALTER  table   datadone auto_increment =1 ")
            End If
            ' The new id is one above the largest existing id_datadone, or 1 for an empty table.
            ' Every row inserted by this click shares it.
            Dim iduser = 0
            Dim dt As DataSet = connect("SELECT * FROM  datadone ")
            For ii1 = 0 To dt.Tables(0).Rows.Count - 1
                iduser = Math.Max(iduser, CDec(dt.Tables(0).Rows(ii1).Item("id_datadone")))
            Next
            iduser = iduser + 1


            For ii = 0 To ReturnNUMBER.Count - 1

                Dim GID = Format(Date.Now, "yyMMdd_HHmmss" & RANDOM_ALL())

                PanelEx3.Text = "...กำลังกระจาย.." & ii + 1 & "/" & ReturnNUMBER.Count


                ' Each key is written with its amount negated, so 10 becomes -10 in both แทง and
                ' ยอดแทง.
                Dim sg As String = String.Format("INSERT INTO `datadone`(`ตัวเลข`,`แทง`,`รูป`,`ยอดแทง`,`num1`,`num2`,`num3`,`type`,id_datadone,time_now,`id`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','1')",
                                                ReturnNUMBER(ii)(0), CDec(ReturnNUMBER(ii)(1)) * -1, "+", CDec(ReturnNUMBER(ii)(1)) * -1, "-", "เท็จ", "จริง", "", iduser, GID)
                connect(sg)

                ' The same values are mirrored into the local DataInDB table, so it matches the
                ' database without a reload.
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(ii)(0), CDec(ReturnNUMBER(ii)(1)) * -1, "+", CDec(ReturnNUMBER(ii)(1)) * -1, "-", "เท็จ", "จริง", iduser, GID, "", "1")

            Next

            For ii = 0 To Return3ตรง.Count - 1

                ' This GID also includes the current millisecond plus one, before the RANDOM_ALL()
                ' part.
                Dim GID = Format(Date.Now, "yyMMdd_HHmmss" & Format(Date.Now.Millisecond + 1, "00") & RANDOM_ALL())

                PanelEx3.Text = "...กำลังคำนวณ.." & ii + 1 & "/" & Return3ตรง.Count

                ' This row carries the amount times six, one unit per ordering, so 10 becomes 60.
                Dim sg As String = String.Format("INSERT INTO `datadone`(`ตัวเลข`,`แทง`,`รูป`,`ยอดแทง`,`num1`,`num2`,`num3`,`type`,id_datadone,time_now,`id`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','1')",
                                                Return3ตรง(ii)(0), CDec(Return3ตรง(ii)(1)) * 6, "", "", "", "เท็จ", "จริง", "", iduser, GID)
                connect(sg)

                data_local.DataInDB.AddDataInDBRow(Return3ตรง(ii)(0), CDec(Return3ตรง(ii)(1)) * 6, "", "", "", "เท็จ", "จริง", iduser, GID, "", "1")

            Next


            ' IS_กระจาย is left holding the shared id_datadone of the rows just inserted.
            IS_กระจาย = iduser
            PanelEx3.Visible = False
            Cursor = Cursors.Default
            Me.Close()
        End If
    End Sub
End Class
