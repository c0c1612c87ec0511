' Launches the customer and summary report dialogs from Alt-key buttons and menu items, and checks
' an entered person code against the customer list. Most per-customer handlers follow one order:
' refuse to run while typecsutid is empty, call BeforeReport with a view name and the ID, copy the
' customer name into SELECT_CUST, then open a report form modally. The keep and win summaries skip
' the customer check and pass empty strings to BeforeReport, and their menu items simply call the
' button handlers.
Imports System.Data.SqlClient


Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' N0011 is shown by checkชื่อ when the code is not in ListView1; N0012 is shown whenever no
    ''' customer is selected and also serves as that error box's title.
    ''' </summary>
    Private Const N0011 As String = "ไม่พบรหัสบุคคลนี้"
    Private Const N0012 As String = "กรุณาเลือกลูกค้าก่อน"
    ' What checkชื่อ holds until the code is found in ListView1.
    Private Const CANTFIND As String = "<ไม่พบ>"
    ' The login mode of a child window opened to edit, and the Wait_For it leaves.
    Private Const CHILDMODIFY As String = "CHILDMODIFY"
    Private Const NORMALRT As String = "NORMAL"



    ''' <summary>
    ''' Returns before BeforeReport runs when no customer is selected, so a report is only prepared
    ''' for a real ID; F6 to F8 differ only in view name and form type.
    ''' </summary>
    Private Sub ALT_F5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F5.Click
        If typecsutid = "" Then
            MessageBox.Show(N0012)
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport("view_Report3Top", typecsutid)
        SELECT_CUST = typecsutname
        Dim frm As Frm2tod = New Frm2tod
        frm.MODE = "TOP_CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ALT_F6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F6.Click
        If typecsutid = "" Then
            MessageBox.Show(N0012)
            TextBoxX1.Focus()
            Exit Sub
        End If
        ' Only the F6 path empties Return3ตรง, and it does so before BeforeReport prepares the new
        ' view.
        Return3ตรง.Clear()
        BeforeReport("view_Report3Top2", typecsutid)
        SELECT_CUST = typecsutname
        Dim frm As Frm3tod = New Frm3tod
        frm.MODE = "TOP_CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ALT_F7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F7.Click
        If typecsutid = "" Then
            MessageBox.Show(N0012)
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport("view_Report3TopUp", typecsutid)
        SELECT_CUST = typecsutname
        Dim frm As FrmRunUP = New FrmRunUP
        frm.MODE = "TOP_CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ALT_F8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F8.Click
        If typecsutid = "" Then
            MessageBox.Show(N0012)
            TextBoxX1.Focus()
            Exit Sub
        End If
        BeforeReport("view_Report3TopDown", typecsutid)
        SELECT_CUST = typecsutname
        Dim frm As FrmRunDown = New FrmRunDown
        frm.MODE = "TOP_CUST"
        frm.ShowDialog()
    End Sub

    Private Sub ALT_F9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ALT_F9.Click
        If typecsutid = "" Then
            MessageBox.Show(N0012)
            TextBoxX1.Focus()
            Exit Sub
        End If
        ' Passes an empty view name and, unlike F5 to F8, also sets SELECT_CUST_ID; the form gets
        ' no MODE.
        BeforeReport("", typecsutid)
        SELECT_CUST = typecsutname
        SELECT_CUST_ID = typecsutid
        Dim frm As FrmTOPcust = New FrmTOPcust
        frm.ShowDialog()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Both arguments are empty, so this summary runs with no customer selected.
        BeforeReport("", "")
        Dim frm As FrmTOPkeep = New FrmTOPkeep
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Passing Nothing is harmless because Button14_Click reads neither argument.
        Call Button14_Click(Nothing, Nothing)
    End Sub


    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        FrmWin.ShowDialog()
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        BeforeReport("", "")
        Dim frm As FrmTOPwin = New FrmTOPwin
        frm.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Call Button17_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        If typecsutid = "" Then
            MessageBox.Show(N0012)
            TextBoxX1.Focus()
            Exit Sub
        End If

        ' Doubling apostrophes keeps the ID inside the SQL string literal, so an ID such as A'1 is
        ' sent as A''1.
        Dim ds = connect("select * from cust  where cust_detail_id='" & typecsutid.Replace("'", "''") & "' ")
        ' Clearing first leaves DataInDB2 holding only this customer's rows; each copied row has
        ' the literal text removed from fullname and account_baht wherever it appears.
        data_local.DataInDB2.Rows.Clear()
        For i = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataInDB2.AddDataInDB2Row(CStr(ds.Tables(0).Rows(i).Item("cust_detail_id")), ds.Tables(0).Rows(i).Item("cust_detail_fullname").ToString.Replace("นาย", ""), CStr(ds.Tables(0).Rows(i).Item("cust_detail_account")), ds.Tables(0).Rows(i).Item("cust_detail_account_baht").ToString.Replace("นาย", ""), CStr(ds.Tables(0).Rows(i).Item("cust_detail_account_number")), CStr(ds.Tables(0).Rows(i).Item("cust_name")), CStr(ds.Tables(0).Rows(i).Item("textSale")), CStr(ds.Tables(0).Rows(i).Item("textReturn")), CStr(ds.Tables(0).Rows(i).Item("textResult")))

        Next
        ' Uses BeforeReportWin rather than BeforeReport, and hands the form both the name
        ' (winMode) and the ID (winCid).
        BeforeReportWin("", typecsutid)
        Dim frm As FrmTOPwin = New FrmTOPwin
        frm.winMode = typecsutname
        frm.winCid = typecsutid
        frm.ShowDialog()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Outside child-modify mode the click does nothing.
        If program_login_mode = CHILDMODIFY Then
            Wait_For = NORMALRT
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Does nothing for an empty code; otherwise scans ListView1 top to bottom with an exact text
    ''' match on column 0, and the first match supplies the name from column 1.
    ''' </summary>
    Sub checkชื่อ()
        If รหัสบุคคล <> "" Then
            Dim STR As String = CANTFIND
            For i As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).SubItems(0).Text = รหัสบุคคล Then
                    STR = ListView1.Items(i).SubItems(1).Text
                    Exit For
                End If
            Next
            ' A miss clears the code, sheet and name together, so no stale half-entry remains,
            ' then returns focus to TextBoxX1 and reloads the customers with loadcust.
            If STR = CANTFIND Then
                MessageBox.Show(N0011, N0012, MessageBoxButtons.OK, MessageBoxIcon.Error)
                รหัสบุคคล = ""
                แผ่นที่ = ""
                ชื่อบุคคล = ""
                TextBoxX1.Focus()
                Call loadcust()
            Else
                ชื่อบุคคล = STR
            End If
        End If
    End Sub

End Class
