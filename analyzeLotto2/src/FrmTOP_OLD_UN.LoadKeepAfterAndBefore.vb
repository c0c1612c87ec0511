' Adjusts the per-number totals shown in eight list views by the amounts stored in a keep table
' chosen by Database_Mode. One method adds each stored amount and the other subtracts it. Both
' read the same table with the same type-to-list mapping, so running LoadKEEP_BEFORE on unchanged
' table contents reverses what LoadKEEP_AFTER added. Only LoadKEEP_BEFORE re-sorts the lists
' afterwards, choosing the sort from ComboBox1, and both do nothing unless CheckBox1 is checked.
Imports MySql.Data.MySqlClient

Imports System.Drawing.Printing


Imports DevComponents.DotNetBar
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds every row's keep amount onto the second column of the matching list item, so that
    ''' column must already hold decimal text for each item a row touches, or CDec throws.
    ''' </summary>
    Public Sub LoadKEEP_AFTER()


        ' With the box unchecked, the lists are left exactly as they are.
        If CheckBox1.Checked = False Then
            Exit Sub
        End If

        Dim table_ As String = ""

        ' Any mode other than "DAY" or "MONTH", including an empty one, falls through to the week
        ' table.
        If Database_Mode = "DAY" Then
            table_ = "number_keep"
        ElseIf Database_Mode = "MONTH" Then
            table_ = "number_keep_Month"
        Else
            table_ = "number_keep_Week"
        End If

        ' The date ordering does not change the totals, since each row only adds its own amount.
        Dim CN1 As DataSet = connect("SELECT * FROM " & table_ & " order by date")

        ' An empty table leaves every list untouched. The row's number column is used directly as
        ' the item index, so a number of 7 (or the text "07") updates item 7. This needs each list
        ' to hold its items at indexes equal to their numbers, and a number past the last item
        ' throws. Rows whose type matches none of the eight texts are skipped.
        For i1 As Integer = 0 To CN1.Tables(0).Rows.Count - 1
            If CN1.Tables(0).Rows(i1).Item("type") = "2ตัวบน" Then
                ' For example, second-column text "150" and a keep of 50 become "200"; the decimal
                ' sum is turned back into text on assignment.
                L2up.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L2up.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) + CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "3ตัวบน" Then
                L3up.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L3up.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) + CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "2ตัวล่าง" Then
                L2down.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L2down.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) + CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "3ตัวล่าง" Then
                L3down.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L3down.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) + CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "2ตัวโต๊ด" Then
                L2tod.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L2tod.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) + CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "3ตัวโต๊ด" Then
                L3tod.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L3tod.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) + CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "วิ่งบน" Then
                LrunUp.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(LrunUp.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) + CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "วิ่งล่าง" Then
                LrunDown.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(LrunDown.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) + CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            End If

        Next
    End Sub

    ''' <summary>
    ''' Mirrors LoadKEEP_AFTER, with the same checkbox guard, table choice and index rules, but
    ''' subtracts each keep amount and then re-sorts all eight lists.
    ''' </summary>
    Public Sub LoadKEEP_BEFORE()

        If CheckBox1.Checked = False Then
            Exit Sub
        End If

        Dim table_ As String = ""

        If Database_Mode = "DAY" Then
            table_ = "number_keep"
        ElseIf Database_Mode = "MONTH" Then
            table_ = "number_keep_Month"
        Else
            table_ = "number_keep_Week"
        End If

        ' Descending order has no effect on the result, since per-row subtraction gives the same
        ' totals in any order.
        Dim CN1 As DataSet = connect("SELECT * FROM " & table_ & " order by date Desc")

        For i1 As Integer = 0 To CN1.Tables(0).Rows.Count - 1
            If CN1.Tables(0).Rows(i1).Item("type") = "2ตัวบน" Then
                ' For example, "200" with a keep of 50 becomes "150", and a keep larger than the
                ' shown value leaves a negative total.
                L2up.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L2up.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) - CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "3ตัวบน" Then
                L3up.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L3up.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) - CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "2ตัวล่าง" Then
                L2down.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L2down.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) - CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "3ตัวล่าง" Then
                L3down.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L3down.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) - CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "2ตัวโต๊ด" Then
                L2tod.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L2tod.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) - CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "3ตัวโต๊ด" Then
                L3tod.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(L3tod.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) - CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "วิ่งบน" Then
                LrunUp.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(LrunUp.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) - CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            ElseIf CN1.Tables(0).Rows(i1).Item("type") = "วิ่งล่าง" Then
                LrunDown.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text = CDec(LrunDown.Items.Item(CInt(CN1.Tables(0).Rows(i1).Item("number"))).SubItems.Item(1).Text) - CDec(CN1.Tables(0).Rows(i1).Item("keep"))
            End If

        Next

        ' Sorting runs once after the loop, so every list already holds its reduced values before
        ' it is sorted. Index 0 picks SortNUM, and any other index, including -1 when nothing is
        ' selected, picks Sort.
        If ComboBox1.SelectedIndex = 0 Then

            SortNUM(L2up)
            SortNUM(L3up)
            SortNUM(L2down)
            SortNUM(L3down)
            SortNUM(L2tod)
            SortNUM(L3tod)
            SortNUM(LrunUp)
            SortNUM(LrunDown)

        Else

            Sort(L2up)
            Sort(L3up)
            Sort(L2down)
            Sort(L3down)
            Sort(L2tod)
            Sort(L3tod)
            Sort(LrunUp)
            Sort(LrunDown)

        End If


    End Sub

End Class
