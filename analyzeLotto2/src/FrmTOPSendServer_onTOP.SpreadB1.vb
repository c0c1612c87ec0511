' Moves the amounts of L3tod rows whose three-digit number has a repeated digit out of L3tod and
' into three-digit top numbers. Each such amount is logged in ListViewBefore and zeroed in L3tod.
' It is then written to ListViewAfter and added into L3up, either whole when all three digits are
' equal or split into thirds across the three orderings of the digits. LottoModule.เรียงเลข
' decides whether missing L3up rows get appended and which sort routine runs over the eight number
' lists at the end. SumALLonly is called last, after the moved amounts are in place.
Imports System.Data.SqlClient
Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs on the UI thread and edits the list views in place. A second run over the same data
    ''' finds the spread L3tod rows at zero and skips them.
    ''' </summary>
    Sub กระจายB1()
        PanelEx1.Text = "กำลังกระจายเลข"
        PanelEx1.Visible = True
        ' Lets PanelEx1 paint before the loop below holds the message pump for its whole run.
        System.Windows.Forms.Application.DoEvents()

        ProgressBarX1.Value = 0
        ' One progress step per L3tod row, whether or not the row gets spread.
        ProgressBarX1.Maximum = L3tod.Items.Count

        For i2 As Integer = 0 To L3tod.Items.Count - 1
            ProgressBarX1.Value += 1
            Dim bb As Boolean = False
            ' The number text has its " : บน" suffix stripped, and its first three characters are
            ' read as the three digits.
            Dim num As String = L3tod.Items(i2).SubItems(0).Text.Replace(" : บน", "")
            Dim amt As Object = L3tod.Items(i2).SubItems(1).Text

            Dim n1 As String = num.ToString.Chars(0)
            Dim n2 As String = num.ToString.Chars(1)
            Dim n3 As String = num.ToString.Chars(2)

            ' Any repeated digit qualifies, so 112, 121 and 555 are spread, while 123 is left
            ' untouched.
            If n1 = n2 Or n1 = n3 Or n2 = n3 Then
                bb = True
            End If

            ' Zero amounts are skipped, which includes rows already zeroed by an earlier run of
            ' this method.
            If CDec(amt) = 0 Then
                bb = False
            End If

            If bb = True Then
                Dim Numss As String = ""
                ' Numss always puts the single digit first and the repeated pair after it. For
                ' example, 112, 121 and 211 all give "211", and 555 gives "555" through the first
                ' branch.
                If n1 = n2 Then
                    Numss = n3 & n1 & n1
                ElseIf n1 = n3 Then
                    Numss = n2 & n1 & n1
                ElseIf n2 = n3 Then
                    Numss = n1 & n2 & n2
                End If


                ' Static keeps one Random across calls. Channels of 200 to 255 give a pale shade,
                ' and the same shade tags the ListViewBefore row and its ListViewAfter rows so
                ' they can be matched by eye.
                Static cr As New Random
                Dim cl As Color
                cl = Color.FromArgb(cr.Next(200, 256), cr.Next(200, 256), cr.Next(200, 256))

                With ListViewBefore
                    .Items.Add(" : บน")
                    .Items(.Items.Count - 1).SubItems.Add(num)
                    .Items(.Items.Count - 1).SubItems.Add(amt)
                    .Items(.Items.Count - 1).BackColor = cl
                End With

                ' Subtracts the row's own amount, so the L3tod cell becomes 0 and the white text
                ' marks it as spent.
                L3tod.Items(i2).SubItems(1).Text = CDec(L3tod.Items(i2).SubItems(1).Text) - amt

                L3tod.Items(i2).ForeColor = Color.White


                ' With three equal digits only one ordering exists, so the whole amount goes to a
                ' single row.
                If n1 = n2 And n2 = n3 Then
                    'หน้าบน
                    With ListViewAfter
                        .Items.Add(" : บน")
                        .Items(.Items.Count - 1).SubItems.Add(Numss(0) & Numss(1) & Numss(2))
                        .Items(.Items.Count - 1).SubItems.Add(amt)
                        .Items(.Items.Count - 1).BackColor = cl
                    End With
                Else

                    'หน้าบน
                    With ListViewAfter
                        .Items.Add(" : บน")
                        .Items(.Items.Count - 1).SubItems.Add(Numss(0) & Numss(1) & Numss(2))
                        ' Each third is rounded separately, so the shares need not add back to
                        ' amt. For example, 100 gives 33 three times, for 99, and 200 gives 67
                        ' three times, for 201.
                        .Items(.Items.Count - 1).SubItems.Add(Math.Round(amt / 3))
                        .Items(.Items.Count - 1).BackColor = cl
                    End With

                    'หน้าล่าง
                    With ListViewAfter
                        .Items.Add(" : บน")
                        ' Starting from Numss "211", the three rows are "211", "121" and "112",
                        ' which covers every arrangement of those digits.
                        .Items(.Items.Count - 1).SubItems.Add(Numss(1) & Numss(0) & Numss(2))
                        .Items(.Items.Count - 1).SubItems.Add(Math.Round(amt / 3))
                        .Items(.Items.Count - 1).BackColor = cl
                    End With

                    'ตัวโต๊ด
                    With ListViewAfter
                        .Items.Add(" : บน")
                        .Items(.Items.Count - 1).SubItems.Add(Numss(2) & Numss(1) & Numss(0))
                        .Items(.Items.Count - 1).SubItems.Add(Math.Round(amt / 3))
                        .Items(.Items.Count - 1).BackColor = cl
                    End With
                End If

                ' With the flag set, only the first matching L3up row takes the share, and a
                ' number without a row is added with the " : บน" suffix so later lookups, which
                ' strip it, still find it.
                If LottoModule.เรียงเลข = True Then

                    ' The L3up updates mirror the ListViewAfter rows: the whole amount for a
                    ' triple, or one rounded third per ordering.
                    If n1 = n2 And n2 = n3 Then
                        Dim found_it As Boolean = False
                        found_it = False
                        For Item_i As Integer = 0 To L3up.Items.Count - 1
                            If L3up.Items(Item_i).SubItems(0).Text.Replace(" : บน", "") = Numss(0) & Numss(1) & Numss(2) Then
                                found_it = True
                                L3up.Items(Item_i).SubItems(1).Text = CDec(L3up.Items(Item_i).SubItems(1).Text) + amt
                                L3up.Items(Item_i).ForeColor = Color.Yellow
                                Exit For
                            End If
                        Next
                        If found_it = False Then
                            ' The suffix is appended so this row reads like the other L3up rows.
                            L3up.Items.Add(Numss(0) & Numss(1) & Numss(2) & " : บน")
                            L3up.Items(L3up.Items.Count - 1).SubItems.Add(amt)
                            L3up.Items(L3up.Items.Count - 1).ForeColor = Color.Yellow
                        End If
                    Else
                        Dim found_it As Boolean = False
                        found_it = False
                        For Item_i As Integer = 0 To L3up.Items.Count - 1
                            If L3up.Items(Item_i).SubItems(0).Text.Replace(" : บน", "") = Numss(0) & Numss(1) & Numss(2) Then
                                found_it = True
                                L3up.Items(Item_i).SubItems(1).Text = CDec(L3up.Items(Item_i).SubItems(1).Text) + Math.Round(amt / 3)
                                L3up.Items(Item_i).ForeColor = Color.Yellow
                                Exit For
                            End If
                        Next
                        If found_it = False Then
                            L3up.Items.Add(Numss(0) & Numss(1) & Numss(2) & " : บน")
                            L3up.Items(L3up.Items.Count - 1).SubItems.Add(Math.Round(amt / 3))
                            L3up.Items(L3up.Items.Count - 1).ForeColor = Color.Yellow
                        End If


                        ' found_it is reset before each ordering's search, so one ordering's match
                        ' does not stop another ordering from being appended.
                        found_it = False
                        For Item_i As Integer = 0 To L3up.Items.Count - 1
                            If L3up.Items(Item_i).SubItems(0).Text.Replace(" : บน", "") = Numss(1) & Numss(0) & Numss(2) Then
                                found_it = True
                                L3up.Items(Item_i).SubItems(1).Text = CDec(L3up.Items(Item_i).SubItems(1).Text) + Math.Round(amt / 3)
                                L3up.Items(Item_i).ForeColor = Color.Yellow
                                Exit For
                            End If
                        Next
                        If found_it = False Then
                            L3up.Items.Add(Numss(1) & Numss(0) & Numss(2) & " : บน")
                            L3up.Items(L3up.Items.Count - 1).SubItems.Add(Math.Round(amt / 3))
                            L3up.Items(L3up.Items.Count - 1).ForeColor = Color.Yellow
                        End If


                        found_it = False
                        For Item_i As Integer = 0 To L3up.Items.Count - 1
                            If L3up.Items(Item_i).SubItems(0).Text.Replace(" : บน", "") = Numss(2) & Numss(1) & Numss(0) Then
                                found_it = True
                                L3up.Items(Item_i).SubItems(1).Text = CDec(L3up.Items(Item_i).SubItems(1).Text) + Math.Round(amt / 3)
                                L3up.Items(Item_i).ForeColor = Color.Yellow
                                Exit For
                            End If
                        Next
                        If found_it = False Then
                            L3up.Items.Add(Numss(2) & Numss(1) & Numss(0) & " : บน")
                            L3up.Items(L3up.Items.Count - 1).SubItems.Add(Math.Round(amt / 3))
                            L3up.Items(L3up.Items.Count - 1).ForeColor = Color.Yellow
                        End If

                    End If
                Else
                    ' Without the flag, every matching L3up row is increased and nothing is
                    ' appended. A number absent from L3up therefore gets its share only in
                    ' ListViewAfter.
                    If n1 = n2 And n2 = n3 Then
                        For Item_i As Integer = 0 To L3up.Items.Count - 1
                            If L3up.Items(Item_i).SubItems(0).Text.Replace(" : บน", "") = Numss(0) & Numss(1) & Numss(2) Then
                                L3up.Items(Item_i).SubItems(1).Text = CDec(L3up.Items(Item_i).SubItems(1).Text) + amt
                                L3up.Items(Item_i).ForeColor = Color.Yellow
                            End If
                        Next
                    Else
                        For Item_i As Integer = 0 To L3up.Items.Count - 1
                            ' Each ordering is a different string, so one row can match at most
                            ' one branch of this ElseIf chain.
                            If L3up.Items(Item_i).SubItems(0).Text.Replace(" : บน", "") = Numss(0) & Numss(1) & Numss(2) Then
                                L3up.Items(Item_i).SubItems(1).Text = CDec(L3up.Items(Item_i).SubItems(1).Text) + Math.Round(amt / 3)
                                L3up.Items(Item_i).ForeColor = Color.Yellow
                            ElseIf L3up.Items(Item_i).SubItems(0).Text.Replace(" : บน", "") = Numss(1) & Numss(0) & Numss(2) Then
                                L3up.Items(Item_i).SubItems(1).Text = CDec(L3up.Items(Item_i).SubItems(1).Text) + Math.Round(amt / 3)
                                L3up.Items(Item_i).ForeColor = Color.Yellow
                            ElseIf L3up.Items(Item_i).SubItems(0).Text.Replace(" : บน", "") = Numss(2) & Numss(1) & Numss(0) Then
                                L3up.Items(Item_i).SubItems(1).Text = CDec(L3up.Items(Item_i).SubItems(1).Text) + Math.Round(amt / 3)
                                L3up.Items(Item_i).ForeColor = Color.Yellow
                            End If
                        Next
                    End If
                End If
            End If
        Next

        ' The same flag that allowed appending also picks Sort_NUM over Sort for all eight lists,
        ' so appended L3up rows fall into order.
        If LottoModule.เรียงเลข = True Then
            Sort_NUM(Me.L2up)
            Sort_NUM(Me.L2down)
            Sort_NUM(Me.L3up)
            Sort_NUM(Me.L3down)

            Sort_NUM(Me.L2tod)
            Sort_NUM(Me.L3tod)

            Sort_NUM(Me.LrunUp)
            Sort_NUM(Me.LrunDown)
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
        ' Totals are recomputed only after every L3tod row has been moved and the lists have been
        ' sorted.
        SumALLonly()

        ' Hides the progress panel that was shown at the start.
        PanelEx1.Visible = False
    End Sub
End Class
