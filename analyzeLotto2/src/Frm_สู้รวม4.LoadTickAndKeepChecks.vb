' Loads the form's result lists once from a timer tick, then picks out three-digit numbers whose
' amounts pass the threshold boxes and copies them into three keep lists. Timer1_Tick runs Run,
' refreshes keep data from the database and fills each list with painting suspended, then calls
' เช็ค3ตัวตรง. That method calls เช็ค3ตัวโต๊ด for each qualifying L3up row, and เช็ค3ตัวโต๊ด asks
' เช็ค2ตัว for the matching two-digit amount in L2up. The keep lists and the PanelEx1 status text
' are shared by these calls. The other handlers mirror Lno's selection, hand focus back to Lno and
' move focus between the threshold boxes with the arrow keys.
Imports DevComponents.DotNetBar
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ส่ง3โต๊ด As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' Threshold boxes: Keep3Up, Keep2Up and Keep3tod are read with CInt during the checks, so they
    ''' must hold integer text when the checks run or the check throws.
    ''' </summary>
    Friend WithEvents Keep3Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep2Down As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep3Up As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Keep2Up As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' Output lists the checks append to: L3up_KEEP gets qualifying three-digit numbers, L3tod_KEEP
    ''' their SortString forms and L2UP_KEEP their two-digit tails. Each row holds the number and
    ''' then its amount as text.
    ''' </summary>
    Friend WithEvents L3up_KEEP As System.Windows.Forms.ListView
    Friend WithEvents L3tod_KEEP As System.Windows.Forms.ListView
    Friend WithEvents L2UP_KEEP As System.Windows.Forms.ListView

    ''' <summary>
    ''' Sets the first two columns of every row in all eight result lists back to LimeGreen. It
    ''' touches only SubItems 0 and 1, so every row needs at least two subitems.
    ''' </summary>
    Public Sub ResetColor()
        For ROW_AAmon As Integer = 0 To L2up.Items.Count - 1
            L2up.Items.Item(ROW_AAmon).SubItems.Item(0).ForeColor = Color.LimeGreen
            L2up.Items.Item(ROW_AAmon).SubItems.Item(1).ForeColor = Color.LimeGreen
        Next
        For ROW_AAmon As Integer = 0 To L2down.Items.Count - 1
            L2down.Items.Item(ROW_AAmon).SubItems.Item(0).ForeColor = Color.LimeGreen
            L2down.Items.Item(ROW_AAmon).SubItems.Item(1).ForeColor = Color.LimeGreen
        Next
        For ROW_AAmon As Integer = 0 To L3up.Items.Count - 1
            L3up.Items.Item(ROW_AAmon).SubItems.Item(0).ForeColor = Color.LimeGreen
            L3up.Items.Item(ROW_AAmon).SubItems.Item(1).ForeColor = Color.LimeGreen
        Next
        For ROW_AAmon As Integer = 0 To L3down.Items.Count - 1
            L3down.Items.Item(ROW_AAmon).SubItems.Item(0).ForeColor = Color.LimeGreen
            L3down.Items.Item(ROW_AAmon).SubItems.Item(1).ForeColor = Color.LimeGreen
        Next
        For ROW_AAmon As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items.Item(ROW_AAmon).SubItems.Item(0).ForeColor = Color.LimeGreen
            L2tod.Items.Item(ROW_AAmon).SubItems.Item(1).ForeColor = Color.LimeGreen
        Next
        For ROW_AAmon As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items.Item(ROW_AAmon).SubItems.Item(0).ForeColor = Color.LimeGreen
            L3tod.Items.Item(ROW_AAmon).SubItems.Item(1).ForeColor = Color.LimeGreen
        Next
        For ROW_AAmon As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items.Item(ROW_AAmon).SubItems.Item(0).ForeColor = Color.LimeGreen
            LrunUp.Items.Item(ROW_AAmon).SubItems.Item(1).ForeColor = Color.LimeGreen
        Next
        For ROW_AAmon As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items.Item(ROW_AAmon).SubItems.Item(0).ForeColor = Color.LimeGreen
            LrunDown.Items.Item(ROW_AAmon).SubItems.Item(1).ForeColor = Color.LimeGreen
        Next
    End Sub
    ''' <summary>
    ''' Although it is named after L2up, this runs when Lno's selection changes. It selects the same
    ''' row index in six lists (not the run lists) and scrolls that row into view. Each list has its
    ''' own Try, so a list without that index does not stop the others.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        ' Clearing the selection also raises this event, and SelectedItems(0) would fail without
        ' this guard.
        If Lno.SelectedItems.Count = 0 Then Return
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
    End Sub
    ''' <summary>
    ''' When any of the eight lists gains focus, focus goes straight back to Lno, so keyboard input
    ''' stays on Lno and the other lists only mirror its selection.
    ''' </summary>
    Private Sub op(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunDown.GotFocus
        Lno.Focus()
    End Sub
    ''' <summary>
    ''' These text boxes likewise cannot keep focus and pass it to Lno.
    ''' </summary>
    Private Sub EN2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the tick run once. The DoEvents calls below pump
        ' messages, which could otherwise let another tick restart the load partway through.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังหาข้อมูล"
        Me.Cursor = Cursors.WaitCursor
        ' Painting of all eight lists is suspended around Run. BginEditALL and EndEditALL must
        ' stay paired or the lists stop redrawing.
        BginEditALL()
        ' DoEvents lets the status text and the wait cursor repaint while the work runs on the UI
        ' thread.
        System.Windows.Forms.Application.DoEvents()
        Call Run()
        Call EndEditALL()
        System.Windows.Forms.Application.DoEvents()


        ' In the second suspended section, keep data is refreshed first, then each list is filled
        ' and SumALL runs before painting resumes.
        BginEditALL()

        load_load_keep2()

        Call LOAD2UP()
        System.Windows.Forms.Application.DoEvents()

        Call Load2Down()
        System.Windows.Forms.Application.DoEvents()

        Call Load3UP()
        System.Windows.Forms.Application.DoEvents()

        Call Load3Down()
        System.Windows.Forms.Application.DoEvents()

        Call Load2Tod()
        System.Windows.Forms.Application.DoEvents()

        Call Load3Tod()
        System.Windows.Forms.Application.DoEvents()

        Call LoadRunUp()
        System.Windows.Forms.Application.DoEvents()

        Call LoadRunDown()
        System.Windows.Forms.Application.DoEvents()


        Call SumALL()

        Call EndEditALL()
        Me.Cursor = Cursors.Default
        PanelEx1.Visible = False
        ' The check reads the loaded L3up, L3tod and L2up rows, so it must come after the loaders.
        IS_LOADed = True
        เช็ค3ตัวตรง()

        ' If none of the three keep lists received a row, the status panel is left showing with a
        ' message instead of staying hidden.
        If L3up_KEEP.Items.Count = 0 And L2UP_KEEP.Items.Count = 0 And L3tod_KEEP.Items.Count = 0 Then
            PanelEx1.Visible = True
            PanelEx1.Text = "เรียบร้อยยอดกำไรเป็น 0"
        End If
    End Sub
    ''' <summary>
    ''' Scans every L3up row. A row is kept only when its amount exceeds Keep3Up and เช็ค3ตัวโต๊ด
    ''' confirms both the tod and the two-digit amounts. The number is stripped of '|' and spaces
    ''' before use, and rows are appended to L3up_KEEP without clearing it first.
    ''' </summary>
    Public Sub เช็ค3ตัวตรง()
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังตรวจสอบเลข3ตัวตรง"
        System.Windows.Forms.Application.DoEvents()
        For roww As Integer = 0 To L3up.Items.Count - 1
            ' Empty amounts are skipped, because CInt on empty text would throw.
            If L3up.Items(roww).SubItems.Item(1).Text <> "" Then
                If CInt(L3up.Items(roww).SubItems.Item(1).Text) > CInt(Keep3Up.Text) Then
                    If เช็ค3ตัวโต๊ด(L3up.Items(roww).SubItems.Item(0).Text.Replace("|", "").Replace(" ", "")) Then
                        L3up_KEEP.Items.Add(L3up.Items(roww).SubItems.Item(0).Text.Replace("|", "").Replace(" ", ""))
                        L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(CStr(Cdec2(L3up.Items(roww).SubItems.Item(1).Text, False)))
                    End If
                End If
            End If
        Next
        PanelEx1.Visible = False
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Returns True at the first L3tod row that meets three tests: its cleaned number equals
    ''' SortString(NNN), its amount exceeds Keep3tod, and the last two digits of NNN get a positive
    ''' L2up amount from เช็ค2ตัว. On that match it also records the tod number and the two-digit
    ''' pair, each once. Returns False if no row meets all three. It leaves PanelEx1 shown and the
    ''' wait cursor on, and เช็ค3ตัวตรง restores them.
    ''' </summary>
    Function เช็ค3ตัวโต๊ด(ByVal NNN As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Visible = True
        PanelEx1.Text = "กำลังตรวจสอบเลขอั้น3ตัวเท่ากัน"

        System.Windows.Forms.Application.DoEvents()
        เช็ค3ตัวโต๊ด = False
        ' Rows are compared with the SortString form of NNN, not with NNN itself.
        Dim NEE As String = SortString(NNN)
        For roww As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(roww).SubItems.Item(0).Text.ToString.Replace("|", "").Replace(" ", "") = NEE And Cdec2(L3tod.Items(roww).SubItems.Item(1).Text, False) > CInt(Keep3tod.Text) Then
                PanelEx1.Text = "พบเลข3ตัวโต๊ด " & L3tod.Items(roww).SubItems.Item(0).Text.ToString.Replace("|", "").Replace(" ", "") & " *กำลังหาเลขเบิ้ล"
                ' Takes the characters at positions 1 and 2, so NNN must be at least three
                ' characters long; for example, 123 gives 23.
                Dim N As String = NNN.Substring(1, 2)
                Dim NN As Integer = เช็ค2ตัว(N)

                ' A zero from เช็ค2ตัว means no L2up row passed, so scanning moves on to later
                ' L3tod rows.
                If NN > 0 Then
                    Dim todCheck As Boolean = False
                    ' Duplicate guard: the tod number is added only if L3tod_KEEP does not already
                    ' hold it. Different NNN values that give the same NEE would otherwise add it
                    ' twice.
                    For kk As Integer = 0 To L3tod_KEEP.Items.Count - 1
                        If L3tod_KEEP.Items(kk).SubItems.Item(0).Text = NEE Then
                            todCheck = True
                            Exit For
                        End If
                    Next
                    If Not todCheck Then
                        L3tod_KEEP.Items.Add(NEE)
                        L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(CStr(CInt(L3tod.Items(roww).SubItems.Item(1).Text)))
                    End If
                    Dim ischeck As Boolean = False
                    ' The same duplicate guard applies to the two-digit tail in L2UP_KEEP, which
                    ' is stored with the amount from เช็ค2ตัว.
                    For kk As Integer = 0 To L2UP_KEEP.Items.Count - 1
                        If L2UP_KEEP.Items(kk).SubItems.Item(0).Text = N Then
                            ischeck = True
                            Exit For
                        End If
                    Next
                    If Not ischeck Then
                        L2UP_KEEP.Items.Add(N)
                        L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(CStr(NN))
                    End If

                    Return True
                End If
            End If
        Next

    End Function
    ''' <summary>
    ''' Scans all L2up rows for the cleaned number NN with an amount above Keep2Up. Each match
    ''' overwrites the result, so the last matching row wins, and 0 means nothing matched. For
    ''' example, rows 23 with 500 and 23 with 800 over a threshold of 100 return 800, and CInt
    ''' rounds the Cdec2 value to a whole number.
    ''' </summary>
    Function เช็ค2ตัว(ByVal NN As String) As Integer
        PanelEx1.Text = "กำลังหาเลขเบิ้ล 2 ตัว"

        System.Windows.Forms.Application.DoEvents()
        Dim NumberKEEP As Integer = 0
        For roww As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(roww).SubItems.Item(0).Text.ToString.Replace("|", "").Replace(" ", "") = NN And Cdec2(L2up.Items(roww).SubItems.Item(1).Text, False) > CInt(Keep2Up.Text) Then
                PanelEx1.Text = "พบเลข 2 ตัวบน " & L2up.Items(roww).SubItems.Item(0).Text.ToString.Replace("|", "").Replace(" ", "") & " *กำลังตรวจสอบ3ตัวบน"
                NumberKEEP = CInt(Cdec2(L2up.Items(roww).SubItems.Item(1).Text, False))
            End If
        Next
        Return NumberKEEP
    End Function

    ''' <summary>
    ''' Clears DataKEEP2 and refills it with the NO, Keep and KeepR columns of every THOUCHKEEP_2
    ''' row whose FLAG is '1', each converted with CStr. Clearing first stops repeated loads from
    ''' piling up rows.
    ''' </summary>
    Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim f As DataSet = connect("select * from  THOUCHKEEP_2 where FLAG='1' ")
        For k As Integer = 0 To f.Tables(0).Rows.Count - 1
            data_local.DataKEEP2.AddDataKEEP2Row(CStr(f.Tables(0).Rows(k)("NO")), CStr(f.Tables(0).Rows(k)("Keep")), CStr(f.Tables(0).Rows(k)("KeepR")))
        Next
    End Sub
    ''' <summary>
    ''' Calls BeginUpdate on all eight lists so that bulk changes do not repaint row by row. Each
    ''' call needs its EndEditALL counterpart.
    ''' </summary>
    Sub BginEditALL()
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()

    End Sub
    ''' <summary>
    ''' Resumes painting of the lists suspended by BginEditALL, which then redraw with the rows
    ''' added in the meantime.
    ''' </summary>
    Sub EndEditALL()
        L2up.EndUpdate()
        L3up.EndUpdate()
        L2down.EndUpdate()
        L3down.EndUpdate()
        L2tod.EndUpdate()
        L3tod.EndUpdate()
        LrunDown.EndUpdate()
        LrunUp.EndUpdate()
    End Sub
    ''' <summary>
    ''' The Keep boxes form a ring in Right-arrow order: Keep2Up, Keep3Up, Keep2Down, Keep3Down,
    ''' Keep2tod, Keep3tod, KeepRunUp, KeepRunDown, then back to Keep2Up. Left goes the other way,
    ''' and Enter returns focus to Lno. Each handler below is one step of that ring.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep2Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep2tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub KeepRunUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last box in the ring: Right wraps back to Keep2Up, and Left steps back to KeepRunUp.
    ''' </summary>
    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
End Class
