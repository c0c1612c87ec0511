Imports C1.Win.C1FlexGrid
Imports ADODB
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports WMPLib
Imports CrystalDecisions.Shared
Imports System.Management
Imports MySql.Data.MySqlClient


Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "เพิ่มข้อมูล"
    ''' <summary>
    ''' Switches the form into "Add" mode for a new customer: it refuses in trial mode at the limit
    ''' or while an edit is open, then clears and unlocks the fields, proposes the next code and
    ''' fills the rate fields from the company defaults.
    ''' </summary>
    Public Sub DoAdd()
        Dim ds, DS2 As DataSet
        If ISTrial Then
            ' Labelof2 holds the value the navigation buttons use as the last record position, so
            ' in trial mode a value of 10 or more stops any further adding.
            If CDec(Labelof2.Text) >= 10 Then
                MessageBox.Show("รุ่นทดลองเพิ่มข้อมูลลูกค้าได้ไม่เกิน 10 ราย")
                Exit Sub
            End If
        End If
        ' Only "EDIT" is rejected here, while DoEdit rejects any nonempty Mode, so calling DoAdd
        ' again while Mode is already "Add" restarts the add.
        If Mode = "EDIT" Then
            MessageBox.Show("กำลังทำรายการค้างอยู่", "เพิ่ม", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        PanelEx4.Enabled = True
        clear()
        AllOnly(False)
        Tcode.ReadOnly = True
        Tname.Focus()
        ButtonX1.Checked = True
        Mode = "Add"
        ' The new code is the branch's highest idx plus one, padded to five digits: a top idx of
        ' 41 shows 00042, and a branch with no customers starts at 00001. Tcode is read-only, so
        ' the user cannot change it.
        DS2 = connect("SELECT idx FROM customer WHERE Branch_ID = " & Branch_ID & " ORDER BY idx DESC LIMIT 1")
        If DS2.Tables(0).Rows.Count = 0 Then
            Tcode.Text = Format(1, "00000")
        Else
            Tcode.Text = Format(CInt(DS2.Tables(0).Rows(0)("idx")) + 1, "00000")
        End If
        ' The query has no filter and only Rows(0) is read, so the company table must hold at
        ' least one row or this step throws.
        ds = connect("SELECT * FROM company")
        T2UP_PER.Text = ds.Tables(0).Rows(0)("u2per")
        T3UP_PER.Text = ds.Tables(0).Rows(0)("u3per")
        T2DOwn_PER.Text = ds.Tables(0).Rows(0)("d2per")
        T3Down_PER.Text = ds.Tables(0).Rows(0)("d3per")
        Ttod2_PER.Text = ds.Tables(0).Rows(0)("t2per")
        Ttod_PER.Text = ds.Tables(0).Rows(0)("t3per")
        TrunDown_PER.Text = ds.Tables(0).Rows(0)("h3per")
        TrunUP_PER.Text = ds.Tables(0).Rows(0)("r3per")
        Tother_PER.Text = ds.Tables(0).Rows(0)("ord3per")
        T4tod_PER.Text = ds.Tables(0).Rows(0)("p4per")
        T5tod_PER.Text = ds.Tables(0).Rows(0)("p5per")
        T2UP.Text = ds.Tables(0).Rows(0)("u2")
        T3UP.Text = ds.Tables(0).Rows(0)("u3")
        T2DOwn.Text = ds.Tables(0).Rows(0)("d2")
        T3Down.Text = ds.Tables(0).Rows(0)("d3")
        Ttod2.Text = ds.Tables(0).Rows(0)("t2")
        Ttod.Text = ds.Tables(0).Rows(0)("t3")
        TrunDown.Text = ds.Tables(0).Rows(0)("h3")
        TrunUP.Text = ds.Tables(0).Rows(0)("r3")
        Tother.Text = ds.Tables(0).Rows(0)("ord3")
        T4tod.Text = ds.Tables(0).Rows(0)("p4")
        T5tod.Text = ds.Tables(0).Rows(0)("p5")
        ' Unlike the rate fields above, the _UN fields and the two pay fields start at 0 rather
        ' than from company.
        T2UP_UN.Text = 0
        T3UP_UN.Text = 0
        T2DOwn_UN.Text = 0
        T3Down_UN.Text = 0
        Ttod_UN.Text = 0
        Ttod2_UN.Text = 0
        TrunUP_UN.Text = 0
        TrunDown_UN.Text = 0
        Tpay_debt.Text = 0
        Tpay_sp.Text = 0
        Button5.Visible = False
        Button6.Visible = True
        ButtonX12.Visible = True
        ' ListView1 stays disabled while the form is in Add mode.
        ListView1.Enabled = False
    End Sub
#End Region
#Region "แก้ไขข้อมูล"
    ''' <summary>
    ''' Rejects the call while any mode is open. After chkADDEDIT, an empty Tcode ends the call
    ''' before any control is unlocked, so Mode becomes "EDIT" only when a record code is shown.
    ''' </summary>
    Public Sub DoEdit()
        If Mode <> "" Then
            MessageBox.Show("กำลังทำรายการค้างอยู่", "เพิ่ม", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        chkADDEDIT()
        If Tcode.Text = "" Then Exit Sub
        PanelEx4.Enabled = True
        AllOnly(False)
        Tcode.ReadOnly = True
        Tname.Focus()
        Mode = "EDIT"
        ButtonX2.Checked = True
        ButtonX12.Visible = True
        Button6.Visible = True
        ListView1.Enabled = False
    End Sub
#End Region
#Region "ก่อนหน้า"
    ''' <summary>
    ''' Steps back one record. It does nothing while a mode is open, when CurrentRows is 0 (no
    ''' position) or when it is already 1, so positions stay 1-based.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Mode <> "" Then Exit Sub
        If CurrentRows = 0 Then Exit Sub
        If CurrentRows = 1 Then Exit Sub
        CurrentRows = CurrentRows - 1
        ShowRow(CurrentRows)
    End Sub
