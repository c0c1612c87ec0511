' Builds and ranks number-total lists for a lottery-style betting form. On load it empties every
' list view and its sorter, selects the default ranking mode, fills the keep and send limit boxes
' from the single settings row, and starts Timer1; closing stops TimerRefresh. Run seeds the lists
' with one zero-total row per number, AddNum adds amounts to matching rows of the shared Num
' table, and Sort or SortNUM reorder a list by total or by number. Run must follow a clear of the
' lists, because it addresses each new row by its loop index.
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    Private ง2บน As Decimal
    Private ง3บน As Decimal
    Private ด As Integer

    ''' <summary>
    ''' Finds the first Num row whose column 0 equals NN and adds Nprice to column 1, 2 or 3
    ''' according to Ntype; an unknown Ntype or a number not in Num changes nothing. Example: row
    ''' ("12", 5, 0, 0) with AddNum("12", 10, "ล่างบน") becomes ("12", 15, 0, 0).
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For I = 0 To Num.Count - 1
            If CStr(Num.Item(I)(0)) = NN Then
                If Ntype = "ล่างบน" Then
                    Num.Item(I)(1) = CDec(Num.Item(I)(1)) + Nprice
                ElseIf Ntype = "ล่างหลัง" Then
                    Num.Item(I)(2) = CDec(Num.Item(I)(2)) + Nprice
                ElseIf Ntype = "ท้ายบน" Then
                    Num.Item(I)(3) = CDec(Num.Item(I)(3)) + Nprice
                End If
                ' Leaves after the first match, so a later duplicate of the same number in Num is
                ' never updated.
                Exit Sub
            End If
        Next

    End Sub

    Private Sub FrmTOP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerRefresh.Enabled = False
    End Sub

    Private Sub FrmTOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_OK = False
        L3tod_KEEP.Items.Clear()
        L2UP_KEEP.Items.Clear()
        L3up_KEEP.Items.Clear()

        L3tod_KEEP.ListViewItemSorter = Nothing
        L2UP_KEEP.ListViewItemSorter = Nothing
        L3up_KEEP.ListViewItemSorter = Nothing

        IS_LOADed = False
        Lno.Items.Clear()
        L3up.Items.Clear()
        L3down.Items.Clear()
        L3tod.Items.Clear()
        L2up.Items.Clear()
        L2down.Items.Clear()
        L2tod.Items.Clear()
        LrunUp.Items.Clear()
        LrunDown.Items.Clear()

        ' Index 1 makes Sort rank by column 1 in descending order until the user picks another
        ' mode.
        ComboBox1.SelectedIndex = 1
        ButtonX1.Text = "เคลียร์(SF) หมายเลขรัน อัตโนมัติ ( " & TimeCount & " )"
        LoadSettings()
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Each list gains exactly one item per pass, so Items.Item(i) is the row just added only when
    ''' the lists start empty; a second call without clearing would attach the zero subitem to the
    ''' wrong rows. For i = 7 the three-digit lists get "007", the two-digit lists "07" and Lno "8".
    ''' </summary>
    Sub Run()
        Dim i As Integer = 0
        While 1 = 1
            Me.PanelEx1.Text = "ผลรวม : " + Format(i, "00")
            ' Only 0 to 99 exist as two-digit numbers, so the two-digit lists stop at 100 rows
            ' while the three-digit lists run on to 1000.
            If i <= 99 Then
                With Lno
                    .Items.Add(CStr(i + 1))
                End With
                With L3up
                    .Items.Add(Format(i, "000"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
                With L3down
                    .Items.Add(Format(i, "000"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
                With L3tod
                    .Items.Add(Format(i, "000"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
                With L2up
                    Dim x1 As Integer = .Items.Count
                    .Items.Add(Format(i, "00"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
                With L2down
                    Dim x2 As Integer = .Items.Count
                    .Items.Add(Format(i, "00"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
                With L2tod
                    Dim x3 As Integer = .Items.Count
                    .Items.Add(Format(i, "00"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
            Else
                With Lno
                    .Items.Add(CStr(i + 1))
                End With
                With L3up
                    .Items.Add(Format(i, "000"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
                With L3down
                    .Items.Add(Format(i, "000"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
                With L3tod
                    .Items.Add(Format(i, "000"))
                    .Items.Item(i).SubItems.Add(CStr(0))
                End With
            End If
            i += 1
            If i > 999 Then Exit While
        End While

        ' The run lists hold the ten single digits 0 to 9, each starting with a zero total.
        Dim j As Integer = 0
        While 1 = 1
            With LrunUp
                Dim x1 As Integer = .Items.Count
                .Items.Add(Format(j, "0"))
                .Items.Item(j).SubItems.Add(CStr(0))
            End With
            With LrunDown
                Dim x2 As Integer = .Items.Count
                .Items.Add(Format(j, "0"))
                .Items.Item(j).SubItems.Add(CStr(0))
            End With
            j += 1
            If j > 9 Then
                Exit While
            End If
        End While
    End Sub

    Sub LoadSettings()

        ' Only the first row of the result is read; if the table has no rows, Rows(0) throws.
        Dim ds As DataSet = connect("SELECT * FROM BetPass_key")

        Me.Keep2Up.Text = ds.Tables(0).Rows(0).Item("two_up")
        Me.Keep2Down.Text = ds.Tables(0).Rows(0).Item("two_down")
        Me.Keep3Up.Text = ds.Tables(0).Rows(0).Item("three_up")
        Me.Keep3Down.Text = ds.Tables(0).Rows(0).Item("three_down")
        Me.Keep2tod.Text = ds.Tables(0).Rows(0).Item("two_tod")
        Me.Keep3tod.Text = ds.Tables(0).Rows(0).Item("three_tod")
        Me.KeepRunUp.Text = ds.Tables(0).Rows(0).Item("run_up")
        Me.KeepRunDown.Text = ds.Tables(0).Rows(0).Item("run_down")
        ' The send boxes start from the same limits as the matching keep boxes.
        Me.ส่ง3บน.Text = ds.Tables(0).Rows(0).Item("three_up")
        Me.ส่ง3โต๊ด.Text = ds.Tables(0).Rows(0).Item("three_tod")
        Me.ส่ง2บน.Text = ds.Tables(0).Rows(0).Item("two_up")
    End Sub

    Sub Sort(ByVal LV As ListView)
        Dim colmnNum As Integer = 1
        ' Index 0 ranks by number ascending; any other index ranks by the total column descending.
        If (ComboBox1.SelectedIndex = 0) Then colmnNum = 0
        Dim clmn As ColumnHeader = LV.Columns(colmnNum)
        Dim Order As SortOrder = SortOrder.Descending
        If (ComboBox1.SelectedIndex = 0) Then Order = SortOrder.Ascending

        LV.ListViewItemSorter = New ListViewComparer(colmnNum, Order)
        LV.Sort()
    End Sub
    ''' <summary>
    ''' Always orders by column 0 ascending, whatever ComboBox1 shows.
    ''' </summary>
    Sub SortNUM(ByVal LV As ListView)

        Dim clmn As ColumnHeader = LV.Columns(0)
        Dim Order As SortOrder = SortOrder.Ascending

        LV.ListViewItemSorter = New ListViewComparer(0, Order)
        LV.Sort()
    End Sub
End Class
