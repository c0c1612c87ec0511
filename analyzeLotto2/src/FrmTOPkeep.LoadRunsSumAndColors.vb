' Keeps the form's eight amount lists (L2up through LrunDown) filled, totaled and in sync, with
' each list item's position standing for a number. LoadRunUp and LoadRunDown add HITDATA rows from
' the shared data_local DataSet into column 1 of the matching run list, using the row's hit value
' as the item index. SumALL then strips the " ฿" suffix from each list cell and writes rounded
' totals into the T and Keep text boxes. Selecting a row in Lno selects the same index in the six
' 2- and 3-digit lists, and focus sent to the lists or total boxes returns to Lno. A one-shot
' Timer1 tick starts the whole load.
Imports MySql.Data.MySqlClient
Imports C1.Win.C1FlexGrid

Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds each qualifying HITDATA row's runup amount onto the LrunUp item whose index equals the
    ''' row's hit, so rows sharing a hit accumulate. Example: two rows with hit "05" and runup 20
    ''' and 30 raise item 5's column 1 by 50. A row counts only if its PackStd is "RunUp" and its
    ''' hit is numeric and longer than one character. Column 1 text must already parse as a number,
    ''' so it must not still carry the " ฿" suffix.
    ''' </summary>
    Sub LoadRunUp()
        PanelEx1.Text = "RunUp"
        'ตัดสูง
        Dim conn As DataSet
        conn = data_local
        For num As Integer = 0 To conn.Tables("HITDATA").Rows.Count - 1
            ' Assigning the hit field to a String fails on a DBNull hit, so every HITDATA row
            ' needs one.
            Dim nono As String = conn.Tables("HITDATA").Rows(num).Item("hit")
            Dim runstd As String = ""
            Dim keep1 As Decimal = 0
            Dim keep2 As Decimal = 0

            ' An empty runup leaves keep1 at 0, so such a row passes the checks below but adds
            ' nothing.
            If conn.Tables("HITDATA").Rows(num).Item("runup").ToString <> "" Then
                keep1 = conn.Tables("HITDATA").Rows(num).Item("runup")
            End If
            ' One-character hits are skipped entirely, so "5" is ignored while "05" reaches item
            ' 5.
            If conn.Tables("HITDATA").Rows(num).Item("hit").ToString.Length = 1 Then
                'ยิงสอง

            Else
                If conn.Tables("HITDATA").Rows(num).Item("PackStd").ToString = "RunUp" Then
                    If IsNumeric(nono) Then
                        ' CInt(nono) is used directly as an item index, so a hit such as "150" on
                        ' a list with fewer items throws and stops the loop for the remaining
                        ' rows.
                        LrunUp.Items(CInt(nono)).SubItems(1).Text = CDec(LrunUp.Items(CInt(nono)).SubItems(1).Text) + keep1
                    End If

                End If
            End If


        Next
    End Sub
    ''' <summary>
    ''' Same accumulation as LoadRunUp, but for rows whose PackStd is "RunDown", written into
    ''' LrunDown; the amount still comes from the runup column.
    ''' </summary>
    Sub LoadRunDown()
        PanelEx1.Text = "RunDown"
        'ตัดต่ำ
        Dim conn As DataSet
        conn = data_local
        For num As Integer = 0 To conn.Tables("HITDATA").Rows.Count - 1
            Dim nono As String = conn.Tables("HITDATA").Rows(num).Item("hit")
            Dim runstd As String = ""
            Dim keep1 As Decimal = 0
            Dim keep2 As Decimal = 0

            If conn.Tables("HITDATA").Rows(num).Item("runup").ToString <> "" Then
                keep1 = conn.Tables("HITDATA").Rows(num).Item("runup")
            End If
            If conn.Tables("HITDATA").Rows(num).Item("hit").ToString.Length = 1 Then
                'ยิงสอง

            Else
                If conn.Tables("HITDATA").Rows(num).Item("PackStd").ToString = "RunDown" Then
                    If IsNumeric(nono) Then
                        ' For example, hit "12" adds keep1 to item 12 of LrunDown, and an index
                        ' past the list's end throws here.
                        LrunDown.Items(CInt(nono)).SubItems(1).Text = CDec(LrunDown.Items(CInt(nono)).SubItems(1).Text) + keep1
                    End If
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Totals column 1 of each item whose column 0 is non-empty, list by list, and rewrites those
    ''' cells without the " ฿" suffix so later passes and the run loaders can parse them. Items with
    ''' an empty column 0 are neither parsed nor cleaned.
    ''' </summary>
    Sub SumALL()
        PanelEx1.Text = "SumAll"
        'ใส่ทั้งหมดเลย
        Dim s2up As Decimal = 0
        Dim s2down As Decimal = 0
        Dim s3up As Decimal = 0
        Dim s3down As Decimal = 0
        Dim s2tod As Decimal = 0
        Dim s3tod As Decimal = 0
        Dim SrunUp As Decimal = 0
        Dim SrunDown As Decimal = 0
        For n As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(n).SubItems(0).Text <> "" Then
                ' The cleaned text is written back to the cell, not just parsed, so the suffix is
                ' gone from the list after this call.
                L2up.Items(n).SubItems(1).Text = L2up.Items(n).SubItems(1).Text.Replace(" ฿", "")
                ' CDec keeps a fractional amount, and it throws when the text is still not numeric
                ' after the " ฿" suffix is removed.
                s2up += CDec(L2up.Items(n).SubItems(1).Text)
            End If
        Next
        For n As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(n).SubItems(0).Text <> "" Then
                L2down.Items(n).SubItems(1).Text = L2down.Items(n).SubItems(1).Text.Replace(" ฿", "")
                s2down += CDec(L2down.Items(n).SubItems(1).Text)
            End If
        Next
        For n As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(n).SubItems(0).Text <> "" Then
                L3up.Items(n).SubItems(1).Text = L3up.Items(n).SubItems(1).Text.Replace(" ฿", "")
                s3up += CDec(L3up.Items(n).SubItems(1).Text)
            End If
        Next
        For n As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(n).SubItems(0).Text <> "" Then
                L3down.Items(n).SubItems(1).Text = L3down.Items(n).SubItems(1).Text.Replace(" ฿", "")
                s3down += CDec(L3down.Items(n).SubItems(1).Text)
            End If
        Next
        For n As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(n).SubItems(0).Text <> "" Then
                L2tod.Items(n).SubItems(1).Text = L2tod.Items(n).SubItems(1).Text.Replace(" ฿", "")
                s2tod += CDec(L2tod.Items(n).SubItems(1).Text)
            End If
        Next
        For n As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(n).SubItems(0).Text <> "" Then
                L3tod.Items(n).SubItems(1).Text = L3tod.Items(n).SubItems(1).Text.Replace(" ฿", "")
                s3tod += CDec(L3tod.Items(n).SubItems(1).Text)
            End If
        Next
        For n As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(n).SubItems(0).Text <> "" Then
                LrunUp.Items(n).SubItems(1).Text = LrunUp.Items(n).SubItems(1).Text.Replace(" ฿", "")
                SrunUp += CDec(LrunUp.Items(n).SubItems(1).Text)
            End If
        Next
        For n As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(n).SubItems(0).Text <> "" Then
                LrunDown.Items(n).SubItems(1).Text = LrunDown.Items(n).SubItems(1).Text.Replace(" ฿", "")
                SrunDown += CDec(LrunDown.Items(n).SubItems(1).Text)
            End If
        Next
        ' "#,##0" rounds to whole units with thousands separators, e.g. a total of 1234.6 shows as
        ' 1,235, while the Decimal sums keep the fraction.
        T2Up.Text = Format(s2up, "#,##0")
        T2Down.Text = Format(s2down, "#,##0")
        T3Up.Text = Format(s3up, "#,##0")
        T3Down.Text = Format(s3down, "#,##0")
        T2tod.Text = Format(s2tod, "#,##0")
        T3tod.Text = Format(s3tod, "#,##0")
        TrunUp.Text = Format(SrunUp, "#,##0")
        TrunDown.Text = Format(SrunDown, "#,##0")
        ' The Keep boxes are only reformatted from their own current text, so CDec throws if any
        ' of them is empty or non-numeric.
        Keep2Up.Text = Format(CDec(Keep2Up.Text), "#,##0")
        Keep3Up.Text = Format(CDec(Keep3Up.Text), "#,##0")
        Keep2Down.Text = Format(CDec(Keep2Down.Text), "#,##0")
        Keep3Down.Text = Format(CDec(Keep3Down.Text), "#,##0")
        Keep2tod.Text = Format(CDec(Keep2tod.Text), "#,##0")
        Keep3tod.Text = Format(CDec(Keep3tod.Text), "#,##0")
        KeepRunUp.Text = Format(CDec(KeepRunUp.Text), "#,##0")
        KeepRunDown.Text = Format(CDec(KeepRunDown.Text), "#,##0")
        ' T1 adds the six 2- and 3-digit totals before rounding, so it can differ by rounding from
        ' the sum of the displayed boxes; TRUN holds the two run totals.
        T1.Text = Format(s2up + s2down + s3up + s3down + s2tod + s3tod, "#,##0")
        TRUN.Text = Format(SrunUp + SrunDown, "#,##0")


    End Sub
    ''' <summary>
    ''' Paints columns 0 and 1 of every item in all eight lists LimeGreen; other subitems keep their
    ''' colors.
    ''' </summary>
    Sub ResetColor()
        For num As Integer = 0 To L2up.Items.Count - 1
            L2up.Items(num).SubItems(0).ForeColor = Drawing.Color.LimeGreen
            L2up.Items(num).SubItems(1).ForeColor = Drawing.Color.LimeGreen
        Next
        For num As Integer = 0 To L2down.Items.Count - 1
            L2down.Items(num).SubItems(0).ForeColor = Drawing.Color.LimeGreen
            L2down.Items(num).SubItems(1).ForeColor = Drawing.Color.LimeGreen
        Next
        For num As Integer = 0 To L3up.Items.Count - 1
            L3up.Items(num).SubItems(0).ForeColor = Drawing.Color.LimeGreen
            L3up.Items(num).SubItems(1).ForeColor = Drawing.Color.LimeGreen
        Next
        For num As Integer = 0 To L3down.Items.Count - 1
            L3down.Items(num).SubItems(0).ForeColor = Drawing.Color.LimeGreen
            L3down.Items(num).SubItems(1).ForeColor = Drawing.Color.LimeGreen
        Next
        For num As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items(num).SubItems(0).ForeColor = Drawing.Color.LimeGreen
            L2tod.Items(num).SubItems(1).ForeColor = Drawing.Color.LimeGreen
        Next
        For num As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items(num).SubItems(0).ForeColor = Drawing.Color.LimeGreen
            L3tod.Items(num).SubItems(1).ForeColor = Drawing.Color.LimeGreen
        Next
        For num As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(num).SubItems(0).ForeColor = Drawing.Color.LimeGreen
            LrunUp.Items(num).SubItems(1).ForeColor = Drawing.Color.LimeGreen
        Next
        For num As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(num).SubItems(0).ForeColor = Drawing.Color.LimeGreen
            LrunDown.Items(num).SubItems(1).ForeColor = Drawing.Color.LimeGreen
        Next
    End Sub

    ''' <summary>
    ''' Runs when Lno's selection changes, and selects and scrolls to the same item index in the six
    ''' 2- and 3-digit lists; LrunUp and LrunDown are not touched.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        If Lno.SelectedItems.Count <> 0 Then
            ' Each list has its own Try, so an index beyond one list's end is swallowed without
            ' stopping the updates of the others.
            Try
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
    ''' Any of the eight lists receiving focus passes it straight back to Lno, so keyboard input
    ''' stays with Lno.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2down.GotFocus, L3up.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L2up.GotFocus, L3down.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' The total boxes likewise hand focus back to Lno, so keystrokes go to Lno rather than to
    ''' these boxes.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX19.GotFocus, TextBoxX21.GotFocus, TextBoxX22.GotFocus, T1.GotFocus, TRUN.GotFocus, T2Up.GotFocus, T2Down.GotFocus, T3Up.GotFocus, T3Down.GotFocus, T2tod.GotFocus, T3tod.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus
        Lno.Focus()
    End Sub

    ''' <summary>
    ''' Runs once: the timer disables itself first, so it does not fire again while DoEvents pumps
    ''' messages or the loads run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Label1.Text = "REFRESH"
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังโหลดเดือนก่อน"
        BginEditALL()
        ' DoEvents lets the panel and label repaint before the following calls run on the UI
        ' thread.
        Application.DoEvents()
        Run()
        ' StartThread1 through StartThread8 are called only after Run returns, and TimerCheckCut
        ' is enabled only after all eight have been started.
        StartThread1()
        StartThread2()
        StartThread3()
        StartThread4()
        StartThread5()
        StartThread6()
        StartThread7()
        StartThread8()
        TimerCheckCut.Enabled = True
        ' Screens 768 pixels high or less get the window maximized.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub


End Class
