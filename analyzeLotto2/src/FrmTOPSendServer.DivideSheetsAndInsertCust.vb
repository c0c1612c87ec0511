' Rescales the bet amounts held in the form's list views and stores cut entries for a customer.
' หารแผ่น divides the second column of selected list views by the count chosen on Formถามส่งออก,
' rounding up, and then totals the lists again through SumALLonly. INSERT_CUST splits the CUT_CUST
' string into pieces and records each piece against a customer, but only when that customer exists
' in custinfo.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub หารแผ่น()
        Dim Ncut As Integer = Formถามส่งออก.Comboแบ่งยอด.Text
        ' The guard stops a division by zero and any negative divisor. It also skips dividing by
        ' 1, which would change nothing.
        If Ncut <= 1 Then Exit Sub
        ' Label_cut.Text decides which lists are divided. Each block below matches one specific
        ' label value. The value "ไม่ตัด" matches every block, so all eight lists are divided in
        ' that case.
        If Formถามส่งออก.Label_cut.Text = "ลบเลขท้าย" Or Formถามส่งออก.Label_cut.Text = "ไม่ตัด" Then
            For i As Integer = 0 To L2up.Items.Count - 1
                If L2up.Items(i).SubItems(1).Text <> "" Then
                    ' Blank cells are skipped, but any non-empty cell must be numeric or CDec
                    ' throws. Math.Ceiling rounds each share up, so 250 with Ncut 3 gives 83.33,
                    ' which becomes 84.
                    L2up.Items(i).SubItems(1).Text = Math.Ceiling(CDec(L2up.Items(i).SubItems(1).Text) / Ncut)
                End If
            Next
        End If
        If Formถามส่งออก.Label_cut.Text = "ตัดแบบบน" Or Formถามส่งออก.Label_cut.Text = "ไม่ตัด" Then
            For i As Integer = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(1).Text <> "" Then
                    L3up.Items(i).SubItems(1).Text = Math.Ceiling(CDec(L3up.Items(i).SubItems(1).Text) / Ncut)
                End If
            Next
        End If
        If Formถามส่งออก.Label_cut.Text = "ตัดแบบล่าง" Or Formถามส่งออก.Label_cut.Text = "ไม่ตัด" Then
            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text <> "" Then
                    L2down.Items(i).SubItems(1).Text = Math.Ceiling(CDec(L2down.Items(i).SubItems(1).Text) / Ncut)
                End If
            Next
        End If
        If Formถามส่งออก.Label_cut.Text = "ตัดแบบเพลาล่าง" Or Formถามส่งออก.Label_cut.Text = "ไม่ตัด" Then
            For i As Integer = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text <> "" Then
                    L3down.Items(i).SubItems(1).Text = Math.Ceiling(CDec(L3down.Items(i).SubItems(1).Text) / Ncut)
                End If
            Next
        End If
        If Formถามส่งออก.Label_cut.Text = "ตัดแบบโต๊ดบน" Or Formถามส่งออก.Label_cut.Text = "ไม่ตัด" Then
            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text <> "" Then
                    L2tod.Items(i).SubItems(1).Text = Math.Ceiling(CDec(L2tod.Items(i).SubItems(1).Text) / Ncut)
                End If
            Next
        End If
        If Formถามส่งออก.Label_cut.Text = "ตัดแบบโต๊ดล่าง" Or Formถามส่งออก.Label_cut.Text = "ไม่ตัด" Then
            For i As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text <> "" Then
                    L3tod.Items(i).SubItems(1).Text = Math.Ceiling(CDec(L3tod.Items(i).SubItems(1).Text) / Ncut)
                End If
            Next
        End If
        If Formถามส่งออก.Label_cut.Text = "ตัดแบบบนรูด" Or Formถามส่งออก.Label_cut.Text = "ไม่ตัด" Then
            For i As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text <> "" Then
                    LrunUp.Items(i).SubItems(1).Text = Math.Ceiling(CDec(LrunUp.Items(i).SubItems(1).Text) / Ncut)
                End If
            Next
        End If
        If Formถามส่งออก.Label_cut.Text = "ตัดแบบล่างรูด" Or Formถามส่งออก.Label_cut.Text = "ไม่ตัด" Then
            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text <> "" Then
                    LrunDown.Items(i).SubItems(1).Text = Math.Ceiling(CDec(LrunDown.Items(i).SubItems(1).Text) / Ncut)
                End If
            Next
        End If

        ' The totals are recalculated only after every selected list has been rewritten.
        SumALLonly()
    End Sub
    Sub INSERT_CUST(ByVal SID As String)
        If CUT_CUST <> "" Then
            ' The customer lookup runs only when CUT_CUST holds text.
            Dim ds As DataSet = connect("select * from custinfo where CUSTNO='" & MySqlHelper.EscapeString(If(SID, "")) & "'")
            ' If no custinfo row matches SID, nothing is inserted.
            If ds.Tables(0).Rows.Count = 0 Then GoTo ลบ
            Dim strArr() As String
            Dim chr(0) As Char
            Dim SSRI As String
            Dim strTmp As String
            ' Every "-D" is removed before splitting, so "12-D,34" yields the pieces "12" and
            ' "34".
            strTmp = CUT_CUST.ToString.Replace("-D", "")
            chr(0) = ","c
            strArr = strTmp.Split(chr)
            For Each SSRI In strArr
                ' Each piece becomes its own cutcust row for SID. The values are escaped before
                ' being placed into the SQL text.
                connect("insert into cutcust(CUSTNO,CUT_CUST)values('" & MySqlHelper.EscapeString(If(SID, "")) & "','" & MySqlHelper.EscapeString(SSRI) & "')")
            Next
        End If
ลบ:
    End Sub

End Class
