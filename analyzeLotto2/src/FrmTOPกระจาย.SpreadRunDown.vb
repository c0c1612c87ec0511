' Spreads the run-down amounts listed in LrunDown into new repot_dn records after the user
' confirms settings in FormSet_runDown. The click handler first fills ReturnNUMBER with one entry
' per nonzero row. Each entry holds either the row's whole amount or only the part above a
' cut-off. It then fills Return3ตรง with a scaled, rounded-up amount for each row whose label is
' numeric. Both lists are written to the MySQL table and copied into data_local.DataInDB under one
' shared ID_length batch number, which is stored in IS_กระจาย before the form closes.
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Every repot_dn query and delete below filters user_id on this value.
    ''' </summary>
    Dim iduser As String

    ''' <summary>
    ''' Converts any value to text and escapes it with MySqlHelper.EscapeString so it can sit inside
    ''' the single quotes of the built SQL strings; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

    Private Sub B8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        ''กระจาย 
        If TrunDown.Text.Trim() = "" OrElse CDec(TrunDown.Text) = 0 Then
            MessageBox.Show("ยังไม่ได้คำณวน", "คำเตือน!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        FormSet_runDown.ShowDialog()

        ' Cancelling exits before the lists are cleared, so earlier results stay in place.
        If FormSet_runDown.IS_OK = False Then Exit Sub
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()

        For i As Integer = 0 To LrunDown.Items.Count - 1
            ' The empty Catch silently skips a row whose text cannot be converted.
            Try
                ' คำณวน = Math.Ceiling(คอมมิต * (หาร / 2หัก))
                If CDec(LrunDown.Items(i).SubItems(1).Text) <> 0 Then
                    ' With RadioButton2 checked, only the amount above TextBox_over is kept, and
                    ' rows at or below it are left out; for example, 120 with a cut-off of 100
                    ' gives 20. Otherwise the whole amount is kept.
                    If FormSet_runDown.RadioButton2.Checked Then
                        '''' กำหนตัดเกิน
                        If CDec(LrunDown.Items(i).SubItems(1).Text) > CDec(FormSet_runDown.TextBox_over.Text) Then
                            Dim A(2) As String
                            ' Strips "เลข" and "-" from the label so only the number remains.
                            A(0) = LrunDown.Items(i).SubItems(0).Text.Replace("เลข", "").Replace("-", "")
                            A(1) = CDec(LrunDown.Items(i).SubItems(1).Text) - CDec(FormSet_runDown.TextBox_over.Text)
                            ReturnNUMBER.Add(A)
                        End If
                    Else
                        Dim A(2) As String
                        A(0) = LrunDown.Items(i).SubItems(0).Text.Replace("เลข", "").Replace("-", "")
                        A(1) = LrunDown.Items(i).SubItems(1).Text
                        ReturnNUMBER.Add(A)
                    End If
                End If
            Catch ex As Exception
            End Try
            'comit down
        Next

        Dim set_ตรง As String = ""
        Dim nn As Integer = 1
        Dim SET_return As String = ""
        For pp As Integer = 0 To LrunDown.Items.Count - 1
            set_ตรง = "2ตัว่าง"
            nn = 0
            SET_return = "ไม่"
            Dim A As String = LrunDown.Items(pp).SubItems(0).Text.Replace("เลข", "").Replace("-", "")
            Dim B As Decimal = LrunDown.Items(pp).SubItems(1).Text
            ' Applies the same cut-off rule as the first loop, but here B drops to 0 for rows at
            ' or below the cut-off, and those rows are skipped below.
            If FormSet_runDown.RadioButton2.Checked Then
                B = 0
                If CDec(LrunDown.Items(pp).SubItems(1).Text) > CDec(FormSet_runDown.TextBox_over.Text) Then
                    B = CDec(LrunDown.Items(pp).SubItems(1).Text) - CDec(FormSet_runDown.TextBox_over.Text)
                End If
            End If
            If IsNumeric(A) Then
                If B = 0 Then Continue For
                ' Multiplies by TextBox_down, then divides by TextBox_2down, rounding up after
                ' each step; for example, B=7 with down 1.5 gives 11, and 2down 2 then gives 6.
                Dim CeilDown As Object = Math.Ceiling(B * CDec(FormSet_runDown.TextBox_down.Text))
                Dim KK As Object = Math.Ceiling(CeilDown / CDec(FormSet_runDown.TextBox_2down.Text))
                ' Labels that are not numeric are left out of this list, although they may still
                ' be in ReturnNUMBER.
                Return3ตรง.Add(New String() {A & "ตรง", KK, set_ตรง, nn, SET_return})
            End If
        Next
        ' Nothing is saved, including the ReturnNUMBER entries, unless this list got at least one
        ' entry.
        If Return3ตรง.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            PanelEx3.Visible = True
            PanelEx3.Text = "ของระบบลบเก่า..."
            Dim ds As DataSet = connect("SELECT * from repot_dn where user_id='" & SqlText(iduser) & "' ")
            If ds.Tables(0).Rows.Count = 0 Then connect("DELETE  FROM `repot_dn` where user_id='" & SqlText(iduser) & "' ")
            Dim LL As Integer = 0

            ' LL ends one above the largest ID_length among this user's rows, so rows holding 2
            ' and 5 give 6, and no rows gives 1; every row inserted below shares this number.
            Dim ds1 As DataSet = connect("SELECT * from repot_dn where user_id='" & SqlText(iduser) & "' ")
            For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                LL = Math.Max(LL, CDec(ds1.Tables(0).Rows(i)("ID_length")))
            Next
            LL += 1
            For i As Integer = 0 To ReturnNUMBER.Count - 1
                ' Each row gets its own key, built from the current time and RANDOM_ALL(), which
                ' is stored in both the table and the local copy.
                Dim hh = Format(Date.Now, "yyyyMMddHHmmsss" & RANDOM_ALL())
                PanelEx3.Text = "บันทึกรายการ กระจายเลขวิ่งเต้น ที่..." & i + 1 & "ตรง" & ReturnNUMBER.Count
                ' Amounts from ReturnNUMBER are stored negated, while Return3ตรง amounts are
                ' stored as computed.
                Dim STR_sql As String = String.Format("INSERT INTO repot_dn VALUES (null,'{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}') ", SqlText(ReturnNUMBER(i)(0)), SqlText(CDec(ReturnNUMBER(i)(1)) * -1), "", "", "ไม่", "2ตัว่าง", SqlText(hh), "ไม่", LL)
                connect(STR_sql)
                data_local.DataInDB.AddDataInDBRow(ReturnNUMBER(i)(0), CDec(ReturnNUMBER(i)(1)) * -1, "", "", "ไม่", "2ตัว่าง", "ไม่", LL, hh, "", "8888999978879879879")
            Next
            For i As Integer = 0 To Return3ตรง.Count - 1
                Dim hh = Format(Date.Now, "yyyyMMddHHmmsss" & RANDOM_ALL())
                PanelEx3.Text = "บันทึกรายการ กระจาย3ตรง ที่..." & i + 1 & "ตรง" & Return3ตรง.Count
                Dim STR_sql As String = String.Format("INSERT INTO repot_dn VALUES (null,'{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}') ", SqlText(Return3ตรง(i)(0)), SqlText(Return3ตรง(i)(1)), "", "", "ไม่", "2ตัว่าง", SqlText(hh), "ไม่", LL)
                connect(STR_sql)
                data_local.DataInDB.AddDataInDBRow(Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", "ไม่", "2ตัว่าง", "ไม่", LL, hh, "", "8888999978879879879")
            Next
            ' Passes the batch number to IS_กระจาย before the form closes.
            IS_กระจาย = LL
            PanelEx3.Visible = False
            Me.Cursor = Cursors.Default
            Me.Close()
        End If
    End Sub

    Private Sub PanelEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx2.Click

    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        แปลง3โต๊ด(False)
    End Sub

End Class
