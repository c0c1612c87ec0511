' Offsets three-digit amounts across permutation groups. Rows of L3up whose three digits all
' differ are grouped under their digits in ascending order, and each group keeps its smallest
' amount and a row count. Each group with exactly six rows and a positive smallest amount gets
' that amount rounded up. That value is taken off every matching L3up row, listed once per
' ordering in ListViewBefore, shown once times six in ListViewAfter, and added to L3tod. The flag
' เรียงเลข decides whether a missing L3tod row is created and whether the lists are sorted with
' Sort_NUM or Sort, and SumALLonly runs last while PanelEx1 is still shown.
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub กระจายB2()
        PanelEx1.Text = "¡ÃØ³ÒÃÍ¡Ò¢Íá»ÅÊý¡Ë¹àÕýÇäÛÊ¹ÑºÊ¹ØÍà¾¨Ð¨"
        ' DoEvents lets the panel paint before the long loops below keep the UI thread busy.
        PanelEx1.Visible = True : Application.DoEvents()
        '£££££££££££££££££££ ¡¤Ø³¾ÕãÒÍ¡Ò´ÙÅÕÅÐ·Ñè¹ Ð¤ÃÑº£££££££££££££££££
        ' Ã¤ÒãÒË¨
        '£££££££££££££££££££££££££££ÂàÅÒÐèÒÂ¾ÅÑ§ Ò¡¾ÅÑ§££££££££££££££££
        '¨¶
        '˹ҡ¡ÅØè¹¨ÙÓ¢ÍÂÙèÁÒ¡ÐÇÑ¡¨Ð²Ò¨¹Ñºä»ÊÇ¹
        '¡ÅØè¹·Õèá§·ÕÅÐàÅ¢
        'Ãͺ·Õèá¾§·ÕÅÐà´Í×¹ÃÕàÊÕÂ¾ÅÑ§¨Ò¡¹éÍÂä»´Ñº
        '˹ҡ¡ÅèØÁÍÂÙèã¹¡ÅØèÁ¨Ð¨ÒáÒ§¾¨ ¤Ôå´£££££££££££££
        ' 1 £¨Ñ´¡ÅØè¹ áÂ¡à¢ÒÊèÇ¹
        '££££ ·ÔÈ·Ò§ÊÅ Å¾¨âä ¨Ð¾Ñºä»ãËáÇ Ê¹ËÒà¢Ò
        'àÍ¡ÅÑ¡ÉáçÆè ÒÊè ÊÃØ»£££££££££££££££££££££££££
        'Ðâ¾áÑ¹ÐÓ¹¡¡¹Ô¤¨¨
        '¤¹ä¡æ»æÊ¿ÍàÒ
        'áËÕÅÐáµ¡áÅ¾
        '¨¹Á®¡ £Ç¾¨¨ä
        '¨Ã¨»°¡
        '¨Ð ¢¾ÑÍÒã¨§Ñè Í¤ÒÂ¾
        '¾¨Ñ£Ø¾áÐ¨à
        '¡¨Ðá«¤
        '¾µÑã¡·¨

        Dim AryA As New ArrayList
        ProgressBarX1.Value = 0
        ' The first loop adds one per row, so the bar ends exactly at Maximum.
        ProgressBarX1.Maximum = L3up.Items.Count

        For i As Integer = 0 To L3up.Items.Count - 1
            ProgressBarX1.Value += 1
            Try
                ' Text that CDec cannot read throws here, so the Catch below shows the message and
                ' that row is skipped. Zero-amount rows never join a group.
                If CDec(L3up.Items(i).SubItems(1).Text) <> 0 Then


                    ' Strips the fixed marker text that the lists carry after the number. New
                    ' L3tod rows get the same suffix, so keys compare on bare digits.
                    Dim Tonjum As String = L3up.Items(i).SubItems(0).Text.Replace("ºÇ¡Å", "")
                    Dim BHm As String = L3up.Items(i).SubItems(1).Text
                    ' Tonjum must hold at least three characters; a shorter value throws and is
                    ' reported through the Catch below.
                    Dim Ton As String = Tonjum(0).ToString
                    Dim Jum As String = Tonjum(1).ToString
                    Dim Klub As String = Tonjum(2).ToString

                    Dim Min As String = ""
                    Dim Mid As String = ""
                    Dim Max As String = ""

                    ' Numbers with a repeated digit have fewer than six distinct orderings, so
                    ' they can never fill a group and are skipped.
                    If Ton = Jum Or Ton = Klub Or Jum = Klub Then GoTo Ss

                    Max = Math.Max(CInt(Ton), CInt(Jum))
                    Max = Math.Max(CInt(Max), CInt(Klub))
                    Min = Math.Min(CInt(Ton), CInt(Jum))
                    Min = Math.Min(CInt(Min), CInt(Klub))
                    ' The middle digit is whatever remains once the smallest and largest digits
                    ' are removed. For example, "523" gives Min 2, Max 5 and Mid "3".
                    Mid = Tonjum.Replace(Min, "").Replace(Max, "")

                    ' The ascending key is shared by every ordering: 523, 352 and 235 all become
                    ' "235".
                    Tonjum = Min & Mid & Max
                    Dim Chk As Integer = -1
                    ' Linear search through the groups found so far; Chk stays -1 when the key is
                    ' new.
                    For I2 As Integer = 0 To AryA.Count - 1
                        If AryA(I2)(0) = Tonjum Then
                            Chk = I2
                            Exit For
                        End If
                    Next

                    If Chk <> -1 Then
                        ' A group keeps the smallest amount among its rows and counts how many
                        ' rows joined it. For example, rows of 20, 15.5 and 30 leave 15.5 with a
                        ' count of 3.
                        AryA(Chk)(1) = Math.Min(CDec(AryA(Chk)(1)), CDec(BHm))
                        AryA(Chk)(2) = CInt(AryA(Chk)(2)) + 1
                    Else
                        ' Four string slots: key, smallest amount, row count; slot 3 is never
                        ' filled. The numbers are stored as text and converted back wherever they
                        ' are read.
                        Dim Ary1(3) As String
                        Ary1(0) = Tonjum : Ary1(1) = CDec(BHm) : Ary1(2) = 1
                        AryA.Add(Ary1)
                    End If

                End If

