' Handles the toolbar buttons and menu items of FrmLottoSP4_LAO_server. Most handlers just open a
' dialog form, several first call BeforeReport, and the cut dialogs are followed by loadkeep so
' the data is reloaded once the modal dialog closes. The slip report runs from ButtonItem10_Click
' to BEFORE_REPORT_SLIP, which rebuilds data_local.ReportSlipLaos from data_local.DataInDB for the
' current รหัสบุคคล, and then into FrmPrint's Crystal Reports viewer. Button20_Click and
' Button18_Click both take their cut number from the text of ComboBox1. ButtonX13_Click refreshes
' the five LAO_PRICE fields after the Laos settings dialog closes.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Runtime.InteropServices

Imports WMPLib
Imports System.Media
Imports System.Threading 'ใช้กับฟังก์ชั่น Thread.Sleep(1000)

Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Nothing is built without a person code: when รหัสบุคคล is empty, a message is shown and the
    ''' handler returns before any report work.
    ''' </summary>
    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show(ProtectedStrings.Decrypt(422628))
            Exit Sub
        End If

        ' The slip report is bound to data_local, so ReportSlipLaos must be rebuilt first.
        ' Otherwise the viewer would show the rows left over from the previous person.
        BEFORE_REPORT_SLIP()

        ' Closes any open FrmPrint before its viewer is given the new report and shown modally
        ' again.
        FrmPrint.Close()
        Dim rpt As New ReportSLIP_80mm_LAOS
        rpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        ' RefreshReport makes the viewer reread the rows just placed in data_local rather than
        ' keep earlier output.
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub
    ''' <summary>
    ''' Clears ReportSlipLaos, then makes three passes over DataInDB, one for each of three type
    ''' values. Rows land grouped by type in pass order, not in DataInDB order. A row for this
    ''' person whose type matches none of the three values is left off the slip.
    ''' </summary>
    Sub BEFORE_REPORT_SLIP()
        data_local.ReportSlipLaos.Rows.Clear()
        'ต้องกำหนดก่อน
        Dim ชื่อลูกค้า As String = ""
        ' Looks for the person code in ListView1's first column and builds the name from the code
        ' and the second column. If several items match, the last one wins. If none match, the
        ' name stays empty.
        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text = รหัสบุคคล Then
                ชื่อลูกค้า = ProtectedStrings.Decrypt(124494) & รหัสบุคคล & ProtectedStrings.Decrypt(234384) & ListView1.Items(i).SubItems(1).Text
            End If
        Next
        '### ตรง 
        For j As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            ' Both tests use ToString, so a DBNull field becomes an empty string and cannot match
            ' a non-empty person code. And evaluates both sides every time.
            If data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4874)).ToString = รหัสบุคคล And data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4844)).ToString = ProtectedStrings.Decrypt(158676) Then 'True=ค้างส่ง , False=เก็บ
                ' The first column is a prefix, the amount floored to a whole number and then
                ' formatted (125.75 becomes 125 before Format), and a suffix. CDec throws on an
                ' empty or non-numeric amount. Every row carries the same total text, made from
                ' LTOTAL_c4 and LCUST_PRICE, plus the customer name.
                data_local.ReportSlipLaos.AddReportSlipLaosRow( _
                                           ProtectedStrings.Decrypt(419090) & _
                                           Format(Math.Floor(CDec(data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4890)).ToString)), ProtectedStrings.Decrypt(141286)) & ProtectedStrings.Decrypt(525248), _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4792)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4800)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4816)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4828)).ToString, _
                                           LTOTAL_c4.Text & ProtectedStrings.Decrypt(525282) & LCUST_PRICE.Text, _
                                           ชื่อลูกค้า)
            End If
        Next
        '### โต๊ด
        For j As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            ' Second pass: the same row layout as the first, with a different type value and a
            ' different suffix after the amount.
            If data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4874)).ToString = รหัสบุคคล And data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4844)).ToString = ProtectedStrings.Decrypt(158684) Then 'True=ค้างส่ง , False=เก็บ
                data_local.ReportSlipLaos.AddReportSlipLaosRow( _
                                           ProtectedStrings.Decrypt(419090) & _
                                           Format(Math.Floor(CDec(data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4890)).ToString)), ProtectedStrings.Decrypt(141286)) & ProtectedStrings.Decrypt(525312), _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4792)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4800)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4816)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4828)).ToString, _
                                           LTOTAL_c4.Text & ProtectedStrings.Decrypt(525282) & LCUST_PRICE.Text, _
                                           ชื่อลูกค้า)
            End If
        Next
        '### บน
        For j As Integer = 0 To data_local.DataInDB.Rows.Count - 1
            ' Third pass: the same layout again, for the last type value, with its own suffix.
            If data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4874)).ToString = รหัสบุคคล And data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4844)).ToString = ProtectedStrings.Decrypt(158696) Then 'True=ค้างส่ง , False=เก็บ
                data_local.ReportSlipLaos.AddReportSlipLaosRow( _
                                           ProtectedStrings.Decrypt(419090) & _
                                           Format(Math.Floor(CDec(data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4890)).ToString)), ProtectedStrings.Decrypt(141286)) & ProtectedStrings.Decrypt(525344), _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4792)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4800)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4816)).ToString, _
                                           data_local.DataInDB.Rows(j)(ProtectedStrings.Decrypt(4828)).ToString, _
                                           LTOTAL_c4.Text & ProtectedStrings.Decrypt(525282) & LCUST_PRICE.Text, _
                                           ชื่อลูกค้า)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Setting Expanded opens the button's drop-down items on click, rather than leaving them to
    ''' open only from the arrow.
    ''' </summary>
    Private Sub ch(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        ButtonX3.Expanded = True

    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        FrmSettings2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Forwards to F6_Click with Nothing for sender and e, so that handler must not depend on
    ''' either argument.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F6_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same forwarding to F7_Click, with the same need that sender and e go unused.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F7_Click(Nothing, Nothing)
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'ตั้งค่าลาว
        FrmSettingsKeepLaos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Expanded = True opens this button's sub-items on click, as ButtonX3 and ButtonX6 do.
    ''' </summary>
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        '2 หน้า
        ButtonX7.Expanded = True
    End Sub

    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        '2 หลัง
        ButtonX12.Expanded = True
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the settings form closes. Only then is the config read again, so the
    ''' prices pick up any change made there.
    ''' </summary>
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        FrmSettingsKeepLaos.ShowDialog()

        Dim configLAO_PRICE As DataSet = connect(ProtectedStrings.Decrypt(524216))  'เรียก config ไว้ประจำในเรื่อง งวด วัน 
        ' Only row 0 of table 0 is read. An empty result throws here, and each price is kept as a
        ' string.
        LAO_PRICE4ตรง = configLAO_PRICE.Tables(0).Rows(0)(ProtectedStrings.Decrypt(168924)).ToString
        LAO_PRICE3ตรง = configLAO_PRICE.Tables(0).Rows(0)(ProtectedStrings.Decrypt(509468)).ToString
        LAO_PRICE2หน้า = configLAO_PRICE.Tables(0).Rows(0)(ProtectedStrings.Decrypt(508760)).ToString
        LAO_PRICE2หลัง = configLAO_PRICE.Tables(0).Rows(0)(ProtectedStrings.Decrypt(507782)).ToString
        LAO_PRICE3โต๊ด = configLAO_PRICE.Tables(0).Rows(0)(ProtectedStrings.Decrypt(509292)).ToString
    End Sub

    ''' <summary>
    ''' Requires a selection in ComboBox1 before any cut number is parsed.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If ComboBox1.Text = "" Then
            MessageBox.Show(ProtectedStrings.Decrypt(433608))
            Exit Sub
        End If

        ' The cut number is the text before the first separator: "12" followed by the separator
        ' and more text gives "12". Without a separator, IndexOf returns -1 and Substring throws.
        Dim cutno As String = ComboBox1.Text.Substring(0, ComboBox1.Text.IndexOf(ProtectedStrings.Decrypt(2258)))

        ' The command runs only when the user answers Yes.
        If MessageBox.Show(ProtectedStrings.Decrypt(525376) & cutno & ProtectedStrings.Decrypt(105178), ProtectedStrings.Decrypt(106900), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            ' The action is logged with the raw cut number before the command is sent.
            LOG(ProtectedStrings.Decrypt(525456) & cutno, True)
            ' Single quotes are doubled so the cut number can sit inside a quoted SQL literal.
            connect(ProtectedStrings.Decrypt(525516) & cutno.Replace("'", "''"))

            ' Reloads the form's data so the list reflects the command just run.
            loadkeep()
        End If

    End Sub

    ''' <summary>
    ''' Opens the cut-total view with CUT_NO set to 0, where Button18 passes the cut number selected
    ''' in ComboBox1.
    ''' </summary>
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        Dim Frm4UP_KEEP As New Frm4UP_CUT_TOTAL
        Frm4UP_KEEP.MODE = ProtectedStrings.Decrypt(371276) '4UP
        Frm4UP_KEEP.MODE_TEXT = ProtectedStrings.Decrypt(524814) '4UP 
        Frm4UP_KEEP.CUT_NO = 0
        Frm4UP_KEEP.ShowDialog()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If ComboBox1.Text = "" Then
            MessageBox.Show(ProtectedStrings.Decrypt(433608))
            Exit Sub
        End If

        ' Parsed as in Button20_Click, and it throws the same way when the separator is missing.
        Dim cutno As String = ComboBox1.Text.Substring(0, ComboBox1.Text.IndexOf(ProtectedStrings.Decrypt(2258)))
        Dim Frm4UP_KEEP As New Frm4UP_CUT_TOTAL
        Frm4UP_KEEP.MODE = ProtectedStrings.Decrypt(371276) '4UP
        Frm4UP_KEEP.MODE_TEXT = ProtectedStrings.Decrypt(491518) & cutno '4UP
        Frm4UP_KEEP.CUT_NO = cutno
        Frm4UP_KEEP.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each tick flips ButtonX12.Checked, so the button toggles on and off at the timer's interval
    ''' while the timer runs.
    ''' </summary>
    Private Sub TimerBring_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBring.Tick


        If ButtonX12.Checked Then

            ButtonX12.Checked = False

        Else

            ButtonX12.Checked = True

        End If


    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        '4up
        ButtonX6.Expanded = True

    End Sub

    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        'บอกผล
        FrmWinLaos.ShowDialog()

    End Sub

    ''' <summary>
    ''' WIN_NUM_Form is reset to empty before the default FrmBalance instance is shown, so a value
    ''' set by an earlier caller is not reused.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        'ดูรายชื่อลุกค้า
        FrmBalance.WIN_NUM_Form = ""
        FrmBalance.ShowDialog()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        'หน้าจอขาย
        F8_Click(Nothing, Nothing)
    End Sub


    ' ''#######  เขียน
    Private Sub ButtonItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        ' Each cut item calls BeforeReport with the same arguments before its dialog opens.
        BeforeReport(ProtectedStrings.Decrypt(158676), "")

        Dim ตัด4ตัว As New Frm4UP_CUT
        ตัด4ตัว.ShowDialog()
        ' Runs after the modal cut dialog closes, so the reload sees whatever that dialog changed.
        loadkeep()
    End Sub

    ''' <summary>
    ''' Unlike the cut items, this view is followed by no loadkeep call.
    ''' </summary>
    Private Sub ButtonItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        BeforeReport(ProtectedStrings.Decrypt(158676), "")

        Dim Frm4UP_KEEP As New Frm4UP_KEEP
        Frm4UP_KEEP.ShowDialog()
    End Sub

    Private Sub ButtonItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem14.Click
        BeforeReport(ProtectedStrings.Decrypt(158676), "")

        Dim Frm4UP_KEEP As New FrmTOP_laos
        ' FrmTOP_laos receives its mode before ShowDialog, so it is set before the form loads.
        Frm4UP_KEEP.MODE = ProtectedStrings.Decrypt(12452) 'ตรง
        Frm4UP_KEEP.ShowDialog()
    End Sub

    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click
        BeforeReport(ProtectedStrings.Decrypt(158676), "")

        Dim frm4 As New Frm4UP
        frm4.MODE = ProtectedStrings.Decrypt(371276) '4UP
        frm4.MODE_TEXT = ProtectedStrings.Decrypt(509900)
        frm4.ShowDialog()
    End Sub
    ''' <summary>
    ''' Does the same as Button8_Click by forwarding to F8_Click with Nothing arguments.
    ''' </summary>
    Private Sub ButtonItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.Click
        'ตาราง ที่ยังไม่ได้จ่าย
        F8_Click(Nothing, Nothing)

    End Sub

    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        BeforeReport(ProtectedStrings.Decrypt(158676), "")

        Dim ตัด3ตัว As New Frm3UP_CUT
        ตัด3ตัว.ShowDialog()
        loadkeep()
    End Sub

    ''' <summary>
    ''' Passes the current typecsutid and typecsutname to the detail form before showing it.
    ''' </summary>
    Private Sub ButtonX4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Dim UserDetail As New FrmBalance_Cust
        UserDetail.CUST_ID = typecsutid
        UserDetail.CUST_NAME = typecsutname
        UserDetail.ShowDialog()
    End Sub

    Private Sub ButtonItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem17.Click
        'ลาวตัด2ตัวหลัง
        BeforeReport(ProtectedStrings.Decrypt(158676), "")

        Dim frm2ตัว As New Frm2BACK_CUT
        frm2ตัว.ShowDialog()
        ' Reloads after the two-digit cut dialog closes, as the other cut items do.
        loadkeep()
    End Sub

    Private Sub ButtonItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem18.Click
        'ลาวตัด2ตัวหน้า
        BeforeReport(ProtectedStrings.Decrypt(158676), "")

        Dim frm2Btn As New Frm2FRONT_CUT
        frm2Btn.ShowDialog()
        ' Same reload once the cut dialog is dismissed.
        loadkeep()
    End Sub

    Private Sub ButtonItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem19.Click
        'ลาวตัด3โต๊ด
        BeforeReport(ProtectedStrings.Decrypt(158676), "")

        Dim Tod3NumberCUT As New Frm3TOD_CUT
        Tod3NumberCUT.ShowDialog()
        ' Same reload after the three-digit cut dialog.
        loadkeep()
    End Sub

    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        'หาตรง

        Dim frundtud As New FrmLaosFindNumber
        ' A new FrmLaosFindNumber is created on each click, so its fields start fresh for every
        ' search.
        frundtud.ShowDialog()
    End Sub

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        'เปิดรายงานสรุปทั้งหมด
        Dim frund As New FrmBalanceAll
        ' Likewise, a fresh FrmBalanceAll is created each time the summary is opened.
        frund.ShowDialog()
    End Sub

End Class
