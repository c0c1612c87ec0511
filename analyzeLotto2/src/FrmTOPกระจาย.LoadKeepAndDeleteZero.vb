' Keeps six list views (2UP, 3UP, 2TOD, 3TOD, RUNUP, RUNDOWN) in step with kept numbers, where
' each row stands for one number and sub-item 1 holds its amount. LoadKEEP reads tb_keepNum rows
' and subtracts each Q_NUM4 from the matching row of the list named by Q_TYPE. DELETE_0 then drops
' rows whose amount text is "0" or blank. BginEditALL and EndEditALL wrap bulk changes so the six
' lists do not repaint until EndEditALL runs.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient


Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub DELETE_0()

        ' ideleted counts removals so far, because each Remove shifts later items down one slot; i
        ' - ideleted is the current index of the item that was originally at i. Example: amounts
        ' "0","0","5" gives i=0 removes index 0, i=1 removes index 0 again, i=2 reads index 0
        ' ("5") and keeps it.
        Dim ideleted = 0
        For i As Integer = 0 To L2up.Items.Count() - 1
            ' Only the exact texts "0" and "" count as empty, so "0.00" or " 0" stays in the list.
            If L2up.Items(i - ideleted).SubItems(1).Text = "0" Or L2up.Items(i - ideleted).SubItems(1).Text = "" Then
                L2up.Items(i - ideleted).Remove()
                ideleted = ideleted + 1
            End If
        Next
        ' Each list has its own shift, so the count restarts before the next list.
        ideleted = 0

        For i As Integer = 0 To L3up.Items.Count() - 1
            If L3up.Items(i - ideleted).SubItems(1).Text = "0" Or L3up.Items(i - ideleted).SubItems(1).Text = "" Then
                L3up.Items(i - ideleted).Remove()
                ideleted = ideleted + 1
            End If
        Next
        ideleted = 0
        For i As Integer = 0 To L2tod.Items.Count() - 1
            If L2tod.Items(i - ideleted).SubItems(1).Text = "0" Or L2tod.Items(i - ideleted).SubItems(1).Text = "" Then
                L2tod.Items(i - ideleted).Remove()
                ideleted = ideleted + 1
            End If
        Next
        ideleted = 0
        For i As Integer = 0 To L3tod.Items.Count() - 1
            If L3tod.Items(i - ideleted).SubItems(1).Text = "0" Or L3tod.Items(i - ideleted).SubItems(1).Text = "" Then
                L3tod.Items(i - ideleted).Remove()
                ideleted = ideleted + 1
            End If
        Next
        ideleted = 0
        For i As Integer = 0 To LrunUp.Items.Count() - 1
            If LrunUp.Items(i - ideleted).SubItems(1).Text = "0" Or LrunUp.Items(i - ideleted).SubItems(1).Text = "" Then
                LrunUp.Items(i - ideleted).Remove()
                ideleted = ideleted + 1
            End If
        Next
        ideleted = 0
        For i As Integer = 0 To LrunDown.Items.Count() - 1
            If LrunDown.Items(i - ideleted).SubItems(1).Text = "0" Or LrunDown.Items(i - ideleted).SubItems(1).Text = "" Then
                LrunDown.Items(i - ideleted).Remove()
                ideleted = ideleted + 1
            End If
        Next


    End Sub
    Public Sub LoadKEEP()

        Dim ds As DataSet = Nothing
        ' An empty CUST_ID loads every kept row with a blank Q_Date. Otherwise only this login's
        ' rows with USE_FTO_ID = 0 are loaded, with single quotes doubled inside the SQL literal.
        If CUST_ID = "" Then
            ds = connect("SELECT * FROM tb_keepNum where Q_Date=''")
        Else
            ds = connect("select * from tb_keepNum where Q_Date='' and LOGIN_Id='" & Replace(CUST_ID & "", "'", "''") & "' and USE_FTO_ID=0 ")


        End If


        ' NUMBER is used directly as the item index, so each list must hold one row per number in
        ' order; NUMBER 37 of type 2UP adjusts L2up.Items(37). The text is read with CDec, reduced
        ' by Q_NUM4 and written back, e.g. "100" minus 30 gives "70". Rows whose Q_TYPE matches
        ' none of the six are skipped.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i)("Q_TYPE") = "2UP" Then
                L2up.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text = CDec(L2up.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("Q_NUM4"))
            ElseIf ds.Tables(0).Rows(i)("Q_TYPE") = "3UP" Then
                L3up.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text = CDec(L3up.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("Q_NUM4"))
            ElseIf ds.Tables(0).Rows(i)("Q_TYPE") = "2TOD" Then
                L2tod.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text = CDec(L2tod.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("Q_NUM4"))
            ElseIf ds.Tables(0).Rows(i)("Q_TYPE") = "3TOD" Then
                L3tod.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text = CDec(L3tod.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("Q_NUM4"))
            ElseIf ds.Tables(0).Rows(i)("Q_TYPE") = "RUNUP" Then
                LrunUp.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("Q_NUM4"))
            ElseIf ds.Tables(0).Rows(i)("Q_TYPE") = "RUNDOWN" Then
                LrunDown.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(ds.Tables(0).Rows(i)("NUMBER"))).SubItems(1).Text) - CDec(ds.Tables(0).Rows(i)("Q_NUM4"))

            End If
        Next

    End Sub

    Public Sub BginEditALL()
        ' BeginUpdate suspends drawing of each list until its matching EndUpdate in EndEditALL.
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()
    End Sub
    Public Sub EndEditALL()
        L2up.EndUpdate()
        L3up.EndUpdate()
        L2tod.EndUpdate()
        L3tod.EndUpdate()
        LrunDown.EndUpdate()
        LrunUp.EndUpdate()

    End Sub



    ''' <summary>
    ''' A click sends Tab, moving focus on to the next control.
    ''' </summary>
    Private Sub TextBoxX2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX2.MouseClick
        SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' A click sends Enter to the control that has focus.
    ''' </summary>
    Private Sub TextBoxX3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX3.MouseClick
        SendKeys.Send("{ENTER}")
    End Sub

    Private Sub TextBoxX19_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX19.MouseClick
        SendKeys.Send("{ENTER}")
    End Sub

    Private Sub L2up_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2up.SelectedIndexChanged

    End Sub
End Class
