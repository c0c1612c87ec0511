' Tallies single-digit entries from the lottonumber table into the two running-number lists, then
' totals every bet-type list into its summary text box. LoadRunUp and LoadRunDown walk the same
' rows. They differ only in the marker character they accept and the list they write. Each adds a
' row's numbertotal onto column 1 of the list item whose position equals the digit, then sorts
' that list. SumALL reads column 1 of all eight lists as they currently stand, so its running
' totals include these tallies only after both Load methods have run.
Imports DevComponents.DotNetBar

Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Expects LrunUp to already hold one item per digit, in digit order, with numeric text in
    ''' column 1. Amounts are added on top of the existing text, so a second call without resetting
    ''' the list adds the same amounts again.
    ''' </summary>
    Public Sub LoadRunUp()
        Me.PanelEx1.Text = "วิ่งบน"
        ' วนลูปข้อมูลทั้งหมด
        Dim nums As String
        Dim totalInt As Decimal = 0
        Dim totals As Decimal = 0

        For c As Integer = 0 To data_local.Tables("lottonumber").Rows.Count - 1
            nums = data_local.Tables("lottonumber").Rows(c).Item("numbers")
            Dim numtotal As String = ""
            ' Reset for each row so that a row with an empty numbertotal contributes 0 rather than
            ' the previous row's amount.
            totalInt = 0
            totals = 0
            If data_local.Tables("lottonumber").Rows(c).Item("numbertotal").ToString <> "" Then
                totalInt = CType(data_local.Tables("lottonumber").Rows(c).Item("numbertotal"), Decimal)
            End If

            ' Only one-character numbers are tallied here; longer entries are skipped.
            If CType(data_local.Tables("lottonumber").Rows(c).Item("numbers").ToString.Length, Integer) = 1 Then

                ' This marker character selects rows for the upper list; LoadRunDown tests a
                ' different character.
                If data_local.Tables("lottonumber").Rows(c).Item("numbersubtile").ToString = "๚" Then
                    If IsNumeric(nums) Then
                        ' The digit is also the item index. Two rows for "3" with amounts 100 and
                        ' 50 turn item 3's column from 0 into 150. CDec throws if that column
                        ' holds non-numeric text, and an index past the list's item count throws
                        ' too.
                        LrunUp.Items.Item(CInt(nums)).SubItems(1).Text = CDec(Me.LrunUp.Items.Item(CInt(nums)).SubItems(1).Text) + totalInt
                    End If
                End If
            End If
        Next
        ' Sorting only after the loop keeps the position-equals-digit indexing valid for every
        ' row; if Sort reorders items, sorting earlier would send later amounts to the wrong
        ' digits.
        Sort(Me.LrunUp)
    End Sub
    ''' <summary>
    ''' Same steps as LoadRunUp, but for the lower running list. Only the accepted marker character
    ''' and the target list differ, so the same indexing, accumulation and exception rules apply.
    ''' </summary>
    Public Sub LoadRunDown()
        Me.PanelEx1.Text = "วิ่งล่าง"
        ' วนลูปข้อมูลทั้งหมด
        Dim nums As String
        Dim totalInt As Decimal = 0
        Dim totals As Decimal = 0

        For c As Integer = 0 To data_local.Tables("lottonumber").Rows.Count - 1
            nums = data_local.Tables("lottonumber").Rows(c).Item("numbers")
            Dim numtotal As String = ""
            totalInt = 0
            totals = 0
            If data_local.Tables("lottonumber").Rows(c).Item("numbertotal").ToString <> "" Then
                totalInt = CType(data_local.Tables("lottonumber").Rows(c).Item("numbertotal"), Decimal)
            End If

            If CType(data_local.Tables("lottonumber").Rows(c).Item("numbers").ToString.Length, Integer) = 1 Then

                If data_local.Tables("lottonumber").Rows(c).Item("numbersubtile").ToString = "๛" Then
                    If IsNumeric(nums) Then
                        LrunDown.Items.Item(CInt(nums)).SubItems(1).Text = CDec(Me.LrunDown.Items.Item(CInt(nums)).SubItems(1).Text) + totalInt
                    End If
                End If
            End If
        Next
        Sort(Me.LrunDown)
    End Sub
    ''' <summary>
    ''' Sums column 1 of each of the eight lists into its matching summary box. Lists are read as
    ''' they are, so anything not yet loaded counts as whatever text the items currently show.
    ''' </summary>
    Sub SumALL()
        Me.PanelEx1.Text = "ยอดรวม"
        Dim sumL2Up As Decimal = 0
        Dim sumL2down As Decimal = 0
        Dim sumL3Up As Decimal = 0
        Dim sumL3down As Decimal = 0

        Dim sumL2tod As Decimal = 0
        Dim sumL3tod As Decimal = 0
        Dim sumLrunup As Decimal = 0
        Dim sumLrundown As Decimal = 0
        Dim totals As Decimal = 0

        For a As Integer = 0 To Me.L2up.Items.Count - 1
            ' Items with an empty label are skipped, so blank rows never reach the Integer
            ' conversion.
            If Not Me.L2up.Items(a).SubItems(0).Text = "" Then
                ' CType to Integer rounds fractional text with banker's rounding (12.5 becomes 12,
                ' 13.5 becomes 14) and throws on non-numeric text. Decimal tallies therefore lose
                ' their fractions in these sums.
                sumL2Up = sumL2Up + CType(Me.L2up.Items(a).SubItems(1).Text, Integer)
                ' totals starts from this list's default keep box, which must hold numeric text.
                ' It is then replaced by the keep of the first DataKEEP2 row that has this list's
                ' category code and whose keephead plus the fixed suffix equals the item label.
                ' For example, keephead "25" matches only a label reading "25" followed by that
                ' suffix.
                totals = Keep2Up.Text
                For t As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(t).Item("keeptile") = "ลทบ." Then
                        If data_local.DataKEEP2.Rows(t).Item("keephead") & "บน" = Me.L2up.Items(a).SubItems(0).Text Then
                            totals = data_local.DataKEEP2.Rows(t).Item("keep")
                            ' Stops at the first match, so later duplicate rows for the same head
                            ' are ignored.
                            Exit For
                        End If
                    End If
                Next
            End If
        Next


        ' Same pattern as the upper two-digit loop, with its own category code and default keep
        ' box.
        For a As Integer = 0 To Me.L2down.Items.Count - 1
            If Not Me.L2down.Items(a).SubItems(0).Text = "" Then
                sumL2down = sumL2down + CType(Me.L2down.Items(a).SubItems(1).Text, Integer)
                totals = Keep2Down.Text
                For t As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(t).Item("keeptile") = "ลทล." Then
                        If data_local.DataKEEP2.Rows(t).Item("keephead") & "บน" = Me.L2down.Items(a).SubItems(0).Text Then
                            totals = data_local.DataKEEP2.Rows(t).Item("keep")
                            Exit For
                        End If
                    End If
                Next
            End If
        Next


        ' Three-digit upper list: same summing and keep lookup, with the category code and keep
        ' box for this list.
        For a As Integer = 0 To Me.L3up.Items.Count - 1
            If Not Me.L3up.Items(a).SubItems(0).Text = "" Then
                sumL3Up = sumL3Up + CType(Me.L3up.Items(a).SubItems(1).Text, Integer)
                totals = Keep3Up.Text
                For t As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(t).Item("keeptile") = "ตนบ." Then
                        If data_local.DataKEEP2.Rows(t).Item("keephead") & "บน" = Me.L3up.Items(a).SubItems(0).Text Then
                            totals = data_local.DataKEEP2.Rows(t).Item("keep")
                            Exit For
                        End If
                    End If
                Next
            End If
        Next


        ' Three-digit lower list, following the same steps.
        For a As Integer = 0 To Me.L3down.Items.Count - 1
            If Not Me.L3down.Items(a).SubItems(0).Text = "" Then
                sumL3down = sumL3down + CType(Me.L3down.Items(a).SubItems(1).Text, Integer)
                totals = Keep3Down.Text
                For t As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(t).Item("keeptile") = "ตนล." Then
                        If data_local.DataKEEP2.Rows(t).Item("keephead") & "บน" = Me.L3down.Items(a).SubItems(0).Text Then
                            totals = data_local.DataKEEP2.Rows(t).Item("keep")
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        ' Two-digit list tied to Keep2tod and its own category code, following the same steps.
        For a As Integer = 0 To Me.L2tod.Items.Count - 1
            If Not Me.L2tod.Items(a).SubItems(0).Text = "" Then
                sumL2tod = sumL2tod + CType(Me.L2tod.Items(a).SubItems(1).Text, Integer)
                totals = Keep2tod.Text
                For t As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(t).Item("keeptile") = "ลทต." Then
                        If data_local.DataKEEP2.Rows(t).Item("keephead") & "บน" = Me.L2tod.Items(a).SubItems(0).Text Then
                            totals = data_local.DataKEEP2.Rows(t).Item("keep")
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        ' Three-digit list tied to Keep3tod, following the same steps.
        For a As Integer = 0 To Me.L3tod.Items.Count - 1
            If Not Me.L3tod.Items(a).SubItems(0).Text = "" Then
                sumL3tod = sumL3tod + CType(Me.L3tod.Items(a).SubItems(1).Text, Integer)
                totals = Keep3tod.Text
                For t As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(t).Item("keeptile") = "ตนต." Then
                        If data_local.DataKEEP2.Rows(t).Item("keephead") & "บน" = Me.L3tod.Items(a).SubItems(0).Text Then
                            totals = data_local.DataKEEP2.Rows(t).Item("keep")
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        ' Reads the tallies LoadRunUp wrote, so these totals are rounded to whole numbers by the
        ' conversion above.
        For a As Integer = 0 To Me.LrunUp.Items.Count - 1
            If Not Me.LrunUp.Items(a).SubItems(0).Text = "" Then
                sumLrunup = sumLrunup + CType(Me.LrunUp.Items(a).SubItems(1).Text, Integer)
                totals = KeepRunUp.Text
                For t As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(t).Item("keeptile") = "วิ่งบน" Then
                        If data_local.DataKEEP2.Rows(t).Item("keephead") & "บน" = Me.LrunUp.Items(a).SubItems(0).Text Then
                            totals = data_local.DataKEEP2.Rows(t).Item("keep")
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        ' Lower running list, filled by LoadRunDown, summed the same way.
        For a As Integer = 0 To Me.LrunDown.Items.Count - 1
            If Not Me.LrunDown.Items(a).SubItems(0).Text = "" Then
                sumLrundown = sumLrundown + CType(Me.LrunDown.Items(a).SubItems(1).Text, Integer)
                totals = KeepRunDown.Text
                For t As Integer = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(t).Item("keeptile") = "วิ่งล่าง" Then
                        If data_local.DataKEEP2.Rows(t).Item("keephead") & "บน" = Me.LrunDown.Items(a).SubItems(0).Text Then
                            totals = data_local.DataKEEP2.Rows(t).Item("keep")
                            Exit For
                        End If
                    End If
                Next

            End If
        Next

        ' Each box receives the raw Decimal sum converted to text, with no number formatting.
        Me.T2Up.Text = sumL2Up
        Me.T2Down.Text = sumL2down
        Me.T3Up.Text = sumL3Up
        Me.T3Down.Text = sumL3down

        Me.T2tod.Text = sumL2tod
        Me.T3tod.Text = sumL3tod

        Me.TrunUp.Text = sumLrunup
        Me.TrunDown.Text = sumLrundown
    End Sub

End Class
