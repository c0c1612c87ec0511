' Loads stored amounts from a database table into eight list views, one per category, and keeps
' them in step with the Lno list. A one-shot timer runs the load in a fixed order: it suspends
' redraw, calls Run, adds amounts with LoadKEEP, drops unused rows with DELETE_0, optionally
' sorts, totals with SumALL, then redraws. The row index is the shared key: LoadKEEP addresses
' rows by the ITM column, and selecting a row in Lno selects the same index in the other lists.
' Focus handlers and arrow-key handlers keep keyboard input on Lno and on a chain of Keep boxes.
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Text.Encoding
Imports System.Security.Cryptography
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Although named for L2up, this handles Lno's selection change and copies the selected index
    ''' to six lists; LrunUp and LrunDown are not included. Each list has its own Try, so a list
    ''' with fewer rows than the index throws, is silently skipped, and does not stop the remaining
    ''' lists.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
        If Lno.SelectedItems.Count <> 0 Then
            Try
                ' This assumes row i in each list describes the same item as row i in Lno.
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
    ''' When any of the eight result lists gets focus, focus is sent straight back to Lno, so clicks
    ''' and tabbing never leave the cursor in those lists.
    ''' </summary>
    Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2up.GotFocus, LrunUp.GotFocus, L3tod.GotFocus, L2tod.GotFocus, L3down.GotFocus, L2down.GotFocus, L3up.GotFocus, LrunDown.GotFocus
        Lno.Focus()

    End Sub
    ''' <summary>
    ''' The same redirect applies to these text boxes, so they behave as read-only displays for
    ''' keyboard focus.
    ''' </summary>
    Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrunUp.GotFocus, TrunDown.GotFocus, T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, T3Up.GotFocus, TextBoxX22.GotFocus, TRUN.GotFocus, TextBoxX21.GotFocus, T1.GotFocus, TextBoxX19.GotFocus, T2Up.GotFocus
        Lno.Focus()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer turns itself off first, so the load runs once each time the timer is enabled.
        Timer1.Enabled = False
        PanelEx1.Visible = True
        PanelEx1.Text = "รอบัดน้อย"
        ' DoEvents lets the waiting panel paint before the long load starts, because redraw of the
        ' lists is already suspended.
        BginEditALL() : Application.DoEvents()
        Run()
        ' LoadKEEP writes into existing rows by index, so the lists must already hold their rows
        ' when it runs.
        LoadKEEP()
        ' DELETE_0 runs on both branches; the flag only decides whether the eight lists are also
        ' sorted.
        If เรียงเลข = True Then
            DELETE_0()
        Else
            DELETE_0()
            Sort(L2up) : Sort(L2down) : Sort(L3up) : Sort(L3down) : Sort(L2tod) : Sort(L3tod) : Sort(LrunUp) : Sort(LrunDown)
        End If


        SumALL() : EndEditALL()
        PanelEx1.Visible = False

        ' Screens 768 pixels tall or less get a maximized window.
        If System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Removes every row whose second column holds the text รวม or is empty. Removing a row shifts
    ''' later rows up by one, so b counts removals and i - b points at the row that was originally
    ''' at i. Example: with rows A, B, C and B empty, i = 1 removes B and sets b to 1, then i = 2
    ''' reads index 1, which is now C. The loop bound is fixed from the starting count, so i - b
    ''' never passes the last row.
    ''' </summary>
    Public Sub DELETE_0()
        Dim b As Integer = 0
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i - b).SubItems(1).Text = "รวม" Or L2up.Items(i - b).SubItems(1).Text = "" Then
                L2up.Items(i - b).Remove()
                b = b + 1
            End If
        Next

        b = 0
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i - b).SubItems(1).Text = "รวม" Or L3up.Items(i - b).SubItems(1).Text = "" Then
                L3up.Items(i - b).Remove()
                b = b + 1
            End If
        Next
        b = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i - b).SubItems(1).Text = "รวม" Or L2down.Items(i - b).SubItems(1).Text = "" Then
                L2down.Items(i - b).Remove()
                b = b + 1
            End If
        Next
        b = 0
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i - b).SubItems(1).Text = "รวม" Or L3down.Items(i - b).SubItems(1).Text = "" Then
                L3down.Items(i - b).Remove()
                b = b + 1
            End If
        Next
        b = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i - b).SubItems(1).Text = "รวม" Or L2tod.Items(i - b).SubItems(1).Text = "" Then
                L2tod.Items(i - b).Remove()
                b = b + 1
            End If
        Next
        b = 0
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i - b).SubItems(1).Text = "รวม" Or L3tod.Items(i - b).SubItems(1).Text = "" Then
                L3tod.Items(i - b).Remove()
                b = b + 1
            End If
        Next

        b = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i - b).SubItems(1).Text = "รวม" Or LrunUp.Items(i - b).SubItems(1).Text = "" Then
                LrunUp.Items(i - b).Remove()
                b = b + 1
            End If
        Next
        b = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i - b).SubItems(1).Text = "รวม" Or LrunDown.Items(i - b).SubItems(1).Text = "" Then
                LrunDown.Items(i - b).Remove()
                b = b + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Picks the source table. With no CUST_ID it uses TOP_SEND_SERVER, or the archive table whose
    ''' name ends with จำนวนครั้งที่ส่งออก when that is set; otherwise it filters the per-customer
    ''' table by CUST_ID.
    ''' </summary>
    Public Sub LoadKEEP()
        Dim ds As DataSet = Nothing
        If CUST_ID = "" Then
            If จำนวนครั้งที่ส่งออก = "" Then
                ds = connect("SELECT * FROM TOP_SEND_SERVER ")
            Else
                ds = connect("SELECT * FROM TOP_SEND_SERVER_Old" & จำนวนครั้งที่ส่งออก & " ")
            End If

        Else
            Label1.Text = "พิมพ์รายชื่อ  ID " & CUST_ID
            ' Backslashes and single quotes in the ID are doubled so the value stays inside the
            ' SQL string literal.
            ds = connect("SELECT * FROM TOP_SEND_SERVER_BY_CUST_ID where CUST_ID='" & Replace(Replace(CStr(CUST_ID & ""), "\", "\\"), "'", "''") & "' ")
        End If

        ' For each row, T2U chooses the list, ITM gives the row index, and AMT is added to that
        ' row's second column as a Decimal and written back as text. Example: existing "100" plus
        ' AMT 50 gives "150". Rows with an unmatched T2U are ignored. ITM must be a valid index,
        ' and the existing text must convert with CDec, or the loop throws.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i)("T2U") = "R2up" Then
                L2up.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("AMT")))
            Else
                If ds.Tables(0).Rows(i)("T2U") = "R3up" Then
                    L3up.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text = CStr(CDec(L3up.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("AMT")))
                Else
                    If ds.Tables(0).Rows(i)("T2U") = "R2down" Then
                        L2down.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("AMT")))
                    Else
                        If ds.Tables(0).Rows(i)("T2U") = "R3down" Then
                            L3down.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text = CStr(CDec(L3down.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("AMT")))
                        Else
                            If ds.Tables(0).Rows(i)("T2U") = "R2tod" Then
                                L2tod.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text = CStr(CDec(L2tod.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("AMT")))
                            Else
                                If ds.Tables(0).Rows(i)("T2U") = "R3tod" Then
                                    L3tod.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text = CStr(CDec(L3tod.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("AMT")))
                                Else
                                    If ds.Tables(0).Rows(i)("T2U") = "Aup" Then
                                        LrunUp.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text = CStr(CDec(LrunUp.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("AMT")))
                                    Else
                                        If ds.Tables(0).Rows(i)("T2U") = "Adown" Then
                                            LrunDown.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text = CStr(CDec(LrunDown.Items(CInt(ds.Tables(0).Rows(i)("ITM"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i)("AMT")))
                                        End If

                                    End If


                                End If

                            End If
                        End If
                    End If
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' These calls must be matched one for one by EndEditALL, or the lists stay frozen without
    ''' repainting.
    ''' </summary>
    Public Sub BginEditALL()
        L2up.BeginUpdate() : L3up.BeginUpdate() : L2down.BeginUpdate() : L3down.BeginUpdate() : L2tod.BeginUpdate()
        L3tod.BeginUpdate() : LrunDown.BeginUpdate() : LrunUp.BeginUpdate()
    End Sub
    Public Sub EndEditALL()
        L2up.EndUpdate() : L3up.EndUpdate() : L2down.EndUpdate() : L3down.EndUpdate() : L2tod.EndUpdate()
        L3tod.EndUpdate() : LrunDown.EndUpdate() : LrunUp.EndUpdate()
    End Sub

    ''' <summary>
    ''' Left and Right move along a fixed chain of boxes: KeepRunDown, Keep2Up, Keep3Up, Keep2Down,
    ''' Keep3Down, Keep2tod. Enter returns focus to Lno, and other keys are left alone.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        Else
            If e.KeyCode = Keys.Left Then
                KeepRunDown.Focus()
            Else
                If e.KeyCode = Keys.Enter Then
                    Lno.Focus()
                End If

            End If


        End If
    End Sub

    Private Sub Keep3Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        Else
            If e.KeyCode = Keys.Left Then
                Keep2Up.Focus()
            Else
                If e.KeyCode = Keys.Enter Then
                    Lno.Focus()
                End If

            End If


        End If
    End Sub

    Private Sub Keep2Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        Else
            If e.KeyCode = Keys.Left Then
                Keep3Up.Focus()
            Else
                If e.KeyCode = Keys.Enter Then
                    Lno.Focus()
                End If

            End If


        End If
    End Sub

    ''' <summary>
    ''' Right leads on to Keep2tod, so this is not the end of the chain.
    ''' </summary>
    Private Sub Keep3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        Else
            If e.KeyCode = Keys.Left Then
                Keep2Down.Focus()
            Else
                If e.KeyCode = Keys.Enter Then
                    Lno.Focus()
                End If

            End If


        End If
    End Sub

End Class
