' Totals the amounts in eight list views, recolours their rows, keeps six of them scrolled in step
' with Lno, and runs the timed load sequence that fills and tidies them. Timer1_Tick drives the
' load: it refreshes DataKEEP2 from the database, calls the list loaders, totals the lists, and
' then either removes empty rows with DELETE_0 or sorts every list, all between BginEditALL and
' EndEditALL. Every list uses the same row layout, with sub-item 0 holding the number and sub-item
' 1 holding the amount, and every method here relies on it. Focus handlers push keyboard focus
' back to Lno so it stays the list that drives selection.
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rows whose number column is empty are skipped, but any other row needs a numeric amount,
    ''' since CDec throws on empty or non-numeric text.
    ''' </summary>
    Sub SumALLonly()
        PanelEx1.Text = "กำลังสรุปยอด..."

        ' One accumulator per list, in the order L2up, L2down, L3up, L3down, L2tod, L3tod, LrunUp,
        ' LrunDown; p7 and p8 stay out of the main total below.
        Dim p1 As Decimal
        Dim p2 As Decimal
        Dim p3 As Decimal
        Dim p4 As Decimal
        Dim p5 As Decimal
        Dim p6 As Decimal
        Dim p7 As Decimal
        Dim p8 As Decimal

        p1 = 0
        p2 = 0
        p3 = 0
        p4 = 0
        p5 = 0
        p6 = 0
        p7 = 0
        p8 = 0
        Dim i As Integer

        ' Each of the eight loops follows this pattern: add sub-item 1 of every row whose sub-item
        ' 0 is not empty.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(0).Text <> "" Then

                p1 = p1 + CDec(L2up.Items(i).SubItems(1).Text)

            End If
        Next
        ' p2
        Dim j As Integer
        For j = 0 To L2down.Items.Count - 1
            If L2down.Items(j).SubItems(0).Text <> "" Then

                p2 = p2 + CDec(L2down.Items(j).SubItems(1).Text)

            End If
        Next
        ' p3
        Dim k As Integer
        For k = 0 To L3up.Items.Count - 1
            If L3up.Items(k).SubItems(0).Text <> "" Then
                ' Only L3up's loop catches conversion errors: a bad amount shows that row's number
                ' in a message box and the sum goes on without it. A bad amount in any other list
                ' lets the exception end the method before any total is written.
                Try

                    p3 = p3 + CDec(L3up.Items(k).SubItems(1).Text)
                Catch ex As Exception
                    MessageBox.Show(L3up.Items(k).SubItems(0).Text)
                End Try


            End If
        Next
        ' p4
        Dim l As Integer
        For l = 0 To L3down.Items.Count - 1
            If L3down.Items(l).SubItems(0).Text <> "" Then

                p4 = p4 + CDec(L3down.Items(l).SubItems(1).Text)

            End If
        Next
        ' p5
        Dim m As Integer
        For m = 0 To L2tod.Items.Count - 1
            If L2tod.Items(m).SubItems(0).Text <> "" Then

                p5 = p5 + CDec(L2tod.Items(m).SubItems(1).Text)

            End If
        Next
        ' p6
        Dim n As Integer
        For n = 0 To L3tod.Items.Count - 1
            If L3tod.Items(n).SubItems(0).Text <> "" Then

                p6 = p6 + CDec(L3tod.Items(n).SubItems(1).Text)

            End If
        Next
        ' p7
        Dim o As Integer
        For o = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(o).SubItems(0).Text <> "" Then

                p7 = p7 + CDec(LrunUp.Items(o).SubItems(1).Text)

            End If
        Next
        ' p8
        Dim p As Integer
        For p = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(p).SubItems(0).Text <> "" Then

                p8 = p8 + CDec(LrunDown.Items(p).SubItems(1).Text)

            End If
        Next
        ' Each per-list total is assigned without digit grouping, unlike the two grand totals
        ' below.
        T2Up.Text = p1
        T2Down.Text = p2
        T3Up.Text = p3
        T3Down.Text = p4
        T2tod.Text = p5
        T3tod.Text = p6
        TrunUp.Text = p7
        TrunDown.Text = p8
        ' The grand total covers only the six non-run lists; for example p1=1200 and p3=350 with
        ' the rest zero gives "1,550".
        T1.Text = Format(p1 + p2 + p3 + p4 + p5 + p6, "#,###")
        ' The two run totals are added separately into TRUN, using the same grouping pattern.
        TRUN.Text = Format(p7 + p8, "#,###")
    End Sub

    ''' <summary>
    ''' Sets both columns of every row in all eight lists to LimeGreen, overwriting any earlier
    ''' per-row colour.
    ''' </summary>
    Sub ResetColor()
        Dim o As Integer
        For o = 0 To L2up.Items.Count - 1

            L2up.Items(o).SubItems(0).ForeColor = Color.LimeGreen
            L2up.Items(o).SubItems(1).ForeColor = Color.LimeGreen

        Next
        Dim l As Integer
        For l = 0 To L2down.Items.Count - 1
            L2down.Items(l).SubItems(0).ForeColor = Color.LimeGreen
            L2down.Items(l).SubItems(1).ForeColor = Color.LimeGreen

        Next
        Dim k As Integer
        For k = 0 To L3up.Items.Count - 1
            L3up.Items(k).SubItems(0).ForeColor = Color.LimeGreen
            L3up.Items(k).SubItems(1).ForeColor = Color.LimeGreen

        Next
        Dim i As Integer
        For i = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen

        Next
        Dim j As Integer
        For j = 0 To L2tod.Items.Count - 1
            L2tod.Items(j).SubItems(0).ForeColor = Color.LimeGreen
            L2tod.Items(j).SubItems(1).ForeColor = Color.LimeGreen

        Next
        Dim m As Integer
        For m = 0 To L3tod.Items.Count - 1
            L3tod.Items(m).SubItems(0).ForeColor = Color.LimeGreen
            L3tod.Items(m).SubItems(1).ForeColor = Color.LimeGreen

        Next
        Dim n As Integer
        For n = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(n).SubItems(0).ForeColor = Color.LimeGreen
            LrunUp.Items(n).SubItems(1).ForeColor = Color.LimeGreen

        Next
        Dim p As Integer
        For p = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(p).SubItems(0).ForeColor = Color.LimeGreen
            LrunDown.Items(p).SubItems(1).ForeColor = Color.LimeGreen

        Next
    End Sub
    ''' <summary>
    ''' Despite its name, this handles Lno's selection change. It selects and scrolls to the row at
    ''' the same index in the six non-run lists, so rows are expected to line up by index across
    ''' them.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        ' SelectedItems.Count is used as a Boolean, so any non-zero count enters the block and
        ' zero skips it.
        If Lno.SelectedItems.Count Then
            Try


                ' Each list has its own Try, so a list shorter than Lno, where the index is out of
                ' range, is skipped without stopping the others.
                L2up.Items(Lno.SelectedItems(0).Index).Selected = True
                L2up.EnsureVisible(Lno.SelectedItems(0).Index)


            Catch ex As Exception

            End Try
            Try
                L2down.Items(Lno.SelectedItems(0).Index).Selected = True
                L2down.EnsureVisible(Lno.SelectedItems(0).Index)


            Catch ex As Exception

            End Try
            Try
                L3up.Items(Lno.SelectedItems(0).Index).Selected = True
                L3up.EnsureVisible(Lno.SelectedItems(0).Index)


            Catch ex As Exception

            End Try
            Try
                L3down.Items(Lno.SelectedItems(0).Index).Selected = True
                L3down.EnsureVisible(Lno.SelectedItems(0).Index)


            Catch ex As Exception

            End Try
            Try
                L2tod.Items(Lno.SelectedItems(0).Index).Selected = True
                L2tod.EnsureVisible(Lno.SelectedItems(0).Index)


            Catch ex As Exception

            End Try
            Try
                L3tod.Items(Lno.SelectedItems(0).Index).Selected = True
                L3tod.EnsureVisible(Lno.SelectedItems(0).Index)


            Catch ex As Exception

            End Try

        End If
    End Sub
    ''' <summary>
    ''' Any of the eight lists that gains focus hands it straight back to Lno.
    ''' </summary>
    Private Sub op(ByVal sender As Object, ByVal e As System.EventArgs) Handles L3up.GotFocus, L3tod.GotFocus, L3down.GotFocus, L2up.GotFocus, L2tod.GotFocus, L2down.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub
    ''' <summary>
    ''' The total text boxes likewise send focus back to Lno when entered.
    ''' </summary>
    Private Sub EN2(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.GotFocus, T2tod.GotFocus, T2Down.GotFocus, T2Up.GotFocus, T3tod.GotFocus, T3Down.GotFocus, T3Up.GotFocus, TRUN.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus, TextBoxX22.GotFocus, TextBoxX21.GotFocus, TextBoxX18.GotFocus
        Lno.Focus()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this tick run the load only once.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังโหลดข้อมูล..."

        ' BginEditALL and EndEditALL bracket all the list changes below, so every path through
        ' this method has to reach EndEditALL.
        BginEditALL()
        ' Lets the loading panel paint before the long synchronous load starts.
        Application.DoEvents()
        load_load_keep2()
        Call Run()
        Call LOAD2UP()
        Call Load2Down()
        Call Load3UP()
        Call Load3Down()
        Call Load2Tod()
        Call Load3Tod()
        Call LoadRunUp()
        Call LoadRunDown()
        Call LoadKEEP()
        Call LoadKEEP_BEFORE()


        ' SumALL, not SumALLonly, is the totalling step in this sequence.
        Call SumALL()
        ' The flag picks one tidy step. When it is set, rows with empty or marker amounts are
        ' removed and nothing is sorted; otherwise all eight lists are sorted and no rows are
        ' removed.
        If เรียงเลข = True Then
            DELETE_0()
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
        EndEditALL()
        PanelEx1.Visible = False

    End Sub
    ''' <summary>
    ''' Removes rows from each list in turn where the amount text is empty or equals the literal
    ''' compared below, walking each list forward.
    ''' </summary>
    Sub DELETE_0()
        Dim d As Integer
        d = 0
        Dim i As Integer
        ' The For bound is read once from the original count, and d counts the removals so far, so
        ' i - d is where original row i now sits. With rows A, B, C and A removed: i=1, d=1 reads
        ' index 0 (B), and i=2 reads index 1 (C), never past the shrunk list.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i - d).SubItems(1).Text = "0_8374" Or L2up.Items(i - d).SubItems(1).Text = "" Then
                L2up.Items(i - d).Remove()
                d = d + 1
            End If
        Next
        ' d is reset before each list because removals in one list do not shift rows in another.
        d = 0
        Dim j As Integer
        For j = 0 To L3up.Items.Count - 1
            If L3up.Items(j - d).SubItems(1).Text = "0_8374" Or L3up.Items(j - d).SubItems(1).Text = "" Then
                L3up.Items(j - d).Remove()
                d = d + 1
            End If
        Next
        d = 0
        Dim k As Integer
        For k = 0 To L2down.Items.Count - 1
            If L2down.Items(k - d).SubItems(1).Text = "0_8374" Or L2down.Items(k - d).SubItems(1).Text = "" Then
                L2down.Items(k - d).Remove()
                d = d + 1
            End If
        Next
        d = 0
        Dim l As Integer
        For l = 0 To L3down.Items.Count - 1
            If L3down.Items(l - d).SubItems(1).Text = "0_8374" Or L3down.Items(l - d).SubItems(1).Text = "" Then
                L3down.Items(l - d).Remove()
                d = d + 1
            End If
        Next
        d = 0
        Dim m As Integer
        For m = 0 To L2tod.Items.Count - 1
            If L2tod.Items(m - d).SubItems(1).Text = "0_8374" Or L2tod.Items(m - d).SubItems(1).Text = "" Then
                L2tod.Items(m - d).Remove()
                d = d + 1
            End If
        Next
        d = 0
        Dim n As Integer
        For n = 0 To L3tod.Items.Count - 1
            If L3tod.Items(n - d).SubItems(1).Text = "0_8374" Or L3tod.Items(n - d).SubItems(1).Text = "" Then
                L3tod.Items(n - d).Remove()
                d = d + 1
            End If
        Next
        d = 0
        Dim o As Integer
        For o = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(o - d).SubItems(1).Text = "0_8374" Or LrunUp.Items(o - d).SubItems(1).Text = "" Then
                LrunUp.Items(o - d).Remove()
                d = d + 1
            End If
        Next
        d = 0
        Dim p As Integer
        For p = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(p - d).SubItems(1).Text = "0_8374" Or LrunDown.Items(p - d).SubItems(1).Text = "" Then
                LrunDown.Items(p - d).Remove()
                d = d + 1
            End If
        Next
    End Sub
    Sub load_load_keep2()
        ' Clearing first means each load replaces the rows instead of appending to them.
        data_local.DataKEEP2.Rows.Clear()
        '///////เลขอั้น2
        Dim ds As DataSet = connect("SELECT simple_Num,limit_up_Type,number FROM datakeep WHERE simple_Num <> ''")
        Dim i As Integer
        ' Each result row is copied into DataKEEP2 in the column order simple_Num, limit_up_Type,
        ' number. The query already leaves out rows whose simple_Num is empty.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(ds.Tables(0).Rows(i)("simple_Num"), ds.Tables(0).Rows(i)("limit_up_Type"), ds.Tables(0).Rows(i)("number"))
        Next
    End Sub
End Class
