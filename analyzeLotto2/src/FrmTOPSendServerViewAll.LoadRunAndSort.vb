' Builds and sorts summary lists on a DotNetBar form. Load sets the heading and save-file name
' from จำนวนครั้งที่ส่งออก, zeroes the Keep fields with LoadSettings, then starts Timer1. Run
' fills the three-digit, two-digit and single-digit lists with one row per number. AddNum adds
' amounts into the rows of Num, and Sort and SortNUm reorder a ListViewEx by its amount column or
' its number column.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    Public CUST_ID
    Public จำนวนครั้งที่ส่งออก As String
    ''' <summary>
    ''' Finds the first row whose column 0 text equals NN and adds Nprice to column 1 for type "3",
    ''' column 2 for "2", or column 3 for "STR". An empty cell counts as 0, so adding 15 to "" gives
    ''' 15. Any other type changes nothing. If no row matches, nothing changes.
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For i As Integer = 0 To Num.Count - 1
            If CStr(Num(i)(0)) = NN Then
                If Ntype = "3" Then
                    Num(i)(1) = If(CStr(Num(i)(1)) = "", 0D, CDec(Num(i)(1))) + Nprice
                ElseIf Ntype = "2" Then
                    Num(i)(2) = If(CStr(Num(i)(2)) = "", 0D, CDec(Num(i)(2))) + Nprice
                ElseIf Ntype = "STR" Then
                    Num(i)(3) = If(CStr(Num(i)(3)) = "", 0D, CDec(Num(i)(3))) + Nprice
                End If
                ' Stops after the first match, so a duplicate NN further down is never updated.
                Return
            End If
        Next
    End Sub

    Private Sub FrmTOPSendServerViewAll_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears CUST_ID on close, so the value does not carry over to the next use of this form
        ' instance.
        CUST_ID = ""
    End Sub

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If จำนวนครั้งที่ส่งออก = "" Then
            Label1.Text = "สรุป ขาดทุนแยกประเภท เจ้ามัว"
            SaveFileDialog1.FileName = Label1.Text
        Else
            จำนวนครั้งที่ส่งออก = จำนวนครั้งที่ส่งออก.Replace("ครั้งที่ ", "")
            Label1.Text = "สรุป ขาดทุนแยกประเภท เจ้ามัว ครั้งที่ " & จำนวนครั้งที่ส่งออก & " ของคุณ"
            SaveFileDialog1.FileName = Label1.Text
        End If
        ' The Keep fields are zeroed before Timer1 starts ticking.
        LoadSettings()
        Timer1.Enabled = True
    End Sub

    Sub Run()
        Dim M As Integer = 0
        Dim L3UndersUpMax As Integer
        Dim L3UndersDownMax As Integer
        Dim L3UndersTodMax As Integer
        Dim L2UndersUpMax As Integer
        Dim L2UndersDownMax As Integer
        Dim L2UndersTodMax As Integer
        Dim i As Integer
        ' Makes 1000 rows per list, for M = 0 to 999. Items(M) is the row just added only if every
        ' list starts empty, so Run should be called once on empty lists.
        Do Until M > 999
            ' The two-digit lists get "00" to "99". After that they get blank rows, so every list
            ' keeps 1000 aligned rows.
            If M <= 99 Then
                ' Lno shows 1-based numbers: M = 0 is shown as 1.
                Lno.Items.Add(M + 1)
                L3up.Items.Add(Format(M, "000"))
                L3up.Items(M).SubItems.Add("")
                L3down.Items.Add(Format(M, "000"))
                L3down.Items(M).SubItems.Add("")
                L3tod.Items.Add(Format(M, "000"))
                L3tod.Items(M).SubItems.Add("")
                L2UndersUpMax = L2up.Items.Count
                L2up.Items.Add(Format(M, "00"))
                L2up.Items(M).SubItems.Add("")
                L2UndersDownMax = L2down.Items.Count
                L2down.Items.Add(Format(M, "00"))
                L2down.Items(M).SubItems.Add("")
                L2UndersTodMax = L2tod.Items.Count
                L2tod.Items.Add(Format(M, "00"))
                L2tod.Items(M).SubItems.Add("")
            Else
                Lno.Items.Add(M + 1)
                L3up.Items.Add(Format(M, "000"))
                L3up.Items(M).SubItems.Add("")
                L3down.Items.Add(Format(M, "000"))
                L3down.Items(M).SubItems.Add("")
                L3tod.Items.Add(Format(M, "000"))
                L3tod.Items(M).SubItems.Add("")
                L3UndersUpMax = L2up.Items.Count
                L2up.Items.Add("")
                L2up.Items(M).SubItems.Add("")
                L3UndersDownMax = L2down.Items.Count
                L2down.Items.Add("")
                L2down.Items(M).SubItems.Add("")
                L3UndersTodMax = L2tod.Items.Count
                L2tod.Items.Add("")
                L2tod.Items(M).SubItems.Add("")
            End If
            M += 1
        Loop
        Dim j As Integer = 0
        ' The run lists hold the single digits 0 to 9, each with an empty amount cell.
        Do Until j > 9
            i = LrunUp.Items.Count
            LrunUp.Items.Add(Format(j, "0"))
            LrunUp.Items(j).SubItems.Add("")

            i = LrunDown.Items.Count
            LrunDown.Items.Add(Format(j, "0"))
            LrunDown.Items(j).SubItems.Add("")
            j += 1
        Loop
    End Sub
    Public Sub LoadSettings()
        ' Assigning the integer 0 sets each text field to "0".
        Keep2Up.Text = 0
        Keep2Down.Text = 0
        Keep3Up.Text = 0
        Keep3Down.Text = 0
        Keep2tod.Text = 0
        Keep3tod.Text = 0
        KeepRunUp.Text = 0
        KeepRunDown.Text = 0
    End Sub
    ''' <summary>
    ''' Sorts ascending by column 0, the number text, for example to restore the order after Sort.
    ''' </summary>
    Public Sub SortNUm(ByVal LV As ListViewEx)
        Dim column_number As Integer = 0

        Dim new_sort_order As System.Windows.Forms.SortOrder
        Dim new_column As System.Windows.Forms.ColumnHeader
        Dim comparer As ListViewComparer

        new_column = LV.Columns(column_number)
        new_sort_order = SortOrder.Ascending

        comparer = New ListViewComparer(column_number, new_sort_order)
        LV.ListViewItemSorter = comparer

        LV.Sort()
    End Sub
    ''' <summary>
    ''' Sorts descending by column 1, the amount cell each row gets in Run. Setting
    ''' ListViewItemSorter comes before Sort() so the new comparer is used.
    ''' </summary>
    Public Sub Sort(ByVal LV As ListViewEx)
        Dim column_number As Integer = 1

        Dim new_sort_order As System.Windows.Forms.SortOrder
        Dim new_column As System.Windows.Forms.ColumnHeader
        Dim comparer As ListViewComparer

        new_column = LV.Columns(column_number)
        new_sort_order = SortOrder.Descending

        comparer = New ListViewComparer(column_number, new_sort_order)
        LV.ListViewItemSorter = comparer

        LV.Sort()
    End Sub

End Class
