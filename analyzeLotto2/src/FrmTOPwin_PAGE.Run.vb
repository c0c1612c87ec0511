' Builds the number tables for a lottery-number window and loads its settings. Run fills list
' views with one row per number: 1000 rows ("000" to "999") in the three-digit lists, and 100
' numbered rows plus blank padding rows in the two-digit lists. The two run lists get the digits 0
' to 9. Every count column starts at "0". LoadSettings copies one settings row from the
' setting_win table into the Keep text boxes.
Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub Run()
        Dim i As Integer = 0
        Dim L2upindex, L2downindex, L2todindex, L3upindex, L3downindex, L3todindex, LrunUpindex, LrunDownindex As Integer

        ' Items(i) points at the row just added only if each list starts empty, so Run expects
        ' empty lists and a second call would add sub-items to earlier rows.
        For i = 0 To 999
            ' For example, i=7 adds "007" to the three-digit lists and "07" to the two-digit
            ' lists.
            If i <= 99 Then

                ' Lno numbers rows from 1 to 1000, one above the 0-based number shown in the same
                ' row.
                Me.Lno.Items.Add(i + 1)

                Me.L3up.Items.Add(Format(i, "000"))
                Me.L3up.Items(i).SubItems.Add("0")

                Me.L3down.Items.Add(Format(i, "000"))
                Me.L3down.Items(i).SubItems.Add("0")

                Me.L3tod.Items.Add(Format(i, "000"))
                Me.L3tod.Items(i).SubItems.Add("0")

                L2upindex = Me.L2up.Items.Count
                Me.L2up.Items.Add(Format(i, "00"))
                Me.L2up.Items(i).SubItems.Add("0")

                L2downindex = Me.L2down.Items.Count
                Me.L2down.Items.Add(Format(i, "00"))
                Me.L2down.Items(i).SubItems.Add("0")

                L2todindex = Me.L2tod.Items.Count
                Me.L2tod.Items.Add(Format(i, "00"))
                Me.L2tod.Items(i).SubItems.Add("0")

            Else

                Me.Lno.Items.Add(i + 1)

                Me.L3up.Items.Add(Format(i, "000"))
                Me.L3up.Items(i).SubItems.Add("0")

                Me.L3down.Items.Add(Format(i, "000"))
                Me.L3down.Items(i).SubItems.Add("0")

                Me.L3tod.Items.Add(Format(i, "000"))
                Me.L3tod.Items(i).SubItems.Add("0")

                L2upindex = Me.L2up.Items.Count
                ' From i=100 on, the two-digit lists get blank rows with blank counts, which keeps
                ' every list at 1000 rows so that row i lines up across lists.
                Me.L2up.Items.Add("")
                Me.L2up.Items(i).SubItems.Add("")

                L2downindex = Me.L2down.Items.Count
                Me.L2down.Items.Add("")
                Me.L2down.Items(i).SubItems.Add("")

                L2todindex = Me.L2tod.Items.Count
                Me.L2tod.Items.Add("")
                Me.L2tod.Items(i).SubItems.Add("")

            End If


        Next

        Dim k As Integer = 0

        ' Each run list holds the single digits 0 to 9, each with a count of "0".
        For k = 0 To 9

            LrunUpindex = Me.LrunUp.Items.Count
            Me.LrunUp.Items.Add(Format(k, "0"))
            Me.LrunUp.Items(k).SubItems.Add("0")

            LrunDownindex = Me.LrunDown.Items.Count
            Me.LrunDown.Items.Add(Format(k, "0"))
            Me.LrunDown.Items(k).SubItems.Add("0")
        Next


    End Sub

    Public Sub LoadSettings()
        Dim dwin As DataSet

        ' Only the first row of the first table is read, and an empty result makes Rows(0) throw.
        dwin = connect("select * from setting_win")

        Me.Keep2Up.Text = dwin.Tables(0).Rows(0).Item("keep2up")
        Me.Keep2Down.Text = dwin.Tables(0).Rows(0).Item("keep2down")
        Me.Keep3Up.Text = dwin.Tables(0).Rows(0).Item("keep3up")
        Me.Keep3Down.Text = dwin.Tables(0).Rows(0).Item("keep3down")
        ' The tod boxes read the columns win2tod and win3tod, not names starting with keep.
        Me.Keep2tod.Text = dwin.Tables(0).Rows(0).Item("win2tod")
        Me.Keep3tod.Text = dwin.Tables(0).Rows(0).Item("win3tod")
        Me.KeepRunUp.Text = dwin.Tables(0).Rows(0).Item("runup")
        Me.KeepRunDown.Text = dwin.Tables(0).Rows(0).Item("rundown")

    End Sub

    Public Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)

    End Sub
End Class
