' Event handlers and loaders for the sheet grid DG: loading fills the grid from the local
' DataInDBsemi table, and clicks delete or insert rows. Row actions act on the row in SELECTROW
' according to SELECTMODE. Each load wraps its rebuild in ISbuSy, and every change sets keychange
' and calls SUM.
Imports C1.Win.C1FlexGrid
Imports analyze_Lotto2.LottoModule
Imports System.Windows.Forms.ToolStripItem
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub DG_MouseClick(sender As Object, e As MouseEventArgs) Handles DG.MouseClick
        ' When the server status reads "connected" and the login mode is not member, the click is
        ' refused with an error before any row action runs.
        If Server_STATUS = "connected" And Not program_login_mode = "member" Then
            MessageBox.Show("กรุณาตรวจสอบสถานะการติดต่อฐานข้อมูลก่อนการบันทึกข้อมูล", "จำลองการทำงาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If SELECTMODE = "delete_row" Then

            Dim t As Integer = SELECTROW

            ' The prompt shows columns 1 to 5 of the chosen row joined together; nothing changes
            ' unless the user answers Yes.
            If MessageBox.Show("ต้องการลบข้อมูล แผ่น  " & DG(t, 1) & DG(t, 2) & DG(t, 3) & DG(t, 4) & DG(t, 5) & " หรือไม่?", "delete_row", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                ' Column 6 holds the row's time value, which is the key. The database delete also
                ' matches the program, but the local cache below is filtered by time alone.
                connect("DELETE FROM DataInDB_semi WHERE time = '" & SqlValue(DG(t, 6)) & "' and program = '" & SqlValue(com_use.Text) & "' ")
                Dim XX As DataRow()
                XX = data_local.DataInDBsemi.Select("time = '" & DG(t, 6) & "'")
                If XX IsNot Nothing AndAlso XX.Length > 0 Then
                    For a As Integer = 0 To XX.Length - 1
                        XX(a).Delete()
                    Next
                    ' AcceptChanges makes the deleted rows leave the cached table, so a later
                    ' LOADแผ่น no longer selects them.
                    data_local.DataInDBsemi.AcceptChanges()
                End If

                DG.RemoveItem(t)
                keychange = True
                SUM()
            End If

        ElseIf SELECTMODE = "insert_row" Then

            Dim t As Integer = SELECTROW

            DG.Select(t + 1, 1)
            ' The blank row goes in at index t and pushes the clicked row down. Column 1 is seeded
            ' with spaces, and F2 opens the editor on that new cell.
            DG.AddItem("", t)
            IS_INSERT = True
            DG(t, 1) = "      "
            DG.Select(t, 1)
            SendKeys.Send("{F2}")

        End If

    End Sub


    Public Sub LOADแผ่นลูกค้า()

        Dim dtx As DataSet = connect("SELECT typecsm FROM customers WHERE idcustomer = '" & SqlValue(รหัสบุคคล) & "' ")
        ' When the customer has no row, typecsutname keeps its previous value.
        If dtx.Tables(0).Rows.Count <> 0 Then
            typecsutname = dtx.Tables(0).Rows(0)("typecsm")
        End If

        ISbuSy = True
        ' This keeps the first and last rows. For example, with 10 rows it removes indexes 1 to 8,
        ' then five blank rows are appended.
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")

        DG.Select(1, 1)
        ISbuSy = False
        keychange = True
        SUM()
        ' Timer2 works as a one-shot, because its tick only disables it again.
        Timer2.Enabled = True

    End Sub
    Public Sub LOADแผ่น()

        LOADding = True
        IS_INSERT = False
        ISbuSy = True
        DG.Rows.RemoveRange(1, DG.Rows.Count - 2)
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")

        DG.Select(1, 1)

        With data_local.DataInDBsemi
            Dim XX As DataRow()
            XX = .Select("sheet = '" & แผ่นที่ & "' and customer = '" & รหัสบุคคล & "' and program = '" & SEARCH_COM & "'")

            Dim c As String = ""
            Dim n As Integer = 1

            DG.BeginUpdate()
            If XX IsNot Nothing AndAlso XX.Length > 0 Then
                For i As Integer = 0 To XX.Length - 1

                    ' A merged header row is written whenever numlotto differs from the previous
                    ' record, so categories that come back interleaved get repeated headers.
                    If Not c = XX(i).Item("numlotto").ToString Then
                        c = XX(i).Item("numlotto").ToString
                        Dim TIL As String = ""
                        If c = "บน" Then TIL = UP
                        If c = "ล่าง" Then TIL = DOWN
                        If c = "โต๊ต" Then TIL = TOD
                        If c = "กลุ่ม" Then TIL = GROUP

                        With DG
                            .AddItem("")
                            ' Rows are written at index i+n and not at the appended row. n counts
                            ' the headers so far, so the first record puts its header in row 1 and
                            ' its data in row 2.
                            .Item(i + n, 1) = TIL
                            .Item(i + n, 2) = TIL
                            .Item(i + n, 3) = TIL
                            .Item(i + n, 4) = TIL
                            .Item(i + n, 5) = TIL
                            .Item(i + n, 6) = TIL
                            .Item(i + n, 7) = TIL
                            .Item(i + n, 8) = TIL


                            ' All eight cells hold the same value so the band can merge, and it is
                            ' locked against editing.
                            DG.Rows(i + n).AllowMerging = True
                            DG.Rows(i + n).AllowEditing = False

                        End With
                        n = n + 1
                    End If

                    With DG
                        .AddItem("")
                        .Item(i + n, 1) = XX(i)("all").ToString
                        .Item(i + n, 2) = "*"
                        .Item(i + n, 3) = XX(i)("one").ToString
                        .Item(i + n, 4) = XX(i)("two").ToString
                        .Item(i + n, 5) = XX(i)("three").ToString
                        .Item(i + n, 6) = XX(i)("time").ToString

                        ' These are the same strings DG_MouseClick compares with SELECTMODE.
                        .Item(i + n, 7) = "insert_row"
                        .Item(i + n, 8) = "delete_row"

                        ' A numlotto value outside the four categories leaves the row's default
                        ' style.
                        If c = "บน" Then
                            DG.Rows(i + n).Style = DG.Styles(UP & "แบ็ค")
                        ElseIf c = "ล่าง" Then
                            DG.Rows(i + n).Style = DG.Styles(DOWN & "แบ็ค")
                        ElseIf c = "โต๊ต" Then
                            DG.Rows(i + n).Style = DG.Styles(TOD & "แบ็ค")
                        ElseIf c = "กลุ่ม" Then
                            DG.Rows(i + n).Style = DG.Styles(GROUP & "แบ็ค")
                        End If

                    End With
                Next

            End If
            DG.EndUpdate()

        End With
        ISbuSy = False
        keychange = True
        SUM()
        LOADding = False

    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
    End Sub

    Private Sub TextBoxX2_TextChanged(sender As Object, e As EventArgs)


    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs)

        FrmWin.ShowDialog()

    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs)
        ' Outside member mode the button does nothing.
        If program_login_mode = "member" Then
            Wait_For = "ok"

            Close()
        End If

    End Sub
End Class
