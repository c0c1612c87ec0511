' Run fills the form's list views with fixed row labels, each row carrying one empty subitem.
' Three-digit lists get 000 to 999, two-digit lists get 0 to 99 followed by blank rows, and the
' run lists get 0 to 9. LoadSettings reads the first row returned by connect for the TOPWIN_MNG
' table and copies its values into text controls, adding a percent sign to the PER fields. Sort
' has an empty body.
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub Run()

        ' Each pass adds exactly one row to every list in this loop, so the new row sits at index
        ' i. Items(i).SubItems.Add therefore relies on the lists starting empty; otherwise the
        ' blank subitem lands on an earlier row.
        For i = 0 To 999
            If i <= 99 Then
                Me.Lno.Items.Add(i + 1)
                ' Format "000" pads the three-digit labels to three digits: 5 becomes "005".
                Me.L3up.Items.Add(Format(i, "000"))
                Me.L3up.Items(i).SubItems.Add("")
                Me.L3down.Items.Add(Format(i, "000"))
                Me.L3down.Items(i).SubItems.Add("")
                Me.L3tod.Items.Add(Format(i, "000"))
                Me.L3tod.Items(i).SubItems.Add("")

                Dim w1 As Integer = Me.L2up.Items.Count
                ' Format "0" adds no padding, so the two-digit lists read 0 to 99, with 7 shown as
                ' "7".
                Me.L2up.Items.Add(Format(i, "0"))
                Me.L2up.Items(i).SubItems.Add("")

                Dim w2 As Integer = Me.L2down.Items.Count
                Me.L2down.Items.Add(Format(i, "0"))
                Me.L2down.Items(i).SubItems.Add("")

                Dim k As Integer = Me.L2tod.Items.Count
                Me.L2tod.Items.Add(Format(i, "0"))
                Me.L2tod.Items(i).SubItems.Add("")
            Else
                Me.Lno.Items.Add(i + 1)
                ' For i from 100 up, "00" still yields all three digits, so 250 gives "250" and
                ' these lists continue the 000 to 999 sequence.
                Me.L3up.Items.Add(Format(i, "00"))
                Me.L3up.Items(i).SubItems.Add("")
                Me.L3down.Items.Add(Format(i, "00"))
                Me.L3down.Items(i).SubItems.Add("")
                Me.L3tod.Items.Add(Format(i, "00"))
                Me.L3tod.Items(i).SubItems.Add("")

                Dim w1 As Integer = Me.L2up.Items.Count
                ' The two-digit lists get blank rows from 100 on, which keeps them at 1000 rows,
                ' in step with Lno and the three-digit lists.
                Me.L2up.Items.Add("")
                Me.L2up.Items(i).SubItems.Add("")

                Dim w2 As Integer = Me.L2down.Items.Count
                Me.L2down.Items.Add("")
                Me.L2down.Items(i).SubItems.Add("")

                Dim k As Integer = Me.L2tod.Items.Count
                Me.L2tod.Items.Add("")
                Me.L2tod.Items(i).SubItems.Add("")
            End If
        Next
        ' The run lists hold only the digits 0 to 9, one row each.
        For i = 0 To 9
            Dim I1 As Integer = Me.LrunUp.Items.Count
            Me.LrunUp.Items.Add(Format(i, "0"))
            Me.LrunUp.Items(i).SubItems.Add("")

            Dim I2 As Integer = Me.LrunDown.Items.Count
            Me.LrunDown.Items.Add(Format(i, "0"))
            Me.LrunDown.Items(i).SubItems.Add("")
        Next

    End Sub

    Sub LoadSettings()
        Dim ds As DataSet = connect("Select * From TOPWIN_MNG")
        ' Every value comes from the first row of the result, so if the query returns no rows,
        ' Rows(0) throws.
        Me.P2Up.Text = ds.Tables(0).Rows(0).Item("P2UP")
        Me.P2Down.Text = ds.Tables(0).Rows(0).Item("P2DOWN")
        Me.P3Up.Text = ds.Tables(0).Rows(0).Item("P3UP")
        Me.P3Down.Text = ds.Tables(0).Rows(0).Item("P3DOWN")
        Me.P2tod.Text = ds.Tables(0).Rows(0).Item("P2TOD")
        Me.P3tod.Text = ds.Tables(0).Rows(0).Item("P3TOD")
        Me.PrunUp.Text = ds.Tables(0).Rows(0).Item("PRUNUP")
        Me.PrunDown.Text = ds.Tables(0).Rows(0).Item("PRUNDOWN")
        ' The percentage fields get a "%" suffix, so a stored 30 shows as "30%".
        Me.PER2Up.Text = ds.Tables(0).Rows(0).Item("PER2UP") & "%"
        Me.PER2Down.Text = ds.Tables(0).Rows(0).Item("PER2DOWN") & "%"
        Me.PER3Up.Text = ds.Tables(0).Rows(0).Item("PER3UP") & "%"
        Me.PER3Down.Text = ds.Tables(0).Rows(0).Item("PER3DOWN") & "%"
        Me.PER2tod.Text = ds.Tables(0).Rows(0).Item("PER2TOD") & "%"
        Me.PER3tod.Text = ds.Tables(0).Rows(0).Item("PER3TOD") & "%"
        Me.PERrunUp.Text = ds.Tables(0).Rows(0).Item("PERrunUp") & "%"
        Me.PERrunDown.Text = ds.Tables(0).Rows(0).Item("PERrunDown") & "%"

    End Sub

    Sub Sort(ByVal LV As ListViewEx)

    End Sub

End Class
