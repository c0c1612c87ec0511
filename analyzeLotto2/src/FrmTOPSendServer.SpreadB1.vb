' Spreads each three-digit tod entry that has a repeated digit across its distinct arrangements in
' the straight three-digit list. Each qualifying row of L3tod is logged in ListViewBefore and its
' amount is zeroed. Its arrangements and their shares are logged in ListViewAfter under the same
' random colour, and the shares are added into L3up. The flag เรียงเลข decides whether missing
' arrangements are added to L3up and which sort routine runs over the eight lists before
' SumALLonly is called.
Imports System.Net.Sockets
Imports analyze_Lotto2.LottoModule


Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads and writes ListView items directly, so it must run on the UI thread. A row whose
    ''' amount text is not numeric makes CDec throw, and a number shorter than three characters
    ''' makes Chars throw.
    ''' </summary>
    Sub กระจายB1()
        PanelEx1.Text = "กำลังกระจาย"
        PanelEx1.Visible = True
        ' DoEvents lets the progress panel paint before the loop keeps the UI thread busy.
        Application.DoEvents()
        ProgressBarX1.Value = 0
        ' The bar moves forward once per row, so it reaches Maximum exactly when the loop
        ' finishes.
        ProgressBarX1.Maximum = L3tod.Items.Count

        For i = 0 To L3tod.Items.Count - 1
            ProgressBarX1.Value += 1
            Dim passs As Boolean = False
            ' The "(รับ)" marker is stripped so that a row added by this spreading still compares
            ' as a bare three-digit number.
            Dim number As String = L3tod.Items(i).SubItems(0).Text.Replace("(รับ)", "")
            Dim sdfsdf As Object = L3tod.Items(i).SubItems(1).Text
            Dim A, B, C As String
            A = number.ToString.Chars(0)
            B = number.ToString.Chars(1)
            C = number.ToString.Chars(2)

            ' Only numbers with at least one repeated digit are spread. For example, 123 is
            ' skipped, while 112 and 111 qualify.
            If A = B Or A = C Or B = C Then
                passs = True
            End If
            ' A zero amount cancels the spread. Because each spread row is zeroed below, running
            ' this method again skips rows that were already spread.
            If CDec(sdfsdf) = 0 Then passs = False

            If passs Then

                ' Builds a canonical form with the single digit first and the repeated digit twice
                ' after it, so 112, 121 and 211 all give "211". For a triple such as 555, the
                ' first branch gives "555".
                Dim Replace As String = ""
                If A = B Then
                    Replace = C & A & A
                ElseIf A = C Then
                    Replace = B & A & A
                ElseIf B = C Then
                    Replace = A & B & B
                End If

                ' Static keeps one Random for the life of the form, so repeated calls do not
                ' reseed it and repeat colours.
                Static randcolor As New Random
                ' Each channel is drawn from 200 to 255, which gives a pale colour that ties the
                ' Before row to its After rows as one group.
                Dim ch As Color = Color.FromArgb(randcolor.Next(200, 256), randcolor.Next(200, 256), randcolor.Next(200, 256))
                With ListViewBefore
                    .Items.Add("(")
                    .Items(.Items.Count - 1).SubItems.Add(number)
                    .Items(.Items.Count - 1).SubItems.Add(sdfsdf)
                    .Items(.Items.Count - 1).BackColor = ch
                End With

                ' The amount is subtracted from its own text, so the tod amount becomes 0, and the
                ' white fore colour marks the row as spread.
                L3tod.Items(i).SubItems(1).Text = CDec(L3tod.Items(i).SubItems(1).Text) - sdfsdf
                L3tod.Items(i).ForeColor = Color.White
                ' A triple has only one arrangement, so it receives the whole amount in a single
                ' row.
                If A = B And B = C Then
                    With ListViewAfter
                        .Items.Add("(")
                        ' Replace is a local String here, so Replace(0) reads its first character
                        ' rather than calling String.Replace.
                        .Items(.Items.Count - 1).SubItems.Add(Replace(0) & Replace(1) & Replace(2))
                        .Items(.Items.Count - 1).SubItems.Add(sdfsdf)
                        .Items(.Items.Count - 1).BackColor = ch
                    End With
                Else
                    ' The three rows are xyy, yxy and yyx. With "211" and an amount of 100 they
                    ' are 211, 121 and 112, each getting Math.Round(100/3) = 33, so the shares
                    ' total 99. With an amount of 50 each share is 17, totalling 51.
                    With ListViewAfter
                        .Items.Add("(")
                        .Items(.Items.Count - 1).SubItems.Add(Replace(0) & Replace(1) & Replace(2))
                        .Items(.Items.Count - 1).SubItems.Add(Math.Round(sdfsdf / 3))
                        .Items(.Items.Count - 1).BackColor = ch
                    End With

                    With ListViewAfter
                        .Items.Add("(")
                        .Items(.Items.Count - 1).SubItems.Add(Replace(1) & Replace(0) & Replace(2))
                        .Items(.Items.Count - 1).SubItems.Add(Math.Round(sdfsdf / 3))
                        .Items(.Items.Count - 1).BackColor = ch
                    End With
                    With ListViewAfter
                        .Items.Add("(")
                        .Items(.Items.Count - 1).SubItems.Add(Replace(2) & Replace(1) & Replace(0))
                        .Items(.Items.Count - 1).SubItems.Add(Math.Round(sdfsdf / 3))
                        .Items(.Items.Count - 1).BackColor = ch
                    End With
                End If


                ' In this mode each arrangement is looked up in L3up. An arrangement that is not
                ' found is added with the "(รับ)" marker.
                If เรียงเลข Then
                    If A = B And B = C Then

                        ' The search stops at the first row whose bare number matches, so the
                        ' amount is added only once even if L3up holds duplicates. JK stays False
                        ' only when no row matches.
                        Dim JK As Boolean = False
                        JK = False
                        For rr = 0 To L3up.Items.Count - 1
                            If L3up.Items(rr).SubItems(0).Text.Replace("(รับ)", "") = Replace(0) & Replace(1) & Replace(2) Then
                                JK = True
                                L3up.Items(rr).SubItems(1).Text = CDec(L3up.Items(rr).SubItems(1).Text) + sdfsdf
                                L3up.Items(rr).ForeColor = Color.Yellow
                                Exit For
                            End If
                        Next
                        If JK = False Then
                            ' The new row carries the "(รับ)" marker, which later lookups strip
                            ' before comparing.
                            L3up.Items.Add(Replace(0) & Replace(1) & Replace(2) & "(รับ)")
                            L3up.Items(L3up.Items.Count - 1).SubItems.Add(sdfsdf)
                            L3up.Items(L3up.Items.Count - 1).ForeColor = Color.Yellow
                        End If

                    Else
                        Dim PP As Boolean = False
                        PP = False
                        ' Each of the three arrangement searches scans all of L3up, including rows
                        ' appended by an earlier search in the same pass.
                        For pp1 = 0 To L3up.Items.Count - 1
                            If L3up.Items(pp1).SubItems(0).Text.Replace("(รับ)", "") = Replace(0) & Replace(1) & Replace(2) Then
                                PP = True
                                L3up.Items(pp1).SubItems(1).Text = CDec(L3up.Items(pp1).SubItems(1).Text) + Math.Round(sdfsdf / 3)
                                L3up.Items(pp1).ForeColor = Color.Yellow
                                Exit For
                            End If
                        Next
                        If PP = False Then
                            L3up.Items.Add(Replace(0) & Replace(1) & Replace(2) & "(รับ)")
                            L3up.Items(L3up.Items.Count - 1).SubItems.Add(Math.Round(sdfsdf / 3))
                            L3up.Items(L3up.Items.Count - 1).ForeColor = Color.Yellow
                        End If


                        ' PP is reset so that the second arrangement is judged only by its own
                        ' search.
                        PP = False
                        For pp2 = 0 To L3up.Items.Count - 1
                            If L3up.Items(pp2).SubItems(0).Text.Replace("(รับ)", "") = Replace(1) & Replace(0) & Replace(2) Then
                                PP = True
                                L3up.Items(pp2).SubItems(1).Text = CDec(L3up.Items(pp2).SubItems(1).Text) + Math.Round(sdfsdf / 3)
                                L3up.Items(pp2).ForeColor = Color.Yellow
                                Exit For
                            End If
                        Next
                        If PP = False Then
                            L3up.Items.Add(Replace(1) & Replace(0) & Replace(2) & "(รับ)")
                            L3up.Items(L3up.Items.Count - 1).SubItems.Add(Math.Round(sdfsdf / 3))
                            L3up.Items(L3up.Items.Count - 1).ForeColor = Color.Yellow
                        End If


                        PP = False
                        For pp3 = 0 To L3up.Items.Count - 1
                            If L3up.Items(pp3).SubItems(0).Text.Replace("(รับ)", "") = Replace(2) & Replace(1) & Replace(0) Then
                                PP = True
                                L3up.Items(pp3).SubItems(1).Text = CDec(L3up.Items(pp3).SubItems(1).Text) + Math.Round(sdfsdf / 3)
                                L3up.Items(pp3).ForeColor = Color.Yellow
                                Exit For
                            End If
                        Next
                        If PP = False Then
                            L3up.Items.Add(Replace(2) & Replace(1) & Replace(0) & "(รับ)")
                            L3up.Items(L3up.Items.Count - 1).SubItems.Add(Math.Round(sdfsdf / 3))
                            L3up.Items(L3up.Items.Count - 1).ForeColor = Color.Yellow
                        End If
                    End If
                Else
                    ' Without เรียงเลข, existing rows are only updated, and arrangements missing
                    ' from L3up receive nothing here. With no Exit For, every matching row,
                    ' duplicates included, receives the amount.
                    If A = B And B = C Then
                        For rr = 0 To L3up.Items.Count - 1
                            If L3up.Items(rr).SubItems(0).Text.Replace("(รับ)", "") = Replace(0) & Replace(1) & Replace(2) Then
                                L3up.Items(rr).SubItems(1).Text = CDec(L3up.Items(rr).SubItems(1).Text) + sdfsdf
                                L3up.Items(rr).ForeColor = Color.Yellow
                            End If
                        Next
                    Else
                        ' One pass checks all three arrangements. The ElseIf chain gives each row
                        ' at most one share, and because the three arrangements are distinct, none
                        ' is missed.
                        For pp4 = 0 To L3up.Items.Count - 1
                            If L3up.Items(pp4).SubItems(0).Text.Replace("(รับ)", "") = Replace(0) & Replace(1) & Replace(2) Then
                                L3up.Items(pp4).SubItems(1).Text = CDec(L3up.Items(pp4).SubItems(1).Text) + Math.Round(sdfsdf / 3)
                                L3up.Items(pp4).ForeColor = Color.Yellow
                            ElseIf L3up.Items(pp4).SubItems(0).Text.Replace("(รับ)", "") = Replace(1) & Replace(0) & Replace(2) Then
                                L3up.Items(pp4).SubItems(1).Text = CDec(L3up.Items(pp4).SubItems(1).Text) + Math.Round(sdfsdf / 3)
                                L3up.Items(pp4).ForeColor = Color.Yellow
                            ElseIf L3up.Items(pp4).SubItems(0).Text.Replace("(รับ)", "") = Replace(2) & Replace(1) & Replace(0) Then
                                L3up.Items(pp4).SubItems(1).Text = CDec(L3up.Items(pp4).SubItems(1).Text) + Math.Round(sdfsdf / 3)
                                L3up.Items(pp4).ForeColor = Color.Yellow
                            End If
                        Next

                    End If
                End If


            End If
        Next

        ' The same flag that controls lookup also selects Sort_NUM or Sort for all eight lists,
        ' not only the two changed here.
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
        ' Called once, after the loop and the sorts, so it sees every list with its final rows and
        ' order.
        SumALLonly()

        ' The panel shown at the start is hidden after all lists have been updated.
        PanelEx1.Visible = False
    End Sub

End Class
