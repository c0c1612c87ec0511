' Event handlers for the main ribbon form. One walks every LOTTO_TOTAL row and passes "U"-prefixed
' strings built from its type columns and its บน value to Connect, counting the calls. Others gate
' the restore dialog to server machines, compare a downloaded version tag with ProgramVersion and
' restyle the version button, run the update routine on a timer, open dialogs, and toggle the
' BAR_CODE setting. The handlers share module-level state such as Server_STATUS,
' program_login_mode, StandAlone, CHK_VERSION, lang and the premium flags, and use Connect both
' for SQL and for these "U" strings.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.IO.File
Imports System.ServiceProcess
Imports Microsoft.Office.Interop
Imports System.ComponentModel
Imports AxWMPLib
Imports DevComponents.DotNetBar.Controls
Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Runs only after a Yes/No confirmation, which warns that links must be restored afterwards.
    ''' For each row it makes one Connect call per matching type rule, each ending in "','" plus the
    ''' row's บน value, and finally reports how many calls were made.
    ''' </summary>
    Private Sub ButtonItem50_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem50.Click
        If MessageBox.Show("กรุณาแน่ใจก่อนกดปุ่มนี้ ยืนยันการล้างค่าเพราะยอดผิดหรือไม่ ท่านต้องทำการ Restore ลิงค์หลังจากนี้เนื่องจากลิงค์เสียหาย ", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Dim i As Integer = 0
            ' The database switch comes first so that the SELECT below reads LOTTO_TOTAL from the
            ' database named in ชื่อเครื่องหลัก.
            Connect("USE " & ชื่อเครื่องหลัก & ";")
            Dim AddCMD = Connect("SELECT * FROM [LOTTO_TOTAL]")
            ' The checks are independent Ifs, so one row can match several and i counts Connect
            ' calls, not rows.
            For I4 As Integer = 0 To AddCMD.Tables(0).Rows.Count - 1
                If AddCMD.Tables(0).Rows(I4).Item("ประเภทหลัก").ToString.IndexOf("_") <> -1 Then
                    i = i + 1
                    ' Example: ประเภทหลัก "2_" with บน 50 gives "U2L','50".
                    Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("ประเภทหลัก").ToString.Replace("_", "L")) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                End If
                If AddCMD.Tables(0).Rows(I4).Item("ประเภทหลัง").ToString.IndexOf("_") <> -1 Then
                    i = i + 1
                    Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("ประเภทหลัง").ToString.Replace("_", "L")) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                End If
                If (AddCMD.Tables(0).Rows(I4).Item("ประเภทหลัก").ToString = "L") Then
                    i = i + 1
                    Connect("UL','" & AddCMD.Tables(0).Rows(I4).Item("บน"))
                End If
                If (AddCMD.Tables(0).Rows(I4).Item("ประเภทหลัง").ToString = "L") Then
                    i = i + 1
                    Connect("UL','" & AddCMD.Tables(0).Rows(I4).Item("บน"))
                End If
                ' Example: ประเภท "3X" with บน 20 gives "U3','20"; every X is removed.
                If AddCMD.Tables(0).Rows(I4).Item("ประเภท").ToString.IndexOf("X") <> -1 Then
                    i = i + 1
                    Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("ประเภท").ToString.Replace("X", "")) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                End If
                If AddCMD.Tables(0).Rows(I4).Item("ประเภท").ToString.IndexOf("3BHR") = 0 Then
                    ' The two characters after "3BHR" are swapped: "3BHR12" with บน 10 gives
                    ' "U21','10". A bare "3BHR" leaves an empty suffix and matches neither branch,
                    ' so no call is made.
                    If AddCMD.Tables(0).Rows(I4).Item("ประเภท").ToString.Substring(4).Length = 2 Then
                        i = i + 1
                        Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("ประเภท").ToString.Substring(4).Chars(1)) & AddCMD.Tables(0).Rows(I4).Item("ประเภท").ToString.Substring(4).Chars(0) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                    ElseIf AddCMD.Tables(0).Rows(I4).Item("ประเภท").ToString.Substring(4).Length = 1 Then
                        Connect("U3BH','" & AddCMD.Tables(0).Rows(I4).Item("บน"))
                        i = i + 1
                    End If
                End If
                Try
                    ' A DBNull 2ตัว value throws here and goes to the Catch; text such as "2X" goes
                    ' on to the letter checks.
                    Dim i1 As String = AddCMD.Tables(0).Rows(I4).Item("2ตัว")
                    ' Each branch builds the same string after stripping X, L and B, so the order
                    ' only decides which test matches first. A value with none of these letters
                    ' makes no call and adds nothing to i.
                    If (AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.IndexOf("X") <> -1) Then
                        Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.Replace("X", "").ToString.Replace("L", "").ToString.Replace("B", "").ToString.Replace("3BH", "").ToString.Replace("3BHR", "")) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                        i = i + 1
                    ElseIf (AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.IndexOf("L") <> -1) Then
                        Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.Replace("X", "").ToString.Replace("L", "").ToString.Replace("B", "").ToString.Replace("3BH", "").ToString.Replace("3BHR", "")) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                        i = i + 1
                    ElseIf (AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.IndexOf("B") <> -1) Then
                        Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.Replace("X", "").ToString.Replace("L", "").ToString.Replace("B", "").ToString.Replace("3BH", "").ToString.Replace("3BHR", "")) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                        i = i + 1
                    ElseIf (AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.IndexOf("3BH") <> -1) Then
                        Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.Replace("X", "").ToString.Replace("L", "").ToString.Replace("B", "").ToString.Replace("3BH", "").ToString.Replace("3BHR", "")) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                        i = i + 1
                    ElseIf (AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.IndexOf("3BHR") <> -1) Then
                        Connect((("U" & AddCMD.Tables(0).Rows(I4).Item("2ตัว").ToString.Replace("X", "").ToString.Replace("L", "").ToString.Replace("B", "").ToString.Replace("3BH", "").ToString.Replace("3BHR", "")) & "','") & AddCMD.Tables(0).Rows(I4).Item("บน"))
                        i = i + 1
                    End If
                Catch ex As Exception
                    ' A DBNull 2ตัว sends "U" plus the บน value with no type part or "','"
                    ' separator.
                    i = i + 1
                    Connect("U" & AddCMD.Tables(0).Rows(I4).Item("บน"))

                End Try
            Next I4
            Me.Cursor = Cursors.Default
            MessageBox.Show("จำนวนทั้งหมดที่ทำการล้าง" + i.ToString + " รายการ")
        End If
    End Sub

    Private Sub ButtonItem49_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem49.Click
        ' Not binds after the comparison, so a machine in Client login mode passes even when
        ' Server_STATUS is "Close".
        If Server_STATUS = "Close" And Not program_login_mode = "Client" Then
            MessageBox.Show("คำสั่งนี้ใช้บน Server เท่านั้น ท่านยังไม่ได้กำหนดเครื่องนี้เป็น Server ท่านสามารถ ทำได้ที่ เมนูระบบ/Admin Panel หรือ แจ้งผู้ขายเท่านั้น ", "แท่นทัน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        FrmRestoreAuto.ShowDialog()


    End Sub


    ''' <summary>
    ''' StandAlone machines skip the download and are simply marked as checked. Otherwise the text
    ''' returned by WEB_LOAD_GET decides whether the version button shows up-to-date or new-version
    ''' styling. CHK_VERSION is set at the end whether or not a tag was found.
    ''' </summary>
    Public Sub Check_New_Vers(ByVal URL As String)
        If StandAlone = True Then
            CHK_VERSION = True
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim NewVersion As String = WEB_LOAD_GET(URL)
        Me.Cursor = Cursors.Default
        Try
            ' Any exception here is swallowed, and NewVersion then keeps the full downloaded text.
            NewVersion = Trim(NewVersion.Substring("<VERSION>"))
        Catch ex As Exception

        End Try

        If Not NewVersion.IndexOf("<VERSION>") = -1 Then
            If Trim(NewVersion.Replace("<VERSION>", "")) = ProgramVersion Then
                ButtonItem_Version.Text = "เวอร์ชั่นโปรแกรม " + ProgramVersion + " (Up-To-Date)"
                ButtonItem_Version.Image = My.Resources._001_06__2_
                ' NN is never assigned, so it holds Color.Empty.
                Dim NN As Color
                ButtonItem_Version.ForeColor = NN
                ' The English text is written over the Thai text set just above.
                If lang = "EN" Then ButtonItem_Version.Text = "Program version " + ProgramVersion + "(Up-To-Date)"

            Else

                ButtonItem_Version.Text = "พบเวอร์ชั่นใหม่ (" + NewVersion.Replace("<VERSION>", "") + ") คลิกเพื่อดําวน์โหลด"
                ButtonItem_Version.Image = My.Resources._001_30__2_
                ButtonItem_Version.ForeColor = Color.Red

                LOG("พบเวอร์ชั่นใหม่ Version " + NewVersion.Replace("<VERSION>", ""), True)
                If lang = "EN" Then ButtonItem_Version.Text = "A new version is available (" + NewVersion.Replace("<VERSION>", "") + ")"

                If ProgramVersion = "1.5.1.0" Then
                    MessageBox.Show("ไม่สามารถอัพเดทจากเวอชั่นนี้ได้ เนื่องจากระบบลิงค์ใช้งานไม่ได้ ท่านต้องติดต่อ Admin เพื่อทำการ Update ด้วย EXE ไฟล์",
                             "แท่นทัน", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    FrmUpdate.ShowDialog()
                    Me.Close()
                End If

            End If
            ribbonControl1.Refresh()
        End If
        CHK_VERSION = True

    End Sub


    Private Sub TimerUPDATE_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUPDATE.Tick
        ' Calls the update button handler directly with no sender or event arguments. It runs only
        ' when CheckBox1 on FormUPDATE_GET is ticked.
        If FormUPDATE_GET.CheckBox1.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            FormUPDATE_GET.ButtonX1_Click(Nothing, Nothing)
            Me.Cursor = Cursors.Default
        Else
            ' The status says the update system is off.
            Me.labelStatus2.Text = "ไม่เปิดใช้ระบบ Update (Mark ATD เท่ากับ Up-to-Date)"
        End If
    End Sub

    Private Sub ButtonItem46_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem46.Click
        ' This is the same FormUPDATE_GET instance whose CheckBox1 the update timer checks, so the
        ' choice made here controls whether TimerUPDATE runs the update.
        FormUPDATE_GET.ShowDialog()
    End Sub
    Private Sub ButtonItem39_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem39.Click
        Dim GlassJh As New FrmLottoMainF6_TOTAL
        GlassJh.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so the new instance is
        ' released here explicitly.
        GlassJh.Dispose()
    End Sub
    Private Sub ButtonItem51_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem51.Click
        FrmWin.ShowDialog()

    End Sub
    Private Sub ButtonItem11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        ' Either premium flag selects the client settings form.
        If ISPremium = True Or ISPremium2 = True Then
            FrmSettings3_Client.ShowDialog()
        Else
            FrmSettings3.ShowDialog()
        End If

    End Sub

    Private Sub ButtonItem61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem61.Click
        Connect("UPDATE SETTING SET BAR_CODE='1' WHERE NO=1")
        LOG("เปิดใช้งานพิมพ์บาร์โค้ต", True)
        CHK_SERVER_STATUS()

    End Sub

    Private Sub ButtonItem62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem62.Click
        ' Disabling writes a single space rather than NULL or '0'. The enable button writes only
        ' '1'.
        Connect("UPDATE SETTING SET BAR_CODE=' ' WHERE NO=1")
        LOG("ปิดใช้งานพิมพ์บาร์โค้ต", True)
        CHK_SERVER_STATUS()
    End Sub
End Class
