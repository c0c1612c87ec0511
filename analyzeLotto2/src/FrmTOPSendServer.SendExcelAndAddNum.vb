' Builds a per-number risk report from the form's list views and writes it as a comma-separated
' UTF-8 file, and also turns mouse-wheel turns over Lno into arrow-key presses. ส่งExcel asks for
' a path, rebuilds the shared Num table, and fills it by calling AddNum once per list row with an
' amount. It then writes the rows that received amounts, plus a totals line. Num must be rebuilt
' before any AddNum call, because AddNum only updates rows that already exist.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Text

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ประเภทเลข picks which list views feed the report, and "4ตัว" selects all eight of them;
    ''' ครั้งที่ becomes part of the default file name and the header line.
    ''' </summary>
    Sub ส่งExcel(ByVal ประเภทเลข As String, ByVal ครั้งที่ As Integer)
        ' The round number follows the extension. Round 3 gives "Reports\FenviRio.rpt3".
        SaveFileDialog1.FileName = "Reports\FenviRio.rpt" & ครั้งที่
        ' Cancelling the dialog leaves Num and any existing file untouched.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
        Else
            Exit Sub
        End If
        Dim sw As StreamWriter
        Dim i As Integer

        ' Num gets 1110 rows, each holding a number key and three empty amount slots, in the
        ' column order used by AddNum: index 1 for บน, 2 for ล่าง and 3 for โต๊ด.
        Num.Clear()

        ' Keys are matched as exact strings, so "5", "05" and "005" are three separate rows, and
        ' the list text must match one of these forms to be counted.
        For i = 0 To 9
            Dim ListItem() As String = New String() {i, "", "", ""}
            Num.Add(ListItem)
        Next
        For i = 0 To 99
            Dim ListItem() As String = New String() {Format(i, "00"), "", "", ""}
            Num.Add(ListItem)
        Next
        For i = 0 To 999
            Dim ListItem() As String = New String() {Format(i, "000"), "", "", ""}
            Num.Add(ListItem)
        Next

        If ประเภทเลข = "2บน" Or ประเภทเลข = "4ตัว" Then
            For i = 0 To L2up.Items.Count - 1
                ' Rows whose amount cell is empty are skipped, so AddNum never receives an empty
                ' price.
                If L2up.Items(i).SubItems(1).Text = "" Or L2up.Items(i).SubItems(1).Text = "" Then
                Else

                    ' Commas are removed from the number text before it is matched against the
                    ' keys, and the amount text is converted to Decimal when it is passed.
                    AddNum(L2up.Items(i).SubItems(0).Text.Replace(",", ""), L2up.Items(i).SubItems(1).Text, "บน")
                End If
            Next
        End If
        If ประเภทเลข = "3บน" Or ประเภทเลข = "4ตัว" Then
            For i = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(1).Text = "" Or L3up.Items(i).SubItems(1).Text = "" Then
                Else

                    AddNum(L3up.Items(i).SubItems(0).Text.Replace(",", ""), L3up.Items(i).SubItems(1).Text, "บน")
                End If
            Next
        End If
        If ประเภทเลข = "2ล่าง" Or ประเภทเลข = "4ตัว" Then
            For i = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Or L2down.Items(i).SubItems(1).Text = "" Then
                Else
                    AddNum(L2down.Items(i).SubItems(0).Text.Replace(",", ""), L2down.Items(i).SubItems(1).Text, "ล่าง")
                End If
            Next
        End If
        If ประเภทเลข = "3ล่าง" Or ประเภทเลข = "4ตัว" Then
            For i = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text = "" Or L3down.Items(i).SubItems(1).Text = "" Then
                Else
                    AddNum(L3down.Items(i).SubItems(0).Text.Replace(",", ""), L3down.Items(i).SubItems(1).Text, "ล่าง")
                End If
            Next
        End If

        If ประเภทเลข = "2โต๊ด" Or ประเภทเลข = "4ตัว" Then
            For i = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Or L2tod.Items(i).SubItems(1).Text = "" Then
                Else
                    AddNum(L2tod.Items(i).SubItems(0).Text.Replace(",", ""), L2tod.Items(i).SubItems(1).Text, "โต๊ด")
                End If
            Next
        End If
        If ประเภทเลข = "3โต๊ด" Or ประเภทเลข = "4ตัว" Then
            For i = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = "" Or L3tod.Items(i).SubItems(1).Text = "" Then
                Else
                    AddNum(L3tod.Items(i).SubItems(0).Text.Replace(",", ""), L3tod.Items(i).SubItems(1).Text, "โต๊ด")
                End If
            Next
        End If

        ' Run-up and run-down amounts go into the same บน and ล่าง columns as the 2- and 3-digit
        ' bets, so they add to those totals rather than getting columns of their own.
        If ประเภทเลข = "วิ่งบน" Or ประเภทเลข = "4ตัว" Then
            For i = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = "" Or LrunUp.Items(i).SubItems(1).Text = "" Then
                Else
                    AddNum(LrunUp.Items(i).SubItems(0).Text.Replace(",", ""), LrunUp.Items(i).SubItems(1).Text, "บน")
                End If
            Next
        End If
        If ประเภทเลข = "วิ่งล่าง" Or ประเภทเลข = "4ตัว" Then
            For i = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Or LrunDown.Items(i).SubItems(1).Text = "" Then
                Else
                    AddNum(LrunDown.Items(i).SubItems(0).Text.Replace(",", ""), LrunDown.Items(i).SubItems(1).Text, "ล่าง")
                End If
            Next
        End If

        ' The file is overwritten rather than appended to, and it is opened before the Try, so the
        ' Finally block only runs once a writer exists.
        sw = New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        Try
        sw.AutoFlush = True
        Dim reposit As String = ""
        sw.WriteLine("รายการความเสี่ยงที่ " & ครั้งที่)
        Dim NNum As String = ""
        Dim NBon As String = ""
        Dim Nlang As String = ""
        Dim Ntode As String = ""
        Dim rndamt As Decimal = 0
        Dim rnlang As Decimal = 0
        Dim rntode As Decimal = 0
        ' Rows are written in table order: all single digits first, then two digits, then three
        ' digits.
        For i = 0 To Num.Count - 1
            NNum = Num(i)(0)
            NBon = Num(i)(1)
            Nlang = Num(i)(2)
            Ntode = Num(i)(3)
            ' Running totals treat empty slots as zero. For example, slots "50", "" and "20" on
            ' one row add 50 to rndamt and 20 to rntode.
            rndamt += If(NBon = "", 0D, CDec(NBon))
            rnlang += If(Nlang = "", 0D, CDec(Nlang))
            rntode += If(Ntode = "", 0D, CDec(Ntode))
            If NBon = "" Then NBon = ""
            If Nlang = "" Then Nlang = ""
            If Ntode = "" Then Ntode = ""
            ' Numbers with no amount in any column are left out of the file.
            If NBon = "" And Nlang = "" And Ntode = "" Then

            Else
                sw.WriteLine("รายการที่," & NNum & ",บน," & NBon & ",," & Nlang & ",," & Ntode & ",")

            End If
        Next
        ' The totals line gives each column sum and then their grand total, with empty fields
        ' between them so they line up with the per-row columns.
        sw.WriteLine("รวม,," & rndamt & ",," & rnlang & ",," & rntode & ",," & rndamt + rnlang + rntode)

        Finally
            sw.Close()
        End Try

        ' Process.Start opens the saved file with whatever program the system associates with its
        ' extension.
        If MessageBox.Show("คุณต้องการเรียกดูแฟ้มข้อมูล Excel ไหม?", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' The wheel event is marked handled so the default scrolling does not also run; a Delta of
    ''' zero falls into the DOWN branch.
    ''' </summary>
    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        Dim hme As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
        hme.Handled = True
        Lno.Focus()
        If e.Delta > 0 Then
            ' One wheel notch becomes ten arrow presses sent to Lno, which now has focus.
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

    ''' <summary>
    ''' AddNum adds Nprice to the slot chosen by Ntype in the row whose key equals NN, parsing an
    ''' empty slot as zero. For example, calling it twice with ("12", 50, "บน") takes slot 1 from ""
    ''' to "50" and then to "100". An unknown NN or Ntype changes nothing.
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For i = 0 To Num.Count - 1
            If CStr(Num(i)(0)) = NN Then
                If Ntype = "บน" Then
                    Num(i)(1) = If(CStr(Num(i)(1)) = "", 0D, CDec(Num(i)(1))) + Nprice
                ElseIf Ntype = "ล่าง" Then
                    Num(i)(2) = If(CStr(Num(i)(2)) = "", 0D, CDec(Num(i)(2))) + Nprice

                ElseIf Ntype = "โต๊ด" Then
                    Num(i)(3) = If(CStr(Num(i)(3)) = "", 0D, CDec(Num(i)(3))) + Nprice
                End If
                ' Keys are unique, so the search stops at the first match.
                Exit Sub
            End If
        Next

    End Sub
End Class
