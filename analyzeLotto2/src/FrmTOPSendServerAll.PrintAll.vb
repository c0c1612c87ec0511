' Builds and shows a printable summary of eight list views, each a list of SubItems(0)/SubItems(1)
' pairs, plus totals from text boxes. PrintALL first counts each list's leading rows up to the
' first entry whose SubItems(1) is "0" or blank. It then lays those entries side by side into one
' grid of rows, one row per position. Each grid row becomes a Data_SEND_ALL row in data_local,
' which is bound to a ReportAll shown in FrmPrint. GFO keeps focus off the Keep* controls by
' sending it to Lno.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf gives the literal "agent_group_name", so this is the text passed to connect to get
    ''' the settings that include WAY_PRINT.
    ''' </summary>
    Private ReadOnly agent_group_name As String = NameOf(agent_group_name)
    ''' <summary>
    ''' Also a NameOf literal, "server_send_group", passed to connect for the row holding intCHARGE
    ''' and the intBETNUM values.
    ''' </summary>
    Private ReadOnly server_send_group As String = NameOf(server_send_group)


    ''' <summary>
    ''' Snum only changes the text of the first report column; an empty Snum gives the bare "call
    ''' TOP_SEND_ALL(" prefix.
    ''' </summary>
    Sub PrintALL(ByVal Snum As String)
        Dim da As DataSet = connect(agent_group_name)

        ' Old rows are cleared so the report shows only this call's data.
        data_local.Data_SEND_ALL.Rows.Clear()

        ' Each counter stops at the first row whose SubItems(1) is "0" or empty, and later rows
        ' are ignored. For example, L2up values "10","5","0","7" give Ncount1 = 2.
        Dim Ncount1 As Integer = 0, Ncount2 As Integer = 0, Ncount3 As Integer = 0, ncount4 As Integer = 0, ncount5 As Integer = 0, ncount6 As Integer = 0, ncount7 As Integer = 0, ncount8 As Integer = 0
        For l2uR As Integer = 0 To L2up.Items.Count - 1

            If (L2up.Items(l2uR).SubItems(1).Text = "0") Or (L2up.Items(l2uR).SubItems(1).Text = "") Then
                Exit For
            Else
                Ncount1 += 1
            End If
        Next
        For l2dR As Integer = 0 To L2down.Items.Count - 1
            If (L2down.Items(l2dR).SubItems(1).Text = "0") Or (L2down.Items(l2dR).SubItems(1).Text = "") Then
                Exit For
            Else
                Ncount2 += 1
            End If
        Next
        For L3uR As Integer = 0 To L3up.Items.Count - 1
            If (L3up.Items(L3uR).SubItems(1).Text = "0") Or (L3up.Items(L3uR).SubItems(1).Text = "") Then
                Exit For
            Else
                Ncount3 += 1
            End If
        Next
        For L3dR As Integer = 0 To L3down.Items.Count - 1
            If (L3down.Items(L3dR).SubItems(1).Text = "0") Or (L3down.Items(L3dR).SubItems(1).Text = "") Then
                Exit For
            Else
                ncount4 += 1
            End If
        Next


        For L2tR As Integer = 0 To L2tod.Items.Count - 1
            If (L2tod.Items(L2tR).SubItems(1).Text = "0") Or (L2tod.Items(L2tR).SubItems(1).Text = "") Then

                Exit For
            Else
                ncount5 += 1
            End If
        Next
        For L3tR As Integer = 0 To L3tod.Items.Count - 1
            If (L3tod.Items(L3tR).SubItems(1).Text = "0") Or (L3tod.Items(L3tR).SubItems(1).Text = "") Then
                Exit For
            Else
                ncount6 += 1
            End If
        Next
        For lr2uR As Integer = 0 To LrunUp.Items.Count - 1
            If (LrunUp.Items(lr2uR).SubItems(1).Text = "0") Or (LrunUp.Items(lr2uR).SubItems(1).Text = "") Then
                Exit For
            Else
                ncount7 += 1
            End If
        Next
        For lr2dR As Integer = 0 To LrunDown.Items.Count - 1
            If (LrunDown.Items(lr2dR).SubItems(1).Text = "0") Or (LrunDown.Items(lr2dR).SubItems(1).Text = "") Then
                Exit For
            Else
                ncount8 += 1
            End If
        Next


        ' The grid needs as many rows as the longest list. If L3up counts 4 and every other list
        ' counts 2 or fewer, nMAx is 4. If every list is empty, nMAx is 0 and the report has no
        ' data rows.
        Dim nMAx As Integer
        nMAx = Ncount1
        nMAx = Math.Max(nMAx, Ncount2)
        nMAx = Math.Max(nMAx, Ncount3)
        nMAx = Math.Max(nMAx, ncount4)
        nMAx = Math.Max(nMAx, ncount5)
        nMAx = Math.Max(nMAx, ncount6)
        nMAx = Math.Max(nMAx, ncount7)
        nMAx = Math.Max(nMAx, ncount8)

        Dim arr As New ArrayList
        For index As Integer = 0 To nMAx - 1
            ' Element 0 is the 1-based row number. Elements 1–16 hold eight number/value pairs and
            ' start blank, so shorter lists leave blank cells.
            Dim dataARR() As String = {index + 1, "", "", "", _
                                       "", "", "", "", _
                                       "", "", "", "", _
                                       "", "", "", "", ""}
            arr.Add(dataARR)
        Next
        ' These fill loops use the same stop test as the counting loops above. Because of that,
        ' the index stays below nMAx and arr(index) always exists.
        For l2uR As Integer = 0 To L2up.Items.Count - 1

            If (L2up.Items(l2uR).SubItems(1).Text = "0") Or (L2up.Items(l2uR).SubItems(1).Text = "") Then
                Exit For
            Else
                ' L2up fills slots 1–2, L2down 3–4, L3up 5–6, L3down 7–8, L2tod 9–10, L3tod 11–12,
                ' LrunUp 13–14 and LrunDown 15–16.
                arr(l2uR)(1) = L2up.Items(l2uR).SubItems(0).Text
                arr(l2uR)(2) = L2up.Items(l2uR).SubItems(1).Text
            End If
        Next

        For L3R As Integer = 0 To L3up.Items.Count - 1
            If (L3up.Items(L3R).SubItems(1).Text = "0") Or (L3up.Items(L3R).SubItems(1).Text = "") Then
                Exit For
            Else
                arr(L3R)(5) = L3up.Items(L3R).SubItems(0).Text
                arr(L3R)(6) = L3up.Items(L3R).SubItems(1).Text
            End If

        Next
        For l2dR As Integer = 0 To L2down.Items.Count - 1
            If (L2down.Items(l2dR).SubItems(1).Text = "0") Or (L2down.Items(l2dR).SubItems(1).Text = "") Then
                Exit For
            Else
                arr(l2dR)(3) = L2down.Items(l2dR).SubItems(0).Text
                arr(l2dR)(4) = L2down.Items(l2dR).SubItems(1).Text
            End If

        Next
        For l3dR As Integer = 0 To L3down.Items.Count - 1
            If (L3down.Items(l3dR).SubItems(1).Text = "0") Or (L3down.Items(l3dR).SubItems(1).Text = "") Then
                Exit For
            Else
                arr(l3dR)(7) = L3down.Items(l3dR).SubItems(0).Text
                arr(l3dR)(8) = L3down.Items(l3dR).SubItems(1).Text
            End If

        Next

        For L2tR As Integer = 0 To L2tod.Items.Count - 1
            If (L2tod.Items(L2tR).SubItems(1).Text = "0") Or (L2tod.Items(L2tR).SubItems(1).Text = "") Then
                Exit For
            Else
                arr(L2tR)(9) = L2tod.Items(L2tR).SubItems(0).Text
                arr(L2tR)(10) = L2tod.Items(L2tR).SubItems(1).Text
            End If

        Next
        For L3tR As Integer = 0 To L3tod.Items.Count - 1
            If (L3tod.Items(L3tR).SubItems(1).Text = "0") Or (L3tod.Items(L3tR).SubItems(1).Text = "") Then
                Exit For
            Else
                arr(L3tR)(11) = L3tod.Items(L3tR).SubItems(0).Text
                arr(L3tR)(12) = L3tod.Items(L3tR).SubItems(1).Text
            End If

        Next
        For lR2u As Integer = 0 To LrunUp.Items.Count - 1
            If (LrunUp.Items(lR2u).SubItems(1).Text = "0") Or (LrunUp.Items(lR2u).SubItems(1).Text = "") Then
                Exit For
            Else
                arr(lR2u)(13) = LrunUp.Items(lR2u).SubItems(0).Text
                arr(lR2u)(14) = LrunUp.Items(lR2u).SubItems(1).Text
            End If

        Next
        For lR2d As Integer = 0 To LrunDown.Items.Count - 1
            If (LrunDown.Items(lR2d).SubItems(1).Text = "0") Or (LrunDown.Items(lR2d).SubItems(1).Text = "") Then
                Exit For
            Else
                arr(lR2d)(15) = LrunDown.Items(lR2d).SubItems(0).Text
                arr(lR2d)(16) = LrunDown.Items(lR2d).SubItems(1).Text
            End If

        Next


        ' Only Rows(0) of the first table is read below, so every report row carries the same
        ' charge and bet values.
        Dim DaSet As DataSet = connect(server_send_group)

        Dim NewCommand As String = "call TOP_SEND_ALL("
        ' With a value, the prefix opens a quoted argument, so "12" gives call TOP_SEND_ALL('12.
        If Snum <> "" Then NewCommand = "call TOP_SEND_ALL('" & Snum

        For indes As Integer = 0 To arr.Count - 1
            ' Slots 5–6 (L3up) are passed before slots 3–4 (L2down), so the row's column order
            ' differs from the slot order. The text box totals, date, time, T1 and TRUN repeat on
            ' every row.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(NewCommand, arr(indes)(0), arr(indes)(1), arr(indes)(2), _
                                              arr(indes)(5), arr(indes)(6), arr(indes)(3), arr(indes)(4), arr(indes)(7), arr(indes)(8), arr(indes)(9), _
                                              arr(indes)(10), arr(indes)(11), arr(indes)(12), arr(indes)(13), arr(indes)(14), arr(indes)(15), arr(indes)(16), _
                                              T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, DaSet.Tables(0).Rows(0).Item("intCHARGE"), _
                                              DaSet.Tables(0).Rows(0).Item("intBETNUM1"), DaSet.Tables(0).Rows(0).Item("intBETNUM2"), DaSet.Tables(0).Rows(0).Item("intBETNUM3"), _
                                              Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), T1.Text, TRUN.Text)
        Next
        ' FrmPrint is closed before the new report is bound and shown again as a dialog.
        FrmPrint.Close()
        Dim rp As New ReportAll
        rp.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rp
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' When the setting is "way_auto", one collated copy of all pages (0, 0) prints before the
        ' viewer opens. Any other value only previews the report.
        If da.Tables(0).Rows(0).Item("WAY_PRINT").ToString = "way_auto" Then
            rp.PrintToPrinter(1, True, 0, 0)
        End If

        ' ShowDialog blocks until the preview window is closed.
        FrmPrint.ShowDialog()

    End Sub

#Region "ปุ่มกดอัตโนมัติ"

#Region "Destop 1 "

    ''' <summary>
    ''' Whenever any of the eight Keep* controls gets focus, focus moves straight to Lno, so the
    ''' user cannot tab into or click into them.
    ''' </summary>
    Private Sub GFO(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeepRunUp.GotFocus, KeepRunDown.GotFocus, Keep3tod.GotFocus, Keep2tod.GotFocus, Keep3Down.GotFocus, Keep2Down.GotFocus, Keep3Up.GotFocus, Keep2Up.GotFocus

        Lno.Focus()
    End Sub
#End Region

#End Region
End Class
