' Handles the form's shortcut keys and, on F2, builds a text report of amounts per number from
' seven list views. F2 rebuilds the shared Num table with one row per two-, three- and four-digit
' number, each holding seven amount slots set to a placeholder. Every filled list-view row is then
' passed to AddNum, which adds its amount into the slot for its type. The report walks Num in that
' order, writing only rows that hold an amount, then a final line of column totals, while SlotDec
' turns a slot into a number and reads the placeholder as zero.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.IO
Partial Public Class FrmTOP_laos
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Returning True marks the key as handled, so only keys that no branch below matches are
    ''' passed on to the base form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Windows.Forms.Keys.F1 Then
            PrintALL()
        ElseIf keyData = Windows.Forms.Keys.F2 Then
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Num is cleared and refilled on every export, so amounts from an earlier F2 never
                ' carry over. The three loops give 100 + 1000 + 10000 = 11,100 rows, in that
                ' order.
                Num.Clear()
                For I As Integer = 0 To 99
                    ' Keys are zero-padded to their width, so "05" (index 5), "005" (index 105)
                    ' and "0005" (index 1105) are distinct rows, and a number only matches a row
                    ' in its own block.
                    Dim column1 As String() = New String(7) {Format(I, "00"), "--------", "--------", "--------", "--------", _
                                                             "--------", "--------", "--------"}
                    Num.Add(column1)
                Next
                For I As Integer = 0 To 999
                    Dim column1 As String() = New String(7) {Format(I, "000"), "--------", "--------", "--------", "--------", _
                                                             "--------", "--------", "--------"}
                    Num.Add(column1)
                Next
                For I As Integer = 0 To 9999
                    Dim column1 As String() = New String(7) {Format(I, "0000"), "--------", "--------", "--------", "--------", _
                                                             "--------", "--------", "--------"}
                    Num.Add(column1)
                Next

                For i1 As Integer = 0 To L4.Items.Count - 1
                    ' Rows whose amount column is empty or holds the placeholder are skipped. Any
                    ' other text must convert to Decimal for AddNum's Nprice, or the conversion
                    ' throws.
                    If L4.Items(i1).SubItems(1).Text = "--------" Or L4.Items(i1).SubItems(1).Text = "" Then
                    Else
                        ' Apostrophes are stripped from the number text so it can match the
                        ' zero-padded keys, e.g. "'07" becomes "07".
                        AddNum(L4.Items(i1).SubItems(0).Text.Replace("'", ""), L4.Items(i1).SubItems(1).Text, "4")
                    End If
                Next
                For i1 As Integer = 0 To L4tod.Items.Count - 1
                    If L4tod.Items(i1).SubItems(1).Text = "--------" Or L4tod.Items(i1).SubItems(1).Text = "" Then
                    Else
                        AddNum(L4tod.Items(i1).SubItems(0).Text.Replace("'", ""), L4tod.Items(i1).SubItems(1).Text, "4T")
                    End If
                Next
                For i1 As Integer = 0 To L3.Items.Count - 1

                    If L3.Items(i1).SubItems(1).Text = "--------" Or L3.Items(i1).SubItems(1).Text = "" Then
                    Else
                        AddNum(L3.Items(i1).SubItems(0).Text.Replace("'", ""), L3.Items(i1).SubItems(1).Text, "3")
                    End If
                Next
                For i1 As Integer = 0 To L3todd.Items.Count - 1
                    If L3todd.Items(i1).SubItems(1).Text = "--------" Or L3todd.Items(i1).SubItems(1).Text = "" _
                    Then
                    Else
                        AddNum(L3todd.Items(i1).SubItems(0).Text.Replace("'", ""), L3todd.Items(i1).SubItems(1).Text, "3T")
                    End If
                Next
                For i1 As Integer = 0 To L3front.Items.Count - 1
                    If L3front.Items(i1).SubItems(1).Text = "--------" Or L3front.Items(i1).SubItems(1).Text = "" Then
                    Else
                        AddNum(L3front.Items(i1).SubItems(0).Text.Replace("'", ""), L3front.Items(i1).SubItems(1).Text, "3F")
                    End If
                Next
                For i1 As Integer = 0 To L2front.Items.Count - 1
                    If L2front.Items(i1).SubItems(1).Text = "--------" Or L2front.Items(i1).SubItems(1).Text = "" Then
                    Else
                        AddNum(L2front.Items(i1).SubItems(0).Text.Replace("'", ""), L2front.Items(i1).SubItems(1).Text, "2F")
                    End If
                Next
                For i1 As Integer = 0 To L2back.Items.Count - 1
                    If L2back.Items(i1).SubItems(1).Text = "--------" Or L2back.Items(i1).SubItems(1).Text = "" Then
                    Else
                        AddNum(L2back.Items(i1).SubItems(0).Text.Replace("'", ""), L2back.Items(i1).SubItems(1).Text, "2B")
                    End If
                Next
                ' The writer overwrites any existing file (append is False), and the Finally block
                ' closes it even if a slot conversion throws.
                Dim SW As New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
                Try
                SW.AutoFlush = True
                Dim lastnumber As String = ""
                SW.WriteLine("เลข -   2 ท้าย      2 ล่าง      3 ตรง      3 บน       3 ล่าง    4ตรง      4บน  ")
                Dim NN As String = ""
                Dim N2F As String = ""
                Dim N2B As String = ""
                Dim N3 As String = ""
                Dim N3T As String = ""
                Dim N3F As String = ""
                Dim N4 As String = ""
                Dim N4TOP As String = ""
                Dim Row2 As Decimal = 0
                Dim Row3 As Decimal = 0
                Dim Row3T As Decimal = 0
                Dim Row3F As Decimal = 0
                Dim Row4 As Decimal = 0
                Dim Row4TOP As Decimal = 0
                Dim RowPrice As Decimal = 0
                ' Rows are written in Num order, so the report lists two-digit numbers first, then
                ' three-digit, then four-digit ones.
                For I As Integer = 0 To Num.Count - 1
                    NN = Num.Item(I)(0)
                    N2F = Num.Item(I)(1)
                    N2B = Num.Item(I)(2)
                    N3 = Num.Item(I)(3)
                    N3T = Num.Item(I)(4)
                    N3F = Num.Item(I)(5)
                    N4 = Num.Item(I)(6)
                    N4TOP = Num.Item(I)(7)
                    ' The seven accumulators take slots 1 through 7 in order. They are summed
                    ' before the placeholders are blanked below, because SlotDec reads the
                    ' placeholder as zero but would fail to convert an empty string.
                    Row2 += SlotDec(N2F)
                    Row3 += SlotDec(N2B)
                    Row3T += SlotDec(N3)
                    Row3F += SlotDec(N3T)
                    Row4 += SlotDec(N3F)
                    Row4TOP += SlotDec(N4)
                    RowPrice += SlotDec(N4TOP)
                    If N2F = "--------" Then N2F = ""
                    If N2B = "--------" Then N2B = ""
                    If N3 = "--------" Then N3 = ""
                    If N3T = "--------" Then N3T = ""
                    If N3F = "--------" Then N3F = ""
                    If N4 = "--------" Then N4 = ""
                    If N4TOP = "--------" Then N4TOP = ""
                    ' A row is written only when at least one slot holds an amount. Blanked slots
                    ' leave empty fields between the single-space separators.
                    If N2F = "" And N2B = "" And N3 = "" And N3T = "" And N3F = "" And N4 = "" And N4TOP = "" Then
                    Else
                        SW.WriteLine(" " & NN & " " & N2F & " " & N2B & " " & N3 & " " & N3T & " " & N3F & " " & N4 & " " & N4TOP & "")
                    End If
                Next
                ' The totals cover every row, including rows that were not written, since those
                ' add zero.
                SW.WriteLine(" รวม " & Row2 & " " & Row3 & " " & Row3T & " " & Row3F & " " & Row4 & " " & Row4TOP & " " & RowPrice & "")
                Finally
                    SW.Close()
                End Try
                If MessageBox.Show("เปิดไฟล์เลย ใช่หรือไม่?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                    ' Process.Start on the file path opens the file with the shell's associated
                    ' program.
                    System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
                End If

            End If
        ElseIf keyData = Windows.Forms.Keys.F3 Then
        ElseIf keyData = Windows.Forms.Keys.F4 Then
        ElseIf keyData = Windows.Forms.Keys.F5 Then
            ' The click handler is called directly, with Nothing as both sender and event args.
            ButtonX7_Click(Nothing, Nothing)
        ElseIf keyData = Windows.Forms.Keys.F6 Then


        ElseIf keyData = Windows.Forms.Keys.Escape Then
            Me.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Adds Nprice to one slot of the first Num row whose key equals NN, found by a linear scan
    ''' over all rows. A number with no matching key, such as one with five digits or with spaces,
    ''' changes nothing. Repeated entries accumulate: "123" with 50 and then 30 as type "3" leaves
    ''' 80 in slot 3 of row "123".
    ''' </summary>
    Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For i As Integer = 0 To Num.Count - 1
            If CStr(Num.Item(i)(0)) = NN Then
                ' Ntype picks the slot: "2F"→1, "2B"→2, "3"→3, "3T"→4, "3F"→5, "4"→6, "4T"→7. An
                ' unknown type changes nothing, but the loop still stops at the matched row.
                If Ntype = "4" Then
                    ' The slot's current amount (zero for the placeholder) plus Nprice replaces
                    ' the slot's value.
                    Num.Item(i)(6) = SlotDec(Num.Item(i)(6)) + Nprice
                ElseIf Ntype = "4T" Then
                    Num.Item(i)(7) = SlotDec(Num.Item(i)(7)) + Nprice
                ElseIf Ntype = "3" Then
                    Num.Item(i)(3) = SlotDec(Num.Item(i)(3)) + Nprice
                ElseIf Ntype = "3T" Then
                    Num.Item(i)(4) = SlotDec(Num.Item(i)(4)) + Nprice
                ElseIf Ntype = "3F" Then
                    Num.Item(i)(5) = SlotDec(Num.Item(i)(5)) + Nprice
                ElseIf Ntype = "2F" Then
                    Num.Item(i)(1) = SlotDec(Num.Item(i)(1)) + Nprice
                ElseIf Ntype = "2B" Then
                    Num.Item(i)(2) = SlotDec(Num.Item(i)(2)) + Nprice
                End If

                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads a slot as Decimal. The placeholder gives 0, and anything else goes through CDec, which
    ''' throws on text that is not a number, including an empty string.
    ''' </summary>
    Private Function SlotDec(ByVal s As Object) As Decimal
        If CStr(s) = "--------" Then Return 0
        Return CDec(s)
    End Function

End Class
