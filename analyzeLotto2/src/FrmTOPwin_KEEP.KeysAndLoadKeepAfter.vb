' Handles keyboard shortcuts for the form, turns mouse-wheel turns over the Lno list into ten-row
' arrow-key moves, and adds stored amounts onto rows of eight category list views. LoadKEEP_AFTER
' reads every row of one database table, picks a list by the row's category column, and adds the
' row's amount to the second column of the item at the row's index. Each target list must already
' hold an item at every index the table names, with numeric text in SubItems(1).
#Region "Imports"
Imports System
Imports System.Data
Imports MySql.Data.MySqlClient
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
#End Region

Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf yields the literal "LottoName", so the query below always reads a table with that
    ''' exact name.
    ''' </summary>
    Private ReadOnly LottoName As String = NameOf(LottoName)

    ''' <summary>
    ''' F1 and Escape are reported as handled; other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' ปุ่มลัดใน From
        If keyData = Keys.F1 Then
            Call print()
            Return True
        ElseIf keyData = Keys.Escape Then
            'esc ปิดฟอร์ม
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Lno_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' Setting Handled stops the list's own wheel scrolling, so only the sent keys below move
        ' the selection.
        Dim eArg As HandledMouseEventArgs = e
        eArg.Handled = True
        ' Focus comes first because SendKeys delivers keystrokes to whichever control has focus.
        Lno.Focus()
        If e.Delta > 0 Then
            ' The ten key presses go to the list, which now has focus, and move its selection ten
            ' rows.
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")
            SendKeys.Send("{UP}")

        Else
            ' A Delta of zero or less takes this branch and moves ten rows down.
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")

        End If
    End Sub

    Sub LoadKEEP_AFTER()
        ' Only the first table of the returned DataSet is used; an empty table leaves every list
        ' unchanged.
        Dim ds As DataSet = connect("SELECT * FROM " & LottoName)
        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' A row whose category matches none of the eight branches is skipped without error.
            If ds.Tables(0).Rows(i)("หมวด") = "2 ตัวบน" Then
                ' For example, if L2up item 5 shows "100" and the row has ลำดับที่ 5 and จำนวน 20,
                ' the Decimal sum 120 is written back as "120"; an index past the list's end or
                ' non-numeric text throws.
                L2up.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text = CDec(L2up.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("จำนวน"))
            ElseIf ds.Tables(0).Rows(i)("หมวด") = "3 ตัวบน" Then
                L3up.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text = CDec(L3up.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("จำนวน"))
            ElseIf ds.Tables(0).Rows(i)("หมวด") = "2 ตัวล่าง" Then
                L2down.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text = CDec(L2down.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("จำนวน"))
            ElseIf ds.Tables(0).Rows(i)("หมวด") = "3 ตัวล่าง" Then
                L3down.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text = CDec(L3down.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("จำนวน"))
            ElseIf ds.Tables(0).Rows(i)("หมวด") = "2 ตัวโต๊ด" Then
                L2tod.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text = CDec(L2tod.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("จำนวน"))
            ElseIf ds.Tables(0).Rows(i)("หมวด") = "3 ตัวโต๊ด" Then
                L3tod.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text = CDec(L3tod.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("จำนวน"))
            ElseIf ds.Tables(0).Rows(i)("หมวด") = "วิ่งบน" Then
                ' Running totals build up, so calling this method twice adds each amount twice.
                LrunUp.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("จำนวน"))
            ElseIf ds.Tables(0).Rows(i)("หมวด") = "วิ่งล่าง" Then
                LrunDown.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(ds.Tables(0).Rows(i)("ลำดับที่"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("จำนวน"))
            End If
        Next
    End Sub

End Class