Ss:

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        Next

        For I As Integer = 0 To AryA.Count - 1
            ''ãËé¡ÃÒ¤Ò¨Ò¡»¡µÔ
            If CInt(AryA(I)(2)) = 6 And CDec(AryA(I)(1)) > 0 Then
                ' Static keeps one Random across calls. Each channel from 200 to 255 gives a light
                ' colour shared by all rows of this group.
                Static Rdom As New Random
                Dim Col As Color = Color.FromArgb(Rdom.Next(200, 256), Rdom.Next(200, 256), Rdom.Next(200, 256))
                Dim Nt1 As String = AryA(I)(0).ToString()(0)
                Dim Nt2 As String = AryA(I)(0).ToString()(1)
                Dim Nt3 As String = AryA(I)(0).ToString()(2)
                ' Nt1 to Nt3 are the key's digits in ascending order, so the six blocks below
                ' cover every ordering exactly once.
                Dim HmNum As Decimal = AryA(I)(1)
                'Ãà¢ÒÊèÇ¹ËÅÑ§¡ÃÒ¤§ £££££££££££££££
                With ListViewBefore ''àÅ¢µÑÇãËÞè
                    .Items.Add("¢Íá»ÅÊ¹ÑºÊ¹ØÍà¾¨Ð¨")
                    .Items(.Items.Count - 1).SubItems.Add(Nt1 & Nt2 & Nt3)
                    ' Each ordering gets the smallest amount rounded up. For example, 15.5 becomes
                    ' 16.
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(HmNum))
                    .Items(.Items.Count - 1).BackColor = Col
                End With


                With ListViewBefore ''ÅéÒ§Ïä¨àÅ¢
                    .Items.Add("¢Íá»ÅÊ¹ÑºÊ¹ØÍà¾¨Ð¨")
                    .Items(.Items.Count - 1).SubItems.Add(Nt1 & Nt3 & Nt2)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(HmNum))
                    .Items(.Items.Count - 1).BackColor = Col
                End With


                With ListViewBefore ''àÅ¢µÑÇãËÞè
                    .Items.Add("¢Íá»ÅÊ¹ÑºÊ¹ØÍà¾¨Ð¨")
                    .Items(.Items.Count - 1).SubItems.Add(Nt2 & Nt1 & Nt3)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(HmNum))
                    .Items(.Items.Count - 1).BackColor = Col
                End With


                With ListViewBefore ''ÅéÒ§Ïä¨àÅ¢
                    .Items.Add("¢Íá»ÅÊ¹ÑºÊ¹ØÍà¾¨Ð¨")
                    .Items(.Items.Count - 1).SubItems.Add(Nt2 & Nt3 & Nt1)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(HmNum))
                    .Items(.Items.Count - 1).BackColor = Col
                End With

                With ListViewBefore ''àÅ¢µÑÇãËÞè
                    .Items.Add("¢Íá»ÅÊ¹ÑºÊ¹ØÍà¾¨Ð¨")
                    .Items(.Items.Count - 1).SubItems.Add(Nt3 & Nt1 & Nt2)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(HmNum))
                    .Items(.Items.Count - 1).BackColor = Col
                End With


                With ListViewBefore ''ÅéÒ§Ïä¨àÅ¢
                    .Items.Add("¢Íá»ÅÊ¹ÑºÊ¹ØÍà¾¨Ð¨")
                    .Items(.Items.Count - 1).SubItems.Add(Nt3 & Nt2 & Nt1)
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(HmNum))
                    .Items(.Items.Count - 1).BackColor = Col
                End With


                ''Ãà¢ÒÊèÇ¹ËÅÑ§¡ÃÒ¤§


                For j As Integer = 0 To L3up.Items.Count - 1
                    ' The ElseIf chain lets a row match at most one ordering, so each matching row
                    ' loses the rounded amount once.
                    If L3up.Items(j).SubItems(0).Text.Replace("ºÇ¡Å", "") = Nt1 & Nt2 & Nt3 Then
                        ' The subtraction runs on the cell text through implicit string-number
                        ' conversion. With 20 and 16, the cell becomes "4".
                        L3up.Items(j).SubItems(1).Text -= Math.Ceiling(HmNum)
                        L3up.Items(j).ForeColor = Color.White
                    ElseIf L3up.Items(j).SubItems(0).Text.Replace("ºÇ¡Å", "") = Nt1 & Nt3 & Nt2 Then
                        L3up.Items(j).SubItems(1).Text -= Math.Ceiling(HmNum)
                        L3up.Items(j).ForeColor = Color.White
                    ElseIf L3up.Items(j).SubItems(0).Text.Replace("ºÇ¡Å", "") = Nt2 & Nt1 & Nt3 Then
                        L3up.Items(j).SubItems(1).Text -= Math.Ceiling(HmNum)

                        L3up.Items(j).ForeColor = Color.White
                    ElseIf L3up.Items(j).SubItems(0).Text.Replace("ºÇ¡Å", "") = Nt2 & Nt3 & Nt1 Then
                        L3up.Items(j).SubItems(1).Text -= Math.Ceiling(HmNum)

                        L3up.Items(j).ForeColor = Color.White
                    ElseIf L3up.Items(j).SubItems(0).Text.Replace("ºÇ¡Å", "") = Nt3 & Nt1 & Nt2 Then
                        L3up.Items(j).SubItems(1).Text -= Math.Ceiling(HmNum)

                        L3up.Items(j).ForeColor = Color.White
                    ElseIf L3up.Items(j).SubItems(0).Text.Replace("ºÇ¡Å", "") = Nt3 & Nt2 & Nt1 Then
                        L3up.Items(j).SubItems(1).Text -= Math.Ceiling(HmNum)

                        L3up.Items(j).ForeColor = Color.White
                    End If
                Next

                With ListViewAfter ''äÇé¡è¹¢Íá»ÅÊ¹ÑºÊ¹ØÍà¾¨Ð¨
                    .Items.Add("¢Íá»ÅÊ¹ÑºÊ¹ØÍà¾¨Ð¨")
                    ' One summary row per group, keyed by the ascending digits and coloured like
                    ' its six ListViewBefore rows.
                    .Items(.Items.Count - 1).SubItems.Add(AryA(I)(0))
                    ' The after-list shows the rounded-up smallest amount times six. For example,
                    ' 15 shows as 90.
                    .Items(.Items.Count - 1).SubItems.Add(Math.Ceiling(HmNum) * 6)
                    .Items(.Items.Count - 1).BackColor = Col
                End With

                ''Ãà¢ÒÊèÇ¹ËÅÑ§¡ÃÒ¤§ ¡¨Ð°ÒéàÃÕ§µèÑ ¶éÒµÑÇàÅ¢´é·èÒ¡¹áÅéÇÃÇ¡
                Dim Ck111 As Boolean = False
                ' With เรียงเลข set, the group total is added to an existing L3tod row or appended
                ' as a new row. Otherwise only an existing row is increased.
                If เรียงเลข Then

                    Ck111 = False
                    For j As Integer = 0 To L3tod.Items.Count - 1
                        If L3tod.Items(j).SubItems(0).Text.Replace("ºÇ¡Å", "") = AryA(I)(0) Then
                            Ck111 = True
                            ' Adds the rounded amount times six to the cell text. For example, 16
                            ' adds 96.
                            L3tod.Items(j).SubItems(1).Text += Math.Ceiling(HmNum) * 6
                            L3tod.Items(j).ForeColor = Color.Yellow
                            Exit For
                        End If
                    Next j

                    If Ck111 = False Then
                        L3tod.Items.Add(AryA(I)(0) & "ºÇ¡Å")
                        L3tod.Items(L3tod.Items.Count - 1).SubItems.Add(Math.Ceiling(HmNum) * 6)
                        L3tod.Items(L3tod.Items.Count - 1).ForeColor = Color.Yellow
                    End If

                Else
                    ' Without เรียงเลข, a key with no L3tod row is dropped here, even though L3up
                    ' was already reduced.
                    For j As Integer = 0 To L3tod.Items.Count - 1
                        If L3tod.Items(j).SubItems(0).Text.Replace("ºÇ¡Å", "") = AryA(I)(0) Then
                            L3tod.Items(j).SubItems(1).Text += Math.Ceiling(HmNum) * 6
                            L3tod.Items(j).ForeColor = Color.Yellow
                            Exit For
                        End If
                    Next j
                End If


            End If
        Next


        ' Every list is re-sorted after the amounts change, using Sort_NUM or Sort according to
        ' the same flag.
        If เรียงเลข Then
            Call Sort_NUM(L2up)
            Call Sort_NUM(L2down)


            Call Sort_NUM(L3up)
            Call Sort_NUM(L3down)

            Call Sort_NUM(L2tod)
            Call Sort_NUM(L3tod)

            Call Sort_NUM(LrunUp)
            Call Sort_NUM(LrunDown)
        Else
            Call Sort(L2up)
            Call Sort(L2down)


            Call Sort(L3up)
            Call Sort(L3down)

            Call Sort(L2tod)
            Call Sort(L3tod)

            Call Sort(LrunUp)
            Call Sort(LrunDown)
        End If

        Call SumALLonly() '' ÃÇ¡Ê¹ØÍà¾¨Ð¨ 100%
        ' Hidden only after sorting and SumALLonly finish, so the message stays up for the whole
        ' run.
        PanelEx1.Visible = False
    End Sub

End Class
