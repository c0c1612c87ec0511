' Builds the data for a printed report of one customer page from eight list views and shows it in
' a Crystal Reports viewer. PrintALL first counts each list's leading rows that have usable text
' in their second column. It then lays those rows side by side in a grid as tall as the longest
' list, one pair of columns per list. It looks up one branch record for the selected customer,
' writes each grid row into the Data_SEND_ALL table, and hands the dataset to a ReportAll report
' shown as a modal dialog.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' SQL prefix; PrintALL appends SELECT_CUST_ID and a one-row limit to it to fetch the branch
    ''' name, address and phone.
    ''' </summary>
    Dim COMMAND_GET_BRANCH As String

#Region "PrintAll"
    ''' <summary>
    ''' The table is cleared first, so repeated calls do not pile up rows from earlier prints.
    ''' </summary>
    Sub PrintALL()
        data_local.Data_SEND_ALL.Rows.Clear()

        'ใส่ ,3บน, ,3ล่าง , 3โต๊ด , ,2บน ,2ล่าง , 2โต๊ด, ,วิ่งบน , วิ่งล่าง

        Dim dt As DataSet
        Dim countmim As Integer = 0
        ' Shared start index for the eight counting loops below.
        Const BASE As Integer = 0

        ' Each list's count stops at its first row whose second column is empty or equals the
        ' sentinel text, so rows after that point are never counted, even if they hold data.
        Dim Lcount = L2up.Items.Count - 1

        For i = BASE To Lcount
            If L2up.Items.Item(i).SubItems(1).Text = "สยาม" Or L2up.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            countmim += 1


        Next

        Dim T3uucount As Integer = 0
        Dim Lcount_3uu = L2down.Items.Count - 1

        For i = BASE To Lcount_3uu
            If L2down.Items.Item(i).SubItems(1).Text = "สยาม" Or L2down.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            T3uucount += 1
        Next


        '>>>>>>box3up2<<<<<<<<
        Dim T31uucount As Integer = 0

        Dim Lcount_31uu = L3up.Items.Count - 1

        For i = BASE To Lcount_31uu
            If L3up.Items.Item(i).SubItems(1).Text = "สยาม" Or L3up.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            T31uucount += 1
        Next

        '>>>>>>box3down1<<<<<<<<
        Dim T3dwcount As Integer = 0
        Dim Lcount_3uuv = L3down.Items.Count - 1

        For i = BASE To Lcount_3uuv
            If L3down.Items.Item(i).SubItems(1).Text = "สยาม" Or L3down.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            T3dwcount += 1
        Next


        Dim T31dwcount As Integer = 0

        Dim Lcount_31dw = L2tod.Items.Count - 1
        For i = BASE To Lcount_31dw
            If L2tod.Items.Item(i).SubItems(1).Text = "สยาม" Or L2tod.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            T31dwcount += 1


        Next

        '>>>>>>3todcountup<<<<<<<<
        Dim T31todup As Integer = 0

        Dim Lcount_31todup = L3tod.Items.Count - 1

        For i = BASE To Lcount_31todup
            If L3tod.Items.Item(i).SubItems(1).Text = "สยาม" Or L3tod.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            T31todup += 1
        Next


        Dim T31toddw As Integer = 0

        ' Despite its name, T31toddw counts LrunUp, and Trunup below counts LrunDown.
        Dim Lcount_31toddw = LrunUp.Items.Count - 1

        For i = BASE To Lcount_31toddw
            If LrunUp.Items.Item(i).SubItems(1).Text = "สยาม" Or LrunUp.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            T31toddw += 1
        Next

        Dim Trunup As Integer = 0

        Dim LcountTrunup = LrunDown.Items.Count - 1

        For i = BASE To LcountTrunup
            If LrunDown.Items.Item(i).SubItems(1).Text = "สยาม" Or LrunDown.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            Trunup += 1
        Next


        Dim count As Integer
        count = countmim
        ' The grid height is the largest of the eight counts. For example, if L2up has 5
        ' qualifying rows and L3tod has 8, count is 8. Rows 6 to 8 then keep empty strings in
        ' L2up's columns 1 and 2.
        count = System.Math.Max(count, T3uucount)
        count = System.Math.Max(count, T31uucount)
        count = System.Math.Max(count, T3dwcount)
        count = System.Math.Max(count, T31dwcount)
        count = System.Math.Max(count, T31todup)
        count = System.Math.Max(count, T31toddw)
        count = System.Math.Max(count, Trunup)


        Dim alist As New ArrayList
        ' If every list is empty or starts with a stopping row, count is 0, no grid rows are
        ' built, and the report shows no data rows.
        For i = 0 To count - 1
            ' Element 0 is the 1-based row number, converted to text. Elements 1 to 16 hold eight
            ' number and text pairs, two per list.
            Dim arr() As String = {i + 1, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            alist.Add(arr)
        Next


        ' Each filling loop stops at the same row its counting loop stopped at. Therefore i never
        ' goes past count - 1, and alist(i) always exists.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items.Item(i).SubItems(1).Text = "สยาม" Or L2up.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            alist(i)(1) = L2up.Items(i).SubItems(0).Text
            alist(i)(2) = L2up.Items(i).SubItems(1).Text
        Next
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items.Item(i).SubItems(1).Text = "สยาม" Or L3up.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            alist(i)(5) = L3up.Items(i).SubItems(0).Text
            alist(i)(6) = L3up.Items(i).SubItems(1).Text
        Next

        For i = 0 To L2down.Items.Count - 1
            If L2down.Items.Item(i).SubItems(1).Text = "สยาม" Or L2down.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            alist(i)(3) = L2down.Items(i).SubItems(0).Text
            alist(i)(4) = L2down.Items(i).SubItems(1).Text
        Next

        For i = 0 To L3down.Items.Count - 1
            If L3down.Items.Item(i).SubItems(1).Text = "สยาม" Or L3down.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            alist(i)(7) = L3down.Items(i).SubItems(0).Text
            alist(i)(8) = L3down.Items(i).SubItems(1).Text
        Next

        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items.Item(i).SubItems(1).Text = "สยาม" Or L2tod.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            alist(i)(9) = L2tod.Items(i).SubItems(0).Text
            alist(i)(10) = L2tod.Items(i).SubItems(1).Text
        Next
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items.Item(i).SubItems(1).Text = "สยาม" Or L3tod.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            alist(i)(11) = L3tod.Items(i).SubItems(0).Text
            alist(i)(12) = L3tod.Items(i).SubItems(1).Text
        Next

        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items.Item(i).SubItems(1).Text = "สยาม" Or LrunUp.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            alist(i)(13) = LrunUp.Items(i).SubItems(0).Text
            alist(i)(14) = LrunUp.Items(i).SubItems(1).Text
        Next
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items.Item(i).SubItems(1).Text = "สยาม" Or LrunDown.Items.Item(i).SubItems(1).Text = "" Then
                Exit For
            End If
            alist(i)(15) = LrunDown.Items(i).SubItems(0).Text
            alist(i)(16) = LrunDown.Items(i).SubItems(1).Text
        Next

        ' Only the first matching row is read. If the query returns no rows, the three branch
        ' fields stay empty strings and printing still goes ahead.
        dt = connect(COMMAND_GET_BRANCH & SELECT_CUST_ID & " limit 0,1")

        Dim branch_name As String = ""
        Dim branch_address As String = ""
        Dim branch_phone As String = ""

        If dt.Tables(0).Rows.Count <> 0 Then
            branch_name = dt.Tables(0).Rows(0).Item(ClassConstantVarlotto.BRANCH_NAME)
            branch_address = dt.Tables(0).Rows(0).Item(ClassConstantVarlotto.BRANCH_ADDRESS)
            branch_phone = dt.Tables(0).Rows(0).Item(ClassConstantVarlotto.BRANCH_PHONE)
        End If


        ' Each row also repeats the same header and total values. Those are the customer and page
        ' labels, the eight total text boxes, the branch details, the current date and time, T1
        ' and TRUN.
        For i = 0 To alist.Count - 1

            ' The list pairs are passed out of index order. Columns 5 and 6 (L3up) come before
            ' columns 3 and 4 (L2down), so the report's second field pair is L3up. The customer
            ' page label is appended to both the first argument and the branch address.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("" & SELECT_CUST & "" & SELECT_CUST_page, alist(i)(0), alist(i)(1), alist(i)(2), alist(i)(5), alist(i)(6), alist(i)(3), alist(i)(4), alist(i)(7), alist(i)(8), alist(i)(9), alist(i)(10), alist(i)(11), alist(i)(12), alist(i)(13), alist(i)(14), alist(i)(15), alist(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, Me.TrunUp.Text, TrunDown.Text, branch_name, branch_address & "" & SELECT_CUST_page, "", branch_phone, Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), T1.Text, TRUN.Text)

        Next

        ' Closes any open viewer before the new report is bound to it. ShowDialog blocks until the
        ' viewer is closed, and only then does this form close itself.
        FrmPrint.Close()
        Dim RP_top_cust As New ReportAll
        RP_top_cust.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = RP_top_cust
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
        Me.Close()

    End Sub
#End Region

    Private Sub TextBoxX18_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX18.TextChanged

    End Sub
End Class
