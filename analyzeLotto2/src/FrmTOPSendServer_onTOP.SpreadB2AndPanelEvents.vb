' Finds three-digit entries in L3up whose six digit orderings all carry an amount, moves the
' smallest whole amount they share into one L3tod entry, and records before-and-after rows for
' review. กระจายB2 groups L3up rows by their sorted digits in a local ArrayList. For each complete
' group it writes six ListViewBefore rows and one ListViewAfter row under one random background
' colour, lowers the L3up amounts and credits L3tod. It then re-sorts eight lists and calls
' SumALLonly. ListViewBefore_SelectedIndexChanged uses that shared colour to find the matching
' ListViewAfter row, and a click on TextBoxX13 shows or hides both lists together.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Column 0 of L3up and L3tod holds the digits, possibly with dashes, and column 1 holds the
    ''' amount. PanelEx1 and ProgressBarX1 show progress while the rows are grouped.
    ''' </summary>
    Public Sub กระจายB2()

        PanelEx1.Text = "กำลังกระจายอาเภอ"
        PanelEx1.Visible = True
        ' DoEvents lets the panel paint before the loop, which otherwise holds the UI thread until
        ' it ends.
        Application.DoEvents()

        Dim arl3up As New ArrayList
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = L3up.Items.Count
        For i As Integer = 0 To L3up.Items.Count - 1
            ProgressBarX1.Value += 1
            Try
                ' Rows whose amount is zero are skipped. A non-numeric amount, or a number shorter
                ' than three digits, throws; the message is shown and the loop goes on with the
                ' next row.
                If Not CDec(L3up.Items(i).SubItems(1).Text) = 0 Then
                    Dim number As String
                    Dim guess As String
                    ' Removing the dashes makes "1-2-3" and "123" the same ordering.
                    number = L3up.Items(i).SubItems(0).Text.Replace("-", "")
                    guess = L3up.Items(i).SubItems(1).Text

                    Dim num1 As String
                    Dim num2 As String
                    Dim num3 As String


                    num1 = number(0).ToString
                    num2 = number(1).ToString
                    num3 = number(2).ToString


                    Dim numOnly As String
                    Dim numSig As String
                    Dim numMaxSig As String
                    numMaxSig = ""
                    numOnly = ""
                    numSig = ""
                    ' A number with a repeated digit has fewer than six distinct orderings, so it
                    ' jumps to label 1 and is never grouped.
                    If num1 = num2 Or num1 = num3 Or num2 = num3 Then GoTo 1
                    numMaxSig = Math.Max(CInt(num1), CInt(num2))
                    numMaxSig = Math.Max(CInt(numMaxSig), CInt(num3))

                    numOnly = Math.Min(CInt(num1), CInt(num2))
                    numOnly = Math.Min(CInt(numOnly), CInt(num3))

                    ' Removing the smallest and largest digit leaves the middle one. For example,
                    ' "312" gives a maximum of 3 and a minimum of 1, "312" becomes "2", and the
                    ' key is "123".
                    numSig = number.Replace(numOnly, "").Replace(numMaxSig, "")

                    number = numOnly & numSig & numMaxSig
                    Dim index As Integer = -1
                    For i2 As Integer = 0 To arl3up.Count - 1
                        ' This is a linear search of the groups by sorted-digit key, so every
                        ' ordering of the same digits lands in one entry.
                        If arl3up(i2)(0) = number Then
                            index = i2
                            Exit For
                        End If
                    Next

                    If Not index = -1 Then
                        ' Keeping the smallest amount gives the most that can be taken from every
                        ' ordering without any of them going below zero. A repeated ordering still
                        ' lowers this minimum even though it is not counted again.
                        arl3up(index)(1) = Math.Min(CDec(arl3up(index)(1)), CDec(guess))
                        ' The commas around each ordering stop "123" from matching inside a longer
                        ' run, so each distinct ordering is counted once. The count reaches 6 only
                        ' when all orderings are present.
                        If Not CStr(arl3up(index)(3)).Contains("," & num1 & num2 & num3 & ",") Then
                            arl3up(index)(2) = CInt(arl3up(index)(2)) + 1
                            arl3up(index)(3) = CStr(arl3up(index)(3)) & num1 & num2 & num3 & ","
                        End If
                    Else
                        ' The array has four slots: key, smallest amount, count of distinct
                        ' orderings, and the orderings seen.
                        Dim arrAdd(3) As String
                        arrAdd(0) = number
                        arrAdd(1) = CDec(guess)
                        arrAdd(2) = 1
                        arrAdd(3) = "," & num1 & num2 & num3 & ","
                        arl3up.Add(arrAdd)
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
1:
        Next

        Dim envet As New Random
        For i As Integer = 0 To arl3up.Count - 1
            ' Only groups that have all six orderings and a positive shared amount are moved.
            If CInt(arl3up(i)(2)) = 6 And CDec(arl3up(i)(1)) > 0 Then

                ' Components of 200–255 keep the background light. The colour is the only link
                ' between a group's ListViewBefore rows and its ListViewAfter row.
                Dim random As Color = Color.FromArgb(envet.Next(200, 256), envet.Next(200, 256), envet.Next(200, 256))

                Dim n1 As String = arl3up(i)(0).ToString()(0)
                Dim n2 As String = arl3up(i)(0).ToString()(1)
                Dim n3 As String = arl3up(i)(0).ToString()(2)
                ' Flooring drops fractions; for example, 20.5 becomes 20. Ceiling on the floored
                ' value later returns that same whole number.
                Dim guess As Decimal = Math.Floor(CDec(arl3up(i)(1)))
                ' back up
                With ListViewBefore
                    .Items.Add("*")
                    .Items(.Items.Count - 1).SubItems.Add(n1 & n2 & n3)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(guess))
                    .Items(.Items.Count - 1).BackColor = random
                End With

                With ListViewBefore
                    .Items.Add("*")
                    .Items(.Items.Count - 1).SubItems.Add(n1 & n3 & n2)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(guess))
                    .Items(.Items.Count - 1).BackColor = random
                End With

                With ListViewBefore
                    .Items.Add("*")
                    .Items(.Items.Count - 1).SubItems.Add(n2 & n1 & n3)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(guess))
                    .Items(.Items.Count - 1).BackColor = random
                End With

                With ListViewBefore
                    .Items.Add("*")
                    .Items(.Items.Count - 1).SubItems.Add(n2 & n3 & n1)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(guess))
                    .Items(.Items.Count - 1).BackColor = random
                End With

                With ListViewBefore
                    .Items.Add("*")
                    .Items(.Items.Count - 1).SubItems.Add(n3 & n1 & n2)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(guess))
                    .Items(.Items.Count - 1).BackColor = random
                End With

                With ListViewBefore
                    .Items.Add("*")
                    .Items(.Items.Count - 1).SubItems.Add(n3 & n2 & n1)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(guess))
                    .Items(.Items.Count - 1).BackColor = random
                End With

                ' Every L3up row that matches one of the six orderings is reduced. If one ordering
                ' appears in more than one row, each of those rows loses the amount. Example:
                ' amounts 50, 30, 40, 20, 25 and 60 with a minimum of 20 become 30, 10, 20, 0, 5
                ' and 40.
                For i2 As Integer = 0 To L3up.Items.Count - 1

                    If L3up.Items(i2).SubItems(0).Text.Replace("-", "") = n1 & n2 & n3 Then
                        L3up.Items(i2).SubItems(1).Text = CDec(L3up.Items(i2).SubItems(1).Text) - Math.Ceiling(guess)
                        L3up.Items(i2).ForeColor = System.Drawing.Color.White
                    ElseIf L3up.Items(i2).SubItems(0).Text.Replace("-", "") = n1 & n3 & n2 Then
                        L3up.Items(i2).SubItems(1).Text = CDec(L3up.Items(i2).SubItems(1).Text) - Math.Ceiling(guess)
                        L3up.Items(i2).ForeColor = System.Drawing.Color.White
                    ElseIf L3up.Items(i2).SubItems(0).Text.Replace("-", "") = n2 & n1 & n3 Then
                        L3up.Items(i2).SubItems(1).Text = CDec(L3up.Items(i2).SubItems(1).Text) - Math.Ceiling(guess)
                        L3up.Items(i2).ForeColor = System.Drawing.Color.White
                    ElseIf L3up.Items(i2).SubItems(0).Text.Replace("-", "") = n2 & n3 & n1 Then
                        L3up.Items(i2).SubItems(1).Text = CDec(L3up.Items(i2).SubItems(1).Text) - Math.Ceiling(guess)
                        L3up.Items(i2).ForeColor = System.Drawing.Color.White
                    ElseIf L3up.Items(i2).SubItems(0).Text.Replace("-", "") = n3 & n1 & n2 Then
                        L3up.Items(i2).SubItems(1).Text = CDec(L3up.Items(i2).SubItems(1).Text) - Math.Ceiling(guess)
                        L3up.Items(i2).ForeColor = System.Drawing.Color.White
                    ElseIf L3up.Items(i2).SubItems(0).Text.Replace("-", "") = n3 & n2 & n1 Then
                        L3up.Items(i2).SubItems(1).Text = CDec(L3up.Items(i2).SubItems(1).Text) - Math.Ceiling(guess)
                        L3up.Items(i2).ForeColor = System.Drawing.Color.White
                    End If

                Next

                With ListViewAfter
                    .Items.Add("")

                    .Items(.Items.Count - 1).SubItems.Add(arl3up(i)(0))
                    ' The shared amount times six is the total taken from the six orderings; for
                    ' example, 20 × 6 = 120.
                    .Items(.Items.Count - 1).SubItems.Add(guess * 6)
                    .Items(.Items.Count - 1).BackColor = random
                End With


                ' With เรียงเลข set, a missing L3tod row is created. Without it, only an existing
                ' row is credited, and if none matches, the amount goes to no L3tod row.
                If เรียงเลข Then

                    Dim checkFound As Boolean = False

                    checkFound = False
                    For i2 As Integer = 0 To L3tod.Items.Count - 1
                        If L3tod.Items(i2).SubItems(0).Text.Replace("-", "") = arl3up(i)(0) Then
                            checkFound = True
                            L3tod.Items(i2).SubItems(1).Text = CDec(L3tod.Items(i2).SubItems(1).Text) + (guess * 6)
                            L3tod.Items(i2).ForeColor = System.Drawing.Color.Yellow
                            Exit For
                        End If
                    Next


                    If checkFound = False Then
                        ' The new row's key gets a trailing dash. Lookups strip dashes, so later
                        ' passes still match it.
                        L3tod.Items.Add(arl3up(i)(0) & "-")
                        L3tod.Items(L3tod.Items.Count - 1).SubItems.Add(guess * 6)
                        L3tod.Items(L3tod.Items.Count - 1).ForeColor = System.Drawing.Color.Yellow
                    End If

                Else
                    For i2 As Integer = 0 To L3tod.Items.Count - 1
                        If L3tod.Items(i2).SubItems(0).Text.Replace("-", "") = arl3up(i)(0) Then
                            L3tod.Items(i2).SubItems(1).Text = CDec(L3tod.Items(i2).SubItems(1).Text) + (guess * 6)
                            L3tod.Items(i2).ForeColor = System.Drawing.Color.Yellow
                            Exit For
                        End If
                    Next

                End If
            End If
        Next
        ' All eight lists are re-sorted after amounts change and rows are added. SumALLonly runs
        ' after the sort so its totals include the moved amounts.
        If เรียงเลข Then
            Sort_NUM(L2up)
            Sort_NUM(L2down)
            Sort_NUM(L3up)
            Sort_NUM(L3down)
            Sort_NUM(L2tod)
            Sort_NUM(L3tod)
            Sort_NUM(LrunUp)
            Sort_NUM(LrunDown)
        Else
            Sort(L2up)
            Sort(L2down)
            Sort(L3up)
            Sort(L3down)
            Sort(L2tod)
            Sort(L3tod)
            Sort(LrunUp)
            Sort(LrunDown)
        End If
        SumALLonly()
        PanelEx1.Visible = False
    End Sub



    ''' <summary>
    ''' This handler is empty, so text changes in TextBoxX12 do nothing here.
    ''' </summary>
    Private Sub TextBoxX12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX12.TextChanged

    End Sub

    Private Sub ListViewBefore_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewBefore.SelectedIndexChanged
        Try
            For i As Integer = 0 To ListViewAfter.Items.Count - 1
                ' When the selection becomes empty, SelectedItems(0) throws, and the outer Try
                ' ignores it. The first ListViewAfter row with the same colour is the one brought
                ' into view.
                If ListViewAfter.Items(i).BackColor = ListViewBefore.SelectedItems(0).BackColor Then
                    ListViewAfter.EnsureVisible(i)
                    Try
                        ' Scrolling six rows further shows the rows after the match. Near the end
                        ' of the list the index is out of range, and that error is ignored.
                        ListViewAfter.EnsureVisible(i + 6)
                    Catch ex As Exception

                    End Try
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBoxX13_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX13.MouseClick
        ' ListViewAfter's visibility alone decides the toggle, so both lists switch together.
        If ListViewAfter.Visible = True Then
            ListViewAfter.Visible = False
            ListViewBefore.Visible = False
        Else
            ListViewAfter.Visible = True
            ListViewBefore.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' This handler is empty, so text changes in TextBoxX13 do nothing here.
    ''' </summary>
    Private Sub TextBoxX13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX13.TextChanged

    End Sub

    ''' <summary>
    ''' This handler is empty, so clicking the progress panel does nothing.
    ''' </summary>
    Private Sub PanelEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx1.Click

    End Sub

    Private Sub PanelEx1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelEx1.VisibleChanged
        ' The bar goes back to zero each time the panel appears, so a new run starts from an empty
        ' bar.
        If PanelEx1.Visible = True Then
            ProgressBarX1.Value = 0
        End If
    End Sub

End Class
