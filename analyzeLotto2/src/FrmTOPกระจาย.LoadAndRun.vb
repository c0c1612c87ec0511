' Keyboard shortcuts, mouse-wheel scrolling and list filling for a form that tallies amounts per
' lottery number. Run fills Lno and six list views with one row per number and a zero amount.
' ProcessCmdKey maps keys to the button handlers and to re-sorting all six lists, either by number
' or by amount. AddNum adds an amount into the matching row of Num. Loading the form clears
' Return3ตรง, ReturnNUMBER and IS_กระจาย and starts Timer1, and closing it clears CUST_ID.
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returning True marks a key as handled, so neither the base form nor the focused control sees
    ''' it. F3 and F4 are consumed with no action.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            ' The handlers get Nothing for sender and e, so they run as if clicked and must not
            ' read those arguments.
            B1_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F2 Then
            B2_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F3 Then
        ElseIf keyData = Keys.F4 Then
        ElseIf keyData = Keys.F5 Then
            B5_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F6 Then
            B6_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F7 Then
            B7_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F8 Then
            B8_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F9 Then
            B22_Click(Nothing, Nothing)
        ElseIf keyData = Keys.Escape Then
            Me.Close()
        ElseIf keyData = Keys.F10 Then
            ' F10 puts all six lists back in number order, and F11 ranks them by their amount
            ' column.
            Call SortNum(L2up)
            Call SortNum(L3up)
            Call SortNum(L2tod)
            Call SortNum(L3tod)
            Call SortNum(LrunUp)
            Call SortNum(LrunDown)
        ElseIf keyData = Keys.F11 Then
            Call Sort(L2up)
            Call Sort(L3up)
            Call Sort(L2tod)
            Call Sort(L3tod)
            Call Sort(LrunUp)
            Call Sort(LrunDown)
        Else
            ' Any other key goes to the base class so normal key handling still works.
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True
    End Function

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' Windows Forms passes HandledMouseEventArgs for wheel events, so the cast holds. Setting
        ' Handled stops the default scroll, leaving only the sent arrow keys to move the list.
        Dim mouseWheelArgs As System.Windows.Forms.HandledMouseEventArgs = CType(e, System.Windows.Forms.HandledMouseEventArgs)
        mouseWheelArgs.Handled = True
        ' SendKeys goes to the focused control, so Lno must have focus first.
        Lno.Focus()
        ' Each wheel step sends ten arrow keys to Lno, which now has focus. Rolling away from
        ' the user moves up.
        If e.Delta > 0 Then
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
            System.Windows.Forms.SendKeys.Send("{UP}")
        Else
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
            System.Windows.Forms.SendKeys.Send("{DOWN}")
        End If

    End Sub

    ''' <summary>
    ''' Scans Num for the first row whose column 0 equals NN and adds Nprice to column 1, 2 or 3
    ''' according to Ntype. For example, if row "12" holds 50 in column 1, AddNum("12", 20,
    ''' "2ตัวบน") leaves 70 there. An unknown Ntype or a number with no row changes nothing, and
    ''' Exit Sub stops after the first match.
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)

        For i As Integer = 0 To Num.Count - 1
            If CStr(Num(i)(0)) = NN Then
                If Ntype = "2ตัวบน" Then
                    Num(i)(1) = CDec(Num(i)(1)) + Nprice
                ElseIf Ntype = "2ตัวล่าง" Then
                    Num(i)(2) = CDec(Num(i)(2)) + Nprice
                ElseIf Ntype = "3ตัวโต๊ด" Then
                    Num(i)(3) = CDec(Num(i)(3)) + Nprice
                End If
                Exit Sub
            End If
        Next

    End Sub

    Private Sub FrmTOPkeep_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CUST_ID = ""
    End Sub

    ''' <summary>
    ''' Resets the per-run state before Timer1 starts ticking.
    ''' </summary>
    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()
        IS_กระจาย = ""
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds 1000 aligned rows so that index i means the same number in every list. For i = 5, Lno
    ''' gets 6, L3up gets "005" and L2up gets "05". For i = 250, L3up gets "250", while L2up gets a
    ''' blank row.
    ''' </summary>
    Public Sub Run()


        For i As Integer = 0 To 999
            If i <= 99 Then
                Lno.Items.Add(i + 1)

                With L3up
                    ' The format "000" gives "007" for 7 and "123" for 123, so the three-digit lists
                    ' show 000 to 099 with three digits.
                    .Items.Add(Format(i, "000"))
                    ' Items(i) is the row just added only while the list held exactly i rows, so
                    ' the lists must be empty when Run is called.
                    .Items(i).SubItems.Add("0")
                End With

                With L3tod
                    .Items.Add(Format(i, "000"))
                    .Items(i).SubItems.Add("0")

                End With

                With L2up
                    Dim NN As Integer = .Items.Count
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("0")
                End With

                With L2tod
                    Dim NN As Integer = .Items.Count
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("0")
                End With

            Else
                Lno.Items.Add(i + 1)

                With L3up
                    ' Format with "00" still gives all digits for i of 100 or more, so 250 shows
                    ' as "250".
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("0")
                End With

                With L3tod
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("0")
                End With

                With L2up
                    Dim NN As Integer = .Items.Count
                    ' The two-digit lists only have numbers 00 to 99. Blank rows keep them the
                    ' same length as the three-digit lists.
                    .Items.Add("")
                    .Items(i).SubItems.Add("")
                End With

                With L2tod
                    Dim NN As Integer = .Items.Count
                    .Items.Add("")
                    .Items(i).SubItems.Add("")
                End With


            End If

        Next

        ' Each single-digit list gets ten rows, for the digits 0 to 9.
        For i As Integer = 0 To 9

            With LrunUp
                Dim NN As Integer = .Items.Count
                .Items.Add(Format(i, "0"))
                .Items(i).SubItems.Add("0")
            End With


            With LrunDown
                Dim NN As Integer = .Items.Count
                .Items.Add(Format(i, "0"))
                .Items(i).SubItems.Add("0")
            End With

        Next

    End Sub

    ''' <summary>
    ''' Sorts by column 0 ascending, so the rows go back into number order.
    ''' </summary>
    Public Sub SortNum(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        Dim sortColumn As ColumnHeader = LV.Columns(0)

        ' Give the ListView a ListViewItemSorter 
        LV.ListViewItemSorter = New ListViewComparer(0, SortOrder.Ascending)

        ' Sort the column 
        LV.Sort()
    End Sub

    ''' <summary>
    ''' Sorts by column 1 descending, so the rows with the largest amounts come first.
    ''' </summary>
    Public Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        Dim sortColumn As ColumnHeader = LV.Columns(1)

        ' Give the ListView a ListViewItemSorter 
        LV.ListViewItemSorter = New ListViewComparer(1, SortOrder.Descending)

        ' Sort the column 
        LV.Sort()
    End Sub

End Class
