' Builds and orders a set of list views of number slots and loads saved settings into text boxes.
' On load, the form copies eight values from the first row of the setting table into text boxes
' and then starts Timer1. Run fills one counter list (1 to 1000) and six number lists with 1000
' rows each, so row i holds number i, plus ten rows, one per digit, in each of two more lists.
' Every number row gets an empty second column. Sort then orders a list view descending on that
' second column.
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The settings are copied into the text boxes before Timer1 is enabled.
    ''' </summary>
    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadSettings()
        Timer1.Enabled = True
    End Sub
    Sub Run()
        Dim NoRow As Integer = 0
        Dim NoRow2down As Integer
        Dim NoRow2tod As Integer
        Dim NoRow2up As Integer
        Dim NoRow3down As Integer
        Dim NoRow3tod As Integer
        Dim NoRow3up As Integer
        Dim NoRowRunDown As Integer
        Dim NoRownRunUp As Integer

        Dim i As Integer
        ' Items(i) is the row just added only if every list is empty when Run starts. Each pass
        ' adds one row to each of the seven lists, so they stay aligned by index and end with 1000
        ' rows.
        For i = 0 To 999
            If i <= 99 Then
                With Lno
                    .Items.Add(i + 1)
                End With
                With L3up
                    ' The "000" format pads to three digits, so 7 becomes "007".
                    .Items.Add(Format(i, "000"))
                    .Items(i).SubItems.Add("")
                End With
                With L3down
                    .Items.Add(Format(i, "000"))
                    .Items(i).SubItems.Add("")
                End With
                With L3tod
                    .Items.Add(Format(i, "000"))
                    .Items(i).SubItems.Add("")
                End With

                With L2up
                    NoRow2up = .Items.Count
                    ' The "00" format pads to two digits, so 7 becomes "07".
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("")
                End With
                With L2down
                    NoRow2down = .Items.Count
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("")
                End With
                With L2tod
                    NoRow2tod = .Items.Count
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("")
                End With
            Else
                With Lno
                    .Items.Add(i + 1)
                End With
                With L3up
                    ' From 100 upward, "00" no longer changes anything, so 523 stays "523" and
                    ' these lists still show three digits.
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("")
                End With
                With L3down
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("")
                End With
                With L3tod
                    .Items.Add(Format(i, "00"))
                    .Items(i).SubItems.Add("")
                End With

                With L2up
                    NoRow2up = .Items.Count
                    ' Past 99 the two-digit lists get blank rows, which keeps their row indices
                    ' aligned with the other lists.
                    .Items.Add("")
                    .Items(i).SubItems.Add("")
                End With
                With L2down
                    NoRow2down = .Items.Count
                    .Items.Add("")
                    .Items(i).SubItems.Add("")
                End With
                With L2tod
                    NoRow2tod = .Items.Count
                    .Items.Add("")
                    .Items(i).SubItems.Add("")
                End With
            End If
        Next
        ''for run
        Dim j As Integer
        ' Ten rows, digits 0 to 9, in each of the two lists filled here.
        For j = 0 To 9
            With LrunUp
                NoRownRunUp = .Items.Count
                .Items.Add(Format(j, "0"))
                .Items(j).SubItems.Add("")
            End With
            With LrunDown
                NoRowRunDown = .Items.Count
                .Items.Add(Format(j, "0"))
                .Items(j).SubItems.Add("")
            End With
        Next
    End Sub


    Sub LoadSettings()
        ' Only the first row is read, so an empty setting table makes Rows(0) throw.
        Dim dset As DataSet = connect("select * from setting")
        Keep2Up.Text = dset.Tables(0).Rows(0)("seUp2")
        Keep2Down.Text = dset.Tables(0).Rows(0)("seDown2")
        Keep3Up.Text = dset.Tables(0).Rows(0)("seUp3")
        Keep3Down.Text = dset.Tables(0).Rows(0)("seDown3")
        Keep2tod.Text = dset.Tables(0).Rows(0)("seTod2")
        Keep3tod.Text = dset.Tables(0).Rows(0)("seTod3")
        KeepRunUp.Text = dset.Tables(0).Rows(0)("seRunUp")
        KeepRunDown.Text = dset.Tables(0).Rows(0)("seRundown")
    End Sub
    Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        ' Column 1 is the subitem that Run adds to each row, so rows are ordered by that value
        ' rather than by the number in column 0.
        Dim intListColumn As Integer = 1
        Dim ch As ColumnHeader = LV.Columns(intListColumn)
        Dim so As SortOrder = SortOrder.Descending
        LV.ListViewItemSorter = New ListViewComparer(intListColumn, so)
        LV.Sort()
    End Sub
End Class
