' Handles keyboard shortcuts and mouse-wheel scrolling for the form that shows eight number lists.
' ProcessCmdKey sends F1 to a report-choice dialog and the print routines, F2 to a text export
' built through the Num table and AddNum, and F3/F4 to the two sorting helpers applied to each
' list. The wheel handler on Lno replaces native scrolling with synthetic arrow keys.
Imports System.IO
Imports System.Text

Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Export table rebuilt on each F2 press: each entry is a four-string array holding the number
    ''' text in slot 0, with slots 1 to 3 starting empty and read back as amounts when the file is
    ''' written.
    ''' </summary>
    Private Num As ArrayList
    ''' <summary>
    ''' Identifier passed to PrintALL when the first report option is chosen under F1.
    ''' </summary>
    Public KEEPID As String

    ''' <summary>
    ''' F1 reports, F2 export, Escape closes, F3 and F4 re-sort all eight lists; these keys are
    ''' reported as handled. Other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F1
                ' Set before ShowDialog; after the dialog closes, the first checked option among
                ' REPORT1, REPORT2, REPORT4, REPORT5 and REPORT8 decides the output, and พิมพ์แบบ3
                ' runs when none of them is checked.
                Formถามส่งออก2.IS_Report3 = True
                Formถามส่งออก2.ShowDialog()
                If Formถามส่งออก2.REPORT1.Checked = True Then
                    PrintALL(KEEPID)

                ElseIf Formถามส่งออก2.REPORT2.Checked = True Then
                    พิมพ์ต่อตัว_ALL(Formถามส่งออก2.CheckGroup.Checked)
                ElseIf Formถามส่งออก2.REPORT4.Checked = True Then
                    พิมพ์ส่งไลน์("ทั้งหมด")
                ElseIf Formถามส่งออก2.REPORT5.Checked = True Then
                    พิมพ์ส่งCloud("Rทั้งหมด", 0)
                ElseIf Formถามส่งออก2.REPORT8.Checked = True Then
                    พิมพ์ส่ง1000("99", 0)
                Else
                    พิมพ์แบบ3("")

                End If
            Case Keys.F2
                ' Cancelling leaves through Exit Function, which returns the default False, so the
                ' key is reported as not handled and nothing is exported.
                If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Function
                ' Rebuild the table in a fixed order: 10 one-digit entries, 100 two-digit and 1000
                ' three-digit, 1110 in all, so the file lists shorter numbers first and each group
                ' in ascending order.
                Num.Clear()


                For X = 0 To 9
                    Dim DD(3) As String

                    DD(0) = X
                    DD(1) = ""
                    DD(2) = ""
                    DD(3) = ""
                    Num.Add(DD)
                Next


                For X = 0 To 99
                    Dim DD(3) As String

                    ' Format pads with zeros, so 7 becomes 07 here and 007 in the next loop,
                    ' keeping the three groups distinct.
                    DD(0) = Format(X, "00")
                    DD(1) = ""
                    DD(2) = ""
                    DD(3) = ""
                    Num.Add(DD)
                Next


                For X = 0 To 999

                    Dim DD(3) As String

                    DD(0) = Format(X, "000")
                    DD(1) = ""
                    DD(2) = ""
                    DD(3) = ""
                    Num.Add(DD)
                Next

                ' Each list feeds AddNum with the number text stripped of dots and its amount as
                ' Decimal; rows with an empty amount column are skipped, and any other amount text
                ' must convert with CDec.
                For Z = 0 To L2up.Items.Count - 1
                    If L2up.Items(Z).SubItems(1).Text = "" Or L2up.Items(Z).SubItems(1).Text = "" Then
                        Continue For
                    End If
                    AddNum(L2up.Items(Z).SubItems(0).Text.Replace(".", ""), CDec(L2up.Items(Z).SubItems(1).Text), "")
                Next Z


                For Z = 0 To L3up.Items.Count - 1
                    If L3up.Items(Z).SubItems(1).Text = "" Or L3up.Items(Z).SubItems(1).Text = "" Then
                        Continue For
                    End If
                    AddNum(L3up.Items(Z).SubItems(0).Text.Replace(".", ""), CDec(L3up.Items(Z).SubItems(1).Text), "")
                Next Z

                For Z = 0 To L2down.Items.Count - 1
                    If L2down.Items(Z).SubItems(1).Text = "" Or L2down.Items(Z).SubItems(1).Text = "" Then
                        Continue For
                    End If
                    AddNum(L2down.Items(Z).SubItems(0).Text.Replace(".", ""), CDec(L2down.Items(Z).SubItems(1).Text), "")
                Next Z
                For Z = 0 To L3down.Items.Count - 1
                    If L3down.Items(Z).SubItems(1).Text = "" Or L3down.Items(Z).SubItems(1).Text = "" Then
                        Continue For
                    End If
                    AddNum(L3down.Items(Z).SubItems(0).Text.Replace(".", ""), CDec(L3down.Items(Z).SubItems(1).Text), "")
                Next Z

                For Z = 0 To L2tod.Items.Count - 1
                    If L2tod.Items(Z).SubItems(1).Text = "" Or L2tod.Items(Z).SubItems(1).Text = "" Then
                        Continue For
                    End If
                    ' Only the two tod lists pass "1" as the third argument; every other list
                    ' passes an empty string.
                    AddNum(L2tod.Items(Z).SubItems(0).Text.Replace(".", ""), CDec(L2tod.Items(Z).SubItems(1).Text), "1")
                Next Z
                For Z = 0 To L3tod.Items.Count - 1
                    If L3tod.Items(Z).SubItems(1).Text = "" Or L3tod.Items(Z).SubItems(1).Text = "" Then
                        Continue For
                    End If
                    AddNum(L3tod.Items(Z).SubItems(0).Text.Replace(".", ""), CDec(L3tod.Items(Z).SubItems(1).Text), "1")
                Next Z

                For Z = 0 To LrunUp.Items.Count - 1
                    If LrunUp.Items(Z).SubItems(1).Text = "" Or LrunUp.Items(Z).SubItems(1).Text = "" Then
                        Continue For
                    End If
                    AddNum(LrunUp.Items(Z).SubItems(0).Text.Replace(".", ""), CDec(LrunUp.Items(Z).SubItems(1).Text), "")
                Next Z

                For Z = 0 To LrunDown.Items.Count - 1
                    If LrunDown.Items(Z).SubItems(1).Text = "" Or LrunDown.Items(Z).SubItems(1).Text = "" Then
                        Continue For
                    End If
                    AddNum(LrunDown.Items(Z).SubItems(0).Text.Replace(".", ""), CDec(LrunDown.Items(Z).SubItems(1).Text), "")
                Next Z

                ' The file is overwritten rather than appended to, and written as UTF-8 so the
                ' Thai labels are kept.
                Using writer As New StreamWriter(SaveFileDialog1.FileName, False, Encoding.UTF8)

                writer.AutoFlush = True
                Dim Msg2 As String = ""

                writer.WriteLine("----------------------")

                Dim N1 As String = ""
                Dim N2 As String = ""
                Dim N3 As String = ""
                Dim N4 As String = ""
                Dim Sum1 As Decimal = 0
                Dim Sum2 As Decimal = 0
                Dim Sum3 As Decimal = 0

                ' Every table entry adds its non-empty slots to the three running totals; entries
                ' whose slots are all empty produce no line, so numbers that got no amount are
                ' left out. For example slot values 50, empty, 20 add 50 to Sum1 and 20 to Sum3
                ' and print nothing between the first two commas.
                For A = 0 To Num.Count - 1
                    N2 = Num(A)(0)
                    N1 = Num(A)(1)
                    N3 = Num(A)(2)
                    N4 = Num(A)(3)

                    If N1 <> "" Then Sum1 += CDec(N1)
                    If N3 <> "" Then Sum2 += CDec(N3)
                    If N4 <> "" Then Sum3 += CDec(N4)
                    If N1 = "" Then N1 = ""
                    If N3 = "" Then N3 = ""
                    If N4 = "" Then N4 = ""
                    If N1 = "" And N3 = "" And N4 = "" Then

                    Else
                        writer.WriteLine("เลข " & N2 & " ล่าง " & N1 & " , " & N3 & " , " & N4 & "")

                    End If


                Next
                ' Closing line: the three column totals followed by their sum.
                writer.WriteLine("ยอดรวม " & Sum1 & " , " & Sum2 & " , " & Sum3 & " , " & (Sum1 + Sum2 + Sum3))

                End Using

                ' Asked after the Using block has closed the file, so Process.Start opens the
                ' finished file with its associated program.
                If MessageBox.Show("บันทึกไฟล์เรียบร้อย ต้องการเปิดไฟล์ ?", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    Process.Start(SaveFileDialog1.FileName)
                End If

            Case Keys.Escape
                Me.Close()
            Case Keys.F3
                ' F3 and F4 apply SortNUm and Sort to each of the eight lists in the same order.
                SortNUm(L2up)
                SortNUm(L2down)
                SortNUm(L3up)
                SortNUm(L3down)
                SortNUm(L2tod)
                SortNUm(L3tod)
                SortNUm(LrunUp)
                SortNUm(LrunDown)

            Case Keys.F4
                Sort(L2up)
                Sort(L2down)
                Sort(L3up)
                Sort(L3down)
                Sort(L2tod)
                Sort(L3tod)
                Sort(LrunUp)
                Sort(LrunDown)

            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        ' Reached by every handled key, including a completed F2 export.
        Return True
    End Function


    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Lno.MouseWheel
        ' Marking the wheel event handled stops Lno's own scrolling; focusing Lno makes the
        ' keystrokes below go to it.
        Dim eArg As HandledMouseEventArgs = e
        eArg.Handled = True ' Preventing from default behaviour 
        Lno.Focus()
        ' Each wheel event sends ten arrow keys, moving ten rows per event; a Delta of zero also
        ' takes the down branch.
        If e.Delta > 0 Then
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
            SendKeys.Send("{up}")
        Else
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")
            SendKeys.Send("{down}")

        End If

    End Sub
End Class
