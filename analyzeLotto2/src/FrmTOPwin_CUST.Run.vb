' Fills the form's result list views with a fixed table of numbers and amounts, and loads saved
' settings into its text boxes. Run and Run1 build the same rows: 1000 three-digit entries from
' 000 to 999, 100 two-digit entries from 00 to 99 padded with blank rows, and ten single digits
' for the run lists. Run builds every row in memory and adds each list in one call. Run1 adds rows
' to the controls one at a time. LoadSettings reads the first row of result_Est into eight text
' boxes.
Imports PrintableListView
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills the nine list views at once. The locals declared inside the loop shadow the form's
    ''' controls only within the loop, so the AddRange calls after it reach the real controls.
    ''' </summary>
    Public Sub Run()
        Dim Lno_List As New List(Of ListViewItem)()
        Dim L3Up_List As New List(Of ListViewItem)()
        Dim L3Down_List As New List(Of ListViewItem)()
        Dim L3Tod_List As New List(Of ListViewItem)()
        Dim L2Up_List As New List(Of ListViewItem)()
        Dim L2Down_List As New List(Of ListViewItem)()
        Dim L2Tod_List As New List(Of ListViewItem)()
        Dim LrunUp_List As New List(Of ListViewItem)()
        Dim LrunDown_List As New List(Of ListViewItem)()
        For I As Integer = 0 To 999
            Dim No, L3up, L3down, L3tod, L2up, L2down, L2Tod As ListViewItem
            ' Rows 0 to 99 get the computed amounts. For example, 1500 * 0.995 - 20 = 1472.5 and
            ' 1500 * 0.75 - 20 = 1105, shown as "1,105". The pattern has no decimal places, so
            ' fractional results are shown as whole numbers.
            If I <= 99 Then
                No = New ListViewItem(CType(I + 1, String))
                L3up = New ListViewItem(Format(I, "000"))
                L3up.SubItems.Add(Format((1500 * (99.5 / 100) - 20), "###,###,###"))
                L3down = New ListViewItem(Format(I, "000"))
                L3down.SubItems.Add(Format((1500 * (99.5 / 100) - 20), "###,###,###"))
                L3tod = New ListViewItem(Format(I, "000"))
                ' 250 * 0.995 - 20 = 228.75, so the three-digit tod amount is lower than the up
                ' and down amounts.
                L3tod.SubItems.Add(Format((250 * (99.5 / 100) - 20), "###,###,###"))
                L2up = New ListViewItem(Format(I, "00"))
                L2up.SubItems.Add(Format((1500 * (75 / 100) - 20), "###,###,###"))
                L2down = New ListViewItem(Format(I, "00"))
                L2down.SubItems.Add(Format((1500 * (75 / 100) - 20), "###,###,###"))
                L2Tod = New ListViewItem(Format(I, "00"))
                L2Tod.SubItems.Add(Format((250 * (75 / 100) - 20), "###,###,###"))
            Else
                ' From row 100 on, every three-digit entry shows a flat 200.
                No = New ListViewItem(CType(I + 1, String))
                L3up = New ListViewItem(Format(I, "000"))
                L3up.SubItems.Add(Format((200), "###,###,###"))
                L3down = New ListViewItem(Format(I, "000"))
                L3down.SubItems.Add(Format((200), "###,###,###"))
                L3tod = New ListViewItem(Format(I, "000"))
                L3tod.SubItems.Add(Format((200), "###,###,###"))
                L2up = New ListViewItem("")
                L2up.SubItems.Add("")
                L2down = New ListViewItem("")
                L2down.SubItems.Add("")
                L2Tod = New ListViewItem("")
                L2Tod.SubItems.Add("")
            End If
            Lno_List.Add(No)
            L3Up_List.Add(L3up)
            L3Down_List.Add(L3down)
            L3Tod_List.Add(L3tod)
            L2Up_List.Add(L2up)
            L2Down_List.Add(L2down)
            L2Tod_List.Add(L2Tod)
        Next
        ' The run lists hold only the digits 0 to 9, each with a flat amount of 250.
        For j As Integer = 0 To 9
            Dim Lrun As ListViewItem
            Lrun = New ListViewItem(Format(j, "0"))
            Lrun.SubItems.Add(Format((250), "###,###,###"))
            Dim Lrun2 As ListViewItem = New ListViewItem(Format(j, "0"))
            Lrun2.SubItems.Add(Format((250), "###,###,###"))
            LrunUp_List.Add(Lrun)
            LrunDown_List.Add(Lrun2)
        Next
        ' All rows are added in one AddRange call per control, after every list is complete.
        Lno.Items.AddRange(Lno_List.ToArray())
        L3up.Items.AddRange(L3Up_List.ToArray())
        L3down.Items.AddRange(L3Down_List.ToArray())
        L3tod.Items.AddRange(L3Tod_List.ToArray())
        L2up.Items.AddRange(L2Up_List.ToArray())
        L2down.Items.AddRange(L2Down_List.ToArray())
        L2tod.Items.AddRange(L2Tod_List.ToArray())
        LrunUp.Items.AddRange(LrunUp_List.ToArray())
        LrunDown.Items.AddRange(LrunDown_List.ToArray())

    End Sub
    ''' <summary>
    ''' Builds the same table as Run, one row at a time. Items(I) and Items(j) point at the row just
    ''' added only when each control is empty when the method starts. If Run or Run1 has already
    ''' filled them, the sub-items go onto earlier rows.
    ''' </summary>
    Public Sub Run1()
        For I As Integer = 0 To 999
            Dim No, L3up, L3down, L3tod, L2up, L2down, L2Tod As ListViewEx
            Dim index1, index2, index3, index4, index5, index6 As Integer
            If I <= 99 Then
                No = Lno
                No.Items.Add(CType(I + 1, String))
                ' The local L3up shadows the form's control of the same name, so Me is needed to
                ' reach the control.
                L3up = Me.L3up
                L3up.Items.Add(Format(I, "000"))
                L3up.Items(I).SubItems.Add(Format((1500 * (99.5 / 100) - 20), "###,###,###"))
                L3down = Me.L3down
                L3down.Items.Add(Format(I, "000"))
                L3down.Items(I).SubItems.Add(Format((1500 * (99.5 / 100) - 20), "###,###,###"))
                L3tod = Me.L3tod
                L3tod.Items.Add(Format(I, "000"))
                L3tod.Items(I).SubItems.Add(Format((250 * (99.5 / 100) - 20), "###,###,###"))
                L2up = Me.L2up
                index1 = L2up.Items.Count
                L2up.Items.Add(Format(I, "00"))
                L2up.Items(I).SubItems.Add(Format((1500 * (75 / 100) - 20), "###,###,###"))
                L2down = Me.L2down
                index2 = L2down.Items.Count
                L2down.Items.Add(Format(I, "00"))
                L2down.Items(I).SubItems.Add(Format((1500 * (75 / 100) - 20), "###,###,###"))
                L2Tod = Me.L2tod
                index3 = L2Tod.Items.Count
                L2Tod.Items.Add(Format(I, "00"))
                L2Tod.Items(I).SubItems.Add(Format((250 * (75 / 100) - 20), "###,###,###"))

            Else
                No = Lno
                No.Items.Add(CType(I + 1, String))
                L3up = Me.L3up
                L3up.Items.Add(Format(I, "000"))
                L3up.Items(I).SubItems.Add(Format((200), "###,###,###"))
                L3down = Me.L3down
                L3down.Items.Add(Format(I, "000"))
                L3down.Items(I).SubItems.Add(Format((200), "###,###,###"))
                L3tod = Me.L3tod
                L3tod.Items.Add(Format(I, "000"))
                L3tod.Items(I).SubItems.Add(Format((200), "###,###,###"))
                L2up = Me.L2up
                index4 = L2up.Items.Count
                L2up.Items.Add("")
                ' The blank sub-item keeps rows 100 to 999 in step with the three-digit lists.
                L2up.Items(I).SubItems.Add("")
                L2down = Me.L2down
                index5 = L2down.Items.Count
                L2down.Items.Add("")
                L2down.Items(I).SubItems.Add("")
                L2Tod = Me.L2tod
                index6 = L2Tod.Items.Count
                L2Tod.Items.Add("")
                L2Tod.Items(I).SubItems.Add("")
            End If
        Next
        ' The loop index j doubles as the row index, which again assumes LrunUp and LrunDown start
        ' empty.
        For j As Integer = 0 To 9
            Dim Lrun As ListViewEx
            Lrun = LrunUp
            Dim index As Integer = Lrun.Items.Count
            Lrun.Items.Add(Format(j, "0"))
            Lrun.Items(j).SubItems.Add(Format((250), "###,###,###"))
            Dim Lrun2 As ListViewEx = LrunDown
            Dim index7 As Integer = Lrun2.Items.Count
            Lrun2.Items.Add(Format(j, "0"))
            Lrun2.Items(j).SubItems.Add(Format((250), "###,###,###"))

        Next
    End Sub
    ''' <summary>
    ''' Reads only the first row of result_Est. If the query returns no rows, Rows(0) throws. CStr
    ''' throws on a DBNull column value.
    ''' </summary>
    Public Sub LoadSettings()
        Dim ds As DataSet = connect("Select * from result_Est")
        With ds.Tables(0)
            Keep2Up.Text = CStr(.Rows(0).Item("L2Up"))
            Keep2Down.Text = CStr(.Rows(0).Item("L2Down"))
            ' Column names differ in case, such as "l3Up" and "L2Up". The lookup by name in a
            ' DataTable matches them without regard to case when no two columns differ only by
            ' case.
            Keep3Up.Text = CStr(.Rows(0).Item("l3Up"))
            Keep3Down.Text = CStr(.Rows(0).Item("l3Down"))
            Keep2tod.Text = CStr(.Rows(0).Item("L2tod"))
            Keep3tod.Text = CStr(.Rows(0).Item("l3tod"))
            KeepRunUp.Text = CStr(.Rows(0).Item("lRunup"))
            KeepRunDown.Text = CStr(.Rows(0).Item("lRunDown"))
        End With
    End Sub
    Public Sub Sort(ByVal LV As ListViewEx)
    End Sub
End Class