#End Region
#Region "ถัดไป"
    ''' <summary>
    ''' Steps forward one record and stops at the value in Labelof2; with Labelof2 = 5 and
    ''' CurrentRows = 5, nothing happens.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Mode <> "" Then Exit Sub
        If CurrentRows = 0 Then Exit Sub
        If CurrentRows = CDec(Labelof2.Text) Then Exit Sub
        CurrentRows = CurrentRows + 1
        ShowRow(CurrentRows)
    End Sub
#End Region
#Region "รายการแรก"
    ''' <summary>
    ''' Jumps to position 1 under the same guards as stepping back.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Mode <> "" Then Exit Sub
        If CurrentRows = 0 Then Exit Sub
        If CurrentRows = 1 Then Exit Sub
        CurrentRows = 1
        ShowRow(CurrentRows)
    End Sub
#End Region
#Region "สุดท้าย"
    ''' <summary>
    ''' Jumps to the last position, taken from Labelof2.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Mode <> "" Then Exit Sub
        If CurrentRows = 0 Then Exit Sub
        If CurrentRows = CDec(Labelof2.Text) Then Exit Sub
        CurrentRows = CDec(Labelof2.Text)
        ShowRow(CurrentRows)
    End Sub
#End Region
#Region " แก้ไขข้อมูล"
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        DoEdit()
    End Sub
#End Region
#Region " ลบข้อมูล"
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        DoDel()
    End Sub
#End Region
#Region "ค้นหาข้อมูล"
    ''' <summary>
    ''' The picker dialog decides the query: numeric text matches the code exactly and any other
    ''' text matches part of the name. When several customers match, only the first row's idx is
    ''' passed to SearchRow.
    ''' </summary>
    Public Sub DoSearch()
        Dim textsearch As String
        Dim DS As DataSet
        If Mode <> "" Then
            MessageBox.Show("ค้นหา: ยกเลิกการทำรายการก่อน", "ค้นหา", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        chkADDEDIT()
        ButtonX4.Checked = True
        ' ShowDialog blocks, so ButtonX4 stays checked only while the picker is open, and an empty
        ' textsearch ends the search with nothing changed.
        FrmSearchDialog.ShowDialog()
        textsearch = FrmSearchDialog.textsearch
        ButtonX4.Checked = False
        If textsearch = "" Then Exit Sub
        ' For example, "123" becomes code = '123', while "som" becomes name LIKE '%som%'.
        If IsNumeric(textsearch) Then
            DS = connect("SELECT customer.* FROM customer WHERE Branch_ID = " & Branch_ID & " AND code = '" & MySqlHelper.EscapeString(textsearch) & "'")
            If DS.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("ไม่พบข้อมูลที่ต้องการค้นหา " & textsearch)
                Exit Sub
            End If
            SearchRow(DS.Tables(0).Rows(0)("idx"))
        Else
            DS = connect("SELECT customer.* FROM customer WHERE Branch_ID = " & Branch_ID & " AND name LIKE '%" & MySqlHelper.EscapeString(textsearch) & "%'")
            If DS.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("ไม่พบข้อมูลที่ต้องการค้นหา " & textsearch)
                Exit Sub
            End If
            SearchRow(DS.Tables(0).Rows(0)("idx"))
        End If
    End Sub
#End Region
#Region " ลบรายการ"
    ''' <summary>
    ''' After a Yes, deletes the shown customer and then its account and historyaccount rows for
    ''' this branch, then moves the view to a remaining record and calls set_cust_doIT.
    ''' </summary>
    Public Sub DoDel()
        If Mode <> "" Then
            MessageBox.Show("ค้นหา: ยกเลิกการทำรายการก่อน", "ค้นหา", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        chkADDEDIT()
        ' Mode is already known to be "" at this point, so the test in effect checks that a
        ' customer code is shown.
        If Mode = "" And Tcode.Text <> "" Then
            Dim sResponse As DialogResult = MessageBox.Show("คุณต้องการที่จะลบข้อมูลนี้ ใช่หรือไม่", _
                                                            "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If sResponse = DialogResult.Yes Then
                ' Tcode.Text goes into these queries unquoted, so the code is compared as a
                ' number.
                connect("DELETE FROM customer WHERE Branch_ID = " & Branch_ID & " AND code = " & Tcode.Text)
                connect("DELETE FROM account WHERE Branch_ID = " & Branch_ID & " AND customer_code = " & Tcode.Text & ";")
                connect("DELETE FROM historyaccount WHERE Branch_ID = " & Branch_ID & " AND customer_code = " & Tcode.Text)
                CHECKROW(False)
                ' If the deleted record was at position 1, position 1 is shown again; otherwise
                ' the view moves back one position.
                If CurrentRows = 1 Then
                    ShowRow(CurrentRows)
                Else
                    CurrentRows = CurrentRows - 1
                    ShowRow(CurrentRows)
                End If
                set_cust_doIT()
            End If
        End If
    End Sub
#End Region
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        DoSearch()
    End Sub

    ''' <summary>
    ''' loadอั้น runs even when AUTOGET is declined or exits early.
    ''' </summary>
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        AUTOGET()
        loadอั้น()
    End Sub

#Region "ดึงข้อมูลอัตโนมัติ"
    ''' <summary>
    ''' On confirmation, empties the branch's account, historyaccount and sync_history tables, then
    ''' runs each customer with a namecall through an F5 form's AUTOIN while showing progress,
    ''' collects failures and ends with F6.
    ''' </summary>
    Public Sub AUTOGET()
        If Mode <> "" Then
            MessageBox.Show("ค้นหา: ยกเลิกการทำรายการก่อน", "ค้นหา", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim resultyes As DialogResult = MessageBox.Show("คุณต้องการที่จะเพิ่มข้อมูลลูกค้าทั้งหมดอัตโนมัติใช่หรือไม่?", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If resultyes = DialogResult.Yes Then
            Dim myFrmWin = New FrmWin()
            myFrmWin.ShowDialog()
            myFrmWin.Dispose()
            Call LOG("ติดต่อเจ้าหน้าที่บริษัทเบอร์โทร:", True)

            ' The radios are tested in the order 3, 1, 2; if none is checked, ดึงข้อมูล keeps its
            ' previous value.
            If RadioButton3.Checked = True Then
                ดึงข้อมูล = "ดึงข้อมูล"
            ElseIf RadioButton1.Checked = True Then
                ดึงข้อมูล = "เช็ค"
            ElseIf RadioButton2.Checked = True Then
                ดึงข้อมูล = "ดึงข้อมูลแก้ไข"
            End If
            ' These deletes run before the loop and do not depend on its outcome, so the branch's
            ' account, history and sync rows are gone before the first customer is fetched.
            Call connect("DELETE FROM account WHERE Branch_ID = " + CStr(Branch_ID) + ";")
            Call connect("DELETE FROM historyaccount WHERE Branch_ID = " + CStr(Branch_ID))
            Call connect("DELETE FROM sync_history WHERE Branch_ID = " + CStr(Branch_ID))

            PanelEx7.Visible = True
            ProgressBarX1.Value = 0
            frmMain1.TopMost = True
            Dim DSCUS As DataSet
            DSCUS = connect("SELECT customer.* FROM customer WHERE Branch_ID = " & Branch_ID)
            ' Maximum is the row count and Value rises by one at the start of each pass, before
            ' anything can fail, so skipped and failed customers still advance the bar and it ends
            ' full.
            ProgressBarX1.Maximum = DSCUS.Tables(0).Rows.Count
            Dim I As Integer = 0
            Dim failedRows As String = ""
            For I = 0 To DSCUS.Tables(0).Rows.Count - 1
                Try
                    ProgressBarX1.Value += 1
                    LabelX16.Text = "ดึงข้อมูลรหัสลูกค้า [" & Format(DSCUS.Tables(0).Rows(I)("idx"), "00000") & "] " & "ชื่อลูกค้า " & DSCUS.Tables(0).Rows(I)("name")
                    LabelX17.Text = CStr(I + 1) & " / " & DSCUS.Tables(0).Rows.Count
                    ' Customers with an empty namecall are skipped after the progress update, so
                    ' they count on the bar but are never fetched.
                    If DSCUS.Tables(0).Rows(I)("namecall").ToString = "" Then Continue For
                    F5_ID = DSCUS.Tables(0).Rows(I)("idx")
                    F5_NAME = DSCUS.Tables(0).Rows(I)("name")
                    ' The checkbox on Formถามปะหน้า picks FrmLottoMainF5 or FrmLottoMainF5_NEW.
                    ' Either form is shown non-modally, and DoEvents lets it draw before AUTOIN
                    ' runs; a new form is created, closed and disposed for each customer.
                    If Formถามปะหน้า.แบบเก่า.Checked = True Then
                        Dim frmF5 As New FrmLottoMainF5
                        frmF5.Show()
                        frmF5.TopMost = True
                        Application.DoEvents()
                        frmF5.AUTOIN(DSCUS.Tables(0).Rows(I)("namecall"))
                        frmF5.Close()
                        frmF5.Dispose()
                    Else
                        Dim frmF5New As New FrmLottoMainF5_NEW
                        frmF5New.other_Name = LabelX22.Text
                        frmF5New.Show()
                        frmF5New.TopMost = True
                        Application.DoEvents()
                        frmF5New.AUTOIN(DSCUS.Tables(0).Rows(I)("namecall"))
                        frmF5New.Close()
                        frmF5New.Dispose()
                    End If
                Catch ex As Exception
                    ' A failing customer adds one line holding its progress label and the error
                    ' message, and the loop goes on, so two failures give two lines in the final
                    ' message.
                    failedRows &= LabelX16.Text & " : " & ex.Message & vbCrLf
                End Try
            Next
            frmMain1.TopMost = False
            PanelEx7.Visible = False
            If failedRows <> "" Then
                MessageBox.Show(failedRows, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' F6 runs whether or not any customer failed.
            F6()
        End If
    End Sub
#End Region

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        F5()
    End Sub

End Class
