' Loads the main member form and shows one member's record from the database. On load it shows the
' store name, clears the temp_input tables and the totals columns of live_result, then shows the
' current row. It then checks how many send rounds round_time holds against the chosen mode, loads
' further data and starts Timer1. ShowRow fills the member text boxes from the member table for a
' given id and moves the LightGreen highlight in ListView1 to the matching list item. Both rely on
' shared state (CurrentRows, Branch_ID, groupname, themeID_G) and on connect returning a DataSet
' for each query.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data
Imports System.Object
Imports System.Array
Imports System
Imports System.ServiceProcess
Imports System.Management
Imports System.Data.Odbc
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub FrmPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain1.Cursor = Cursors.Default
        ' When the query returns no rows the label keeps its designer text; otherwise the first
        ' row's store_name_th is shown.
        Dim rs As DataSet = connect("select * from  data_store where store_id=")
        If rs.Tables(0).Rows.Count = 0 Then

        Else
            LabelX22.Text = rs.Tables(0).Rows(0)("store_name_th").ToString
        End If
        ' The wait cursor covers the clearing statements; those UPDATEs have no WHERE, so the
        ' normal, _down and _report totals for c6 through c12 are nulled on every live_result row.
        Cursor = Cursors.WaitCursor
        connect("TRUNCATE TABLE temp_input1")
        connect("TRUNCATE TABLE temp_input2")
        connect("UPDATE live_result SET c6_tot=null, c7_tot=null, c8_tot=null, c9_tot=null, c10_tot=null, c12_tot=null")
        connect("UPDATE live_result SET c6_tot=null, c7_tot=null, c8_tot=null, c9_tot=null, c10_tot=null, c12_tot=null")
        connect("UPDATE live_result SET c6_tot_down=null, c7_tot_down=null, c8_tot_down=null, c9_tot_down=null, c10_tot_down=null, c12_tot_down=null")
        connect("UPDATE live_result SET c6_tot_down=null, c7_tot_down=null, c8_tot_down=null, c9_tot_down=null, c10_tot_down=null, c12_tot_down=null")
        connect("UPDATE live_result SET c6_tot_report=null, c7_tot_report=null, c8_tot_report=null, c9_tot_report=null, c10_tot_report=null, c12_tot_report=null")
        connect("UPDATE live_result SET c6_tot_report=null, c7_tot_report=null, c8_tot_report=null, c9_tot_report=null, c10_tot_report=null, c12_tot_report=null")


        Cursor = Cursors.Default
        ' The rows and list are set up before ShowRow runs; with CurrentRows at 0, ShowRow only
        ' clears the boxes (when Labelof2 shows 0) and returns.
        AllOnly(True)
        CHECKROW(False)
        ShowRow(CurrentRows)
        ' This caption is the default; the old-style branch below replaces it.
        PanelEx1.Text = "ลูกค้ากลุ่ม " & groupname & " (Pageไม่ขาด)"
        ' The old-style mode hides the per-type _PER boxes and shows LabelX23, then requires more
        ' than three rounds in round_time.
        If Formถามปะหน้า.แบบเก่า.Checked = True Then
            PanelEx1.Text = "ลูกค้ากลุ่ม " & groupname & " (แบบเก่า)"
            Ttod2_PER.Visible = False : Ttod_PER.Visible = False : TrunDown_PER.Visible = False : Tother_PER.Visible = False : T3UP_PER.Visible = False
            T3Down_PER.Visible = False : T2DOwn_PER.Visible = False : T4tod_PER.Visible = False : T5tod_PER.Visible = False : LabelX23.Visible = True


            ' Only theme "2070" gets Office2010Silver; every other theme id falls back to
            ' Windows7Blue.
            If themeID_G = "2070" Then
                frmMain1.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Silver
            Else
                frmMain1.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
            End If
            Try
                Dim cc As DataSet
                ' The loop re-queries after each settings dialog closes, so the form stays here
                ' until round_time holds more than three rounds or a query fails.
                Do
                    cc = connect("select max(round) from round_time")
                    ' "max(round)" is the column name MySQL gives the unaliased expression. If
                    ' round_time is empty, the value is NULL, which counts as no rounds. A
                    ' failing query shows its error in the Catch and loading stops.
                    If IsDBNull(cc.Tables(0).Rows(0)("max(round)")) OrElse CInt(cc.Tables(0).Rows(0)("max(round)")) <= 3 Then
                        MessageBox.Show("โปรดตรวจสอบรายวันขายในเมนูสมาชิกและพิมพ์รายงาน > ตั้งค่ารอบส่ง credit", "**แจ้งเตือน**", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        FrmSettingsReport.ShowDialog()
                    Else
                        Exit Do
                    End If
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' Leaving here skips loadอั้น and Timer1, so the form is left without those steps.
                Exit Sub
            End Try

        Else
            Try
                Dim cc As DataSet
                ' The opposite rule holds for the default mode: the loop ends only when the
                ' highest round is three or fewer. A NULL max makes CInt throw, and the empty
                ' Catch lets loading carry on as if the check passed.
                Do
                    cc = connect("select max(round) from round_time")
                    If CInt(cc.Tables(0).Rows(0)("max(round)")) >= 4 Then
                        MessageBox.Show("ถ้าต้องการใช้โหมดส่ง Credit 6 รอบ โปรดไปเครียคนขายที่โหมดความปลอดภัยต่ำใน Line@", "**แจ้งเตือน**", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        FrmSettingsReport.ShowDialog()
                    Else
                        Exit Do
                    End If
                Loop
            Catch ex As Exception
            End Try

        End If

        ' Timer1 is enabled last, so its ticks only begin after every earlier load step has run.
        loadอั้น()
        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Fills the member boxes for member id rnow within Branch_ID and highlights list item
    ''' CurrentRows - 1; rnow = 0 means no member and returns after the optional clearing.
    ''' </summary>
    Sub ShowRow(ByVal rnow As Integer)
        ' Labelof2.Text is compared with the number 0 by late-bound conversion, so "0" matches;
        ' the boxes are then blanked before any lookup.
        If Labelof2.Text = 0 Then
            Tcode.Text = ""
            Tname.Text = ""
            Thouse.Text = ""
            Ttambon.Text = ""
            Tamper.Text = ""
            Tprovince.Text = ""
            Ttel.Text = ""
            Tbank.Text = ""
            Tbank_branch.Text = ""
            Tbank_name.Text = ""
            Tbank_no.Text = ""
            Tbank_province.Text = ""
            Tbank_type.Text = ""
            Tpay_sp.Text = ""
            Tpay_debt.Text = ""


            T2UP_PER.Text = ""
            T3UP_PER.Text = ""
            T2DOwn_PER.Text = ""
            T3Down_PER.Text = ""
            Ttod_PER.Text = ""
            TrunDown_PER.Text = ""
            TrunUP_PER.Text = ""
            Ttod2_PER.Text = ""
            Tother_PER.Text = ""
            T4tod_PER.Text = "" : T5tod_PER.Text = ""

            T2UP.Text = ""
            T3UP.Text = ""
            T2DOwn.Text = ""
            T3Down.Text = ""
            Ttod.Text = ""
            TrunDown.Text = ""
            TrunUP.Text = ""
            Ttod2.Text = ""
            Tother.Text = ""
            T4tod.Text = "" : T5tod.Text = ""

            Tlink.Text = ""

            T2UP_UN.Text = ""
            T3UP_UN.Text = ""
            T2DOwn_UN.Text = ""
            T3Down_UN.Text = ""
            Ttod_UN.Text = ""
            TrunDown_UN.Text = ""
            TrunUP_UN.Text = ""
            Ttod2_UN.Text = ""
        End If
        If rnow = 0 Then
            Exit Sub
        Else
            Try
                ' rnow and Branch_ID are joined straight into the SQL text.
                Dim rs As DataSet = connect("select * from  member where id=" & rnow & " and main = '" & Branch_ID & "'")
                ' The last row of the result is read; when no row matches, index -1 throws and the
                ' Catch blanks the boxes. Format pads the code to four digits, so code 7 shows as
                ' "0007".
                Tcode.Text = Format(rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("code"), "0000")
                ' These columns are assigned without ToString, so a NULL in any of them throws on
                ' conversion to String and sends control to the Catch, leaving later boxes
                ' unfilled before they are cleared.
                Tname.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("name")
                Thouse.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("house")
                Ttambon.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("tambon")
                Tamper.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("amper")
                Tprovince.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("province")
                Ttel.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("tel")
                Tbank.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("bank_id")
                Tbank_branch.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("bank_branch")
                Tbank_name.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("bank_name")
                Tbank_no.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("bank_no")
                Tbank_province.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("bank_province")
                Tbank_type.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("bank_type")
                Tpay_sp.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("pay_sp")
                Tpay_debt.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("pay_debt")

                T2DOwn.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T2DOwn")
                T2UP.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T2UP")
                T3Down.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T3Down")
                T3UP.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T3UP")
                Ttod.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("Ttod")
                TrunDown.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("TrunDown")
                TrunUP.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("TrunUP")
                Ttod2.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("Ttod2")
                Tother.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("Tother")
                T4tod.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T4tod")
                T5tod.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T5tod")

                Tlink.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("link")


                ' The _PER and _UN columns go through ToString, so a NULL there becomes an empty
                ' string instead of an error.
                T2DOwn_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T2DOwn_PER").ToString
                T2UP_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T2UP_PER").ToString
                T3Down_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T3Down_PER").ToString
                T3UP_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T3UP_PER").ToString
                Ttod_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("Ttod_PER").ToString
                TrunDown_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("TrunDown_PER").ToString
                TrunUP_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("TrunUP_PER").ToString
                Ttod2_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("Ttod2_PER").ToString
                Tother_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("Tother_PER").ToString
                T4tod_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T4tod_PER").ToString
                T5tod_PER.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T5tod_PER").ToString

                T2UP_UN.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T2UP_UN").ToString
                T3UP_UN.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T3UP_UN").ToString
                T2DOwn_UN.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T2DOwn_UN").ToString
                T3Down_UN.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("T3Down_UN").ToString
                Ttod_UN.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("Ttod_UN").ToString
                TrunDown_UN.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("TrunDown_UN").ToString
                TrunUP_UN.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("TrunUP_UN").ToString
                Ttod2_UN.Text = rs.Tables(0).Rows(rs.Tables(0).Rows.Count - 1)("Ttod2_UN").ToString


                ' These three steps run only after every field loaded; a failed load leaves
                ' PanelEx4, Labelof1 and the focus as they were.
                PanelEx4.Enabled = False
                Labelof1.Text = rnow
                Button3.Focus()
            Catch ex As Exception
                ' The error text is shown, then every box the success path fills is blanked.
                MessageBox.Show(ex.Message)
                Tcode.Text = ""
                Tname.Text = ""
                Thouse.Text = ""
                Ttambon.Text = ""
                Tamper.Text = ""
                Tprovince.Text = ""
                Ttel.Text = ""
                Tbank.Text = ""
                Tbank_branch.Text = ""
                Tbank_name.Text = ""
                Tbank_no.Text = ""
                Tbank_province.Text = ""
                Tbank_type.Text = ""
                Tpay_sp.Text = ""
                Tpay_debt.Text = ""


                T2UP_PER.Text = ""
                T3UP_PER.Text = ""
                T2DOwn_PER.Text = ""
                T3Down_PER.Text = ""
                Ttod_PER.Text = ""
                TrunDown_PER.Text = ""
                TrunUP_PER.Text = ""
                Ttod2_PER.Text = ""
                Tother_PER.Text = ""
                T4tod_PER.Text = "" : T5tod_PER.Text = ""

                T2DOwn.Text = ""
                T2UP.Text = ""
                T3Down.Text = ""
                T3UP.Text = ""
                Ttod.Text = ""
                TrunDown.Text = ""
                TrunUP.Text = ""
                Ttod2.Text = ""
                Tother.Text = ""
                Tlink.Text = ""
                T4tod.Text = "" : T5tod.Text = ""

                T2UP_UN.Text = ""
                T3UP_UN.Text = ""
                T2DOwn_UN.Text = ""
                T3Down_UN.Text = ""
                Ttod_UN.Text = ""
                TrunDown_UN.Text = ""
                TrunUP_UN.Text = ""
                Ttod2_UN.Text = ""
            End Try

            Dim row As Integer
            ' selColor is never assigned, so the highlighted item gets the default Color value
            ' back.
            Dim selColor As System.Drawing.Color
            ' Exit For stops at the first LightGreen item, so at most one item is reset per call.
            For row = 0 To Me.ListView1.Items.Count - 1
                If Me.ListView1.Items(row).BackColor = System.Drawing.Color.LightGreen Then
                    'Set back original backcolor
                    Me.ListView1.Items(row).BackColor = selColor
                    ' Set exit condition
                    Exit For
                End If
            Next
            Try
                ' CurrentRows is treated as a 1-based row number: CurrentRows = 3 scrolls to item
                ' index 2. An out-of-range index throws and is ignored.
                ListView1.EnsureVisible(CurrentRows - 1)
            Catch ex As Exception
            End Try

            Try
                ' The new highlight uses CurrentRows, not rnow, so the list follows the shared
                ' current row even when rnow differs.
                ListView1.Items(CurrentRows - 1).BackColor = Color.LightGreen
            Catch ex As Exception
            End Try
            Button6.Visible = False

        End If

    End Sub
End Class
