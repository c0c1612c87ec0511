' Loads one settings row from tb_COM into eight groups of text boxes, each with six numbered
' fields and a Max field, and also loads a notification check box. Focus handlers keep every box
' numeric by turning blank or non-numeric text into 0. Group buttons pass a group key to
' FrmSettings2_1 or FrmSettings2_Close and show it modally. After the dialog closes, they refresh
' a list with List_เก็บรายตัว or List_เลขปิด.
Imports System.Data.OleDb
Partial Public Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Copies the first row returned for refer = '0' onto the form. At least one such row must
    ''' exist, because Rows(0) is read with no check. Each box takes the column of the matching
    ''' name, so renaming a column or a box means changing the other too. Values reach Text through
    ''' an implicit conversion from Object.
    ''' </summary>
    Sub LOADSettings()

        Dim dt As DataSet

        dt = connect("select * from tb_COM where refer ='0'")
        Me.T2UP1.Text = dt.Tables(0).Rows(0)("2UP1")
        Me.T2UP2.Text = dt.Tables(0).Rows(0)("2UP2")
        Me.T2UP3.Text = dt.Tables(0).Rows(0)("2UP3")
        Me.T2UP4.Text = dt.Tables(0).Rows(0)("2UP4")
        Me.T2UP5.Text = dt.Tables(0).Rows(0)("2UP5")
        Me.T2UP6.Text = dt.Tables(0).Rows(0)("2UP6")
        Me.T2UPmax.Text = dt.Tables(0).Rows(0)("2UPmax")

        Me.T3UP1.Text = dt.Tables(0).Rows(0)("3UP1")
        Me.T3UP2.Text = dt.Tables(0).Rows(0)("3UP2")
        Me.T3UP3.Text = dt.Tables(0).Rows(0)("3UP3")
        Me.T3UP4.Text = dt.Tables(0).Rows(0)("3UP4")
        Me.T3UP5.Text = dt.Tables(0).Rows(0)("3UP5")
        Me.T3UP6.Text = dt.Tables(0).Rows(0)("3UP6")
        Me.T3UPmax.Text = dt.Tables(0).Rows(0)("3UPmax")

        Me.T2DOwn1.Text = dt.Tables(0).Rows(0)("2DOwn1")
        Me.T2DOwn2.Text = dt.Tables(0).Rows(0)("2DOwn2")
        Me.T2DOwn3.Text = dt.Tables(0).Rows(0)("2DOwn3")
        Me.T2DOwn4.Text = dt.Tables(0).Rows(0)("2DOwn4")
        Me.T2DOwn5.Text = dt.Tables(0).Rows(0)("2DOwn5")
        Me.T2DOwn6.Text = dt.Tables(0).Rows(0)("2DOwn6")
        Me.T2DOwnMax.Text = dt.Tables(0).Rows(0)("2DOwnMax")

        ' T3DOwn1 here and T3Down1 in the focus and button handlers are the same control, because
        ' Visual Basic identifiers ignore case.
        Me.T3DOwn1.Text = dt.Tables(0).Rows(0)("3DOwn1")
        Me.T3DOwn2.Text = dt.Tables(0).Rows(0)("3DOwn2")
        Me.T3DOwn3.Text = dt.Tables(0).Rows(0)("3DOwn3")
        Me.T3DOwn4.Text = dt.Tables(0).Rows(0)("3DOwn4")
        Me.T3DOwn5.Text = dt.Tables(0).Rows(0)("3DOwn5")
        Me.T3DOwn6.Text = dt.Tables(0).Rows(0)("3DOwn6")
        Me.T3DOwnMax.Text = dt.Tables(0).Rows(0)("3DOwnMax")

        Me.T2tod1.Text = dt.Tables(0).Rows(0)("2tod1")
        Me.T2tod2.Text = dt.Tables(0).Rows(0)("2tod2")
        Me.T2tod3.Text = dt.Tables(0).Rows(0)("2tod3")
        Me.T2tod4.Text = dt.Tables(0).Rows(0)("2tod4")
        Me.T2tod5.Text = dt.Tables(0).Rows(0)("2tod5")
        Me.T2tod6.Text = dt.Tables(0).Rows(0)("2tod6")
        Me.T2todMax.Text = dt.Tables(0).Rows(0)("2todMax")

        Me.T3tod1.Text = dt.Tables(0).Rows(0)("3tod1")
        Me.T3tod2.Text = dt.Tables(0).Rows(0)("3tod2")
        Me.T3tod3.Text = dt.Tables(0).Rows(0)("3tod3")
        Me.T3tod4.Text = dt.Tables(0).Rows(0)("3tod4")
        Me.T3tod5.Text = dt.Tables(0).Rows(0)("3tod5")
        Me.T3tod6.Text = dt.Tables(0).Rows(0)("3tod6")
        Me.T3todMax.Text = dt.Tables(0).Rows(0)("3todMax")

        '--------------------------- วิ่ง ----------------------------------

        Me.TrunUP1.Text = dt.Tables(0).Rows(0)("RUN_UP1")
        ' The two run groups read columns with a RUN_ prefix rather than a leading digit, but they
        ' follow the same six-plus-Max layout.
        Me.TrunUP2.Text = dt.Tables(0).Rows(0)("RUN_UP2")
        Me.TrunUP3.Text = dt.Tables(0).Rows(0)("RUN_UP3")
        Me.TrunUP4.Text = dt.Tables(0).Rows(0)("RUN_UP4")
        Me.TrunUP5.Text = dt.Tables(0).Rows(0)("RUN_UP5")
        Me.TrunUP6.Text = dt.Tables(0).Rows(0)("RUN_UP6")
        Me.TrunUPMax.Text = dt.Tables(0).Rows(0)("RUN_UPMax")

        Me.TrunDown1.Text = dt.Tables(0).Rows(0)("RUN_Down1")
        Me.TrunDown2.Text = dt.Tables(0).Rows(0)("RUN_Down2")
        Me.TrunDown3.Text = dt.Tables(0).Rows(0)("RUN_Down3")
        Me.TrunDown4.Text = dt.Tables(0).Rows(0)("RUN_Down4")
        Me.TrunDown5.Text = dt.Tables(0).Rows(0)("RUN_Down5")
        Me.TrunDown6.Text = dt.Tables(0).Rows(0)("RUN_Down6")
        Me.TrunDownMax.Text = dt.Tables(0).Rows(0)("RUN_DownMax")
        ' Notify_un is read inside Try so that a missing column, or a value that cannot become a
        ' Boolean, leaves the check box unchanged instead of stopping the load. All text boxes are
        ' already filled by this point.
        Try
            Me.CheckBox1.Checked = dt.Tables(0).Rows(0)("Notify_un")
        Catch ex As Exception

        End Try

        ' notify_un takes the check box state after the attempt. It matches the stored value when
        ' the read works, and the box's earlier state when it fails.
        notify_un = Me.CheckBox1.Checked
        '--------------------------------------------------------
        Me.T2UP1.Focus()
    End Sub
    ''' <summary>
    ''' Runs for the six numbered boxes of each group; the Max boxes use AllMaxLostFocus instead.
    ''' sender is late bound, so every wired control must expose Text. Blank text and text that
    ''' IsNumeric rejects, such as "12a", both become "0", so a box never stays empty or non-numeric
    ''' after losing focus.
    ''' </summary>
    Private Sub lost(sender As Object, e As System.EventArgs) Handles T2UP1.LostFocus, T3UP1.LostFocus, T2DOwn1.LostFocus, T3Down1.LostFocus, T2tod1.LostFocus, T3tod1.LostFocus, T2UP2.LostFocus, T3UP2.LostFocus, T2DOwn2.LostFocus, T3Down2.LostFocus, T2tod2.LostFocus, T3tod2.LostFocus, TrunUP1.LostFocus, TrunDown1.LostFocus, T2UP3.LostFocus, T3UP3.LostFocus, T3Down3.LostFocus, T2DOwn3.LostFocus, T2tod3.LostFocus, T3tod3.LostFocus, T2UP4.LostFocus, T3UP4.LostFocus, T2DOwn4.LostFocus, T3Down4.LostFocus, T2tod4.LostFocus, T3tod4.LostFocus, T2UP5.LostFocus, T3UP5.LostFocus, T2DOwn5.LostFocus, T3Down5.LostFocus, T2tod5.LostFocus, T3tod5.LostFocus, T2UP6.LostFocus, T3UP6.LostFocus, T2DOwn6.LostFocus, T3Down6.LostFocus, T2tod6.LostFocus, T3tod6.LostFocus, TrunUP2.LostFocus, TrunUP3.LostFocus, TrunUP4.LostFocus, TrunUP5.LostFocus, TrunUP6.LostFocus, TrunDown2.LostFocus, TrunDown3.LostFocus, TrunDown4.LostFocus, TrunDown5.LostFocus, TrunDown6.LostFocus
        If sender.Text = "" Then sender.Text = 0
        If Not IsNumeric(sender.Text) Then sender.Text = 0
    End Sub
    ''' <summary>
    ''' Although named ButtonX1_Click, this handles B_2UP. Link_Group gets the column name of the
    ''' group's third field, "2UP3", and Label12 gets T2UP3's current text. Both are set before
    ''' ShowDialog so the dialog has them when it opens. ShowDialog blocks until the dialog closes,
    ''' so List_เก็บรายตัว runs only afterwards. The next seven handlers repeat this with their own
    ''' key and third box.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles B_2UP.Click
        FrmSettings2_1.Link_Group = "2UP3"
        FrmSettings2_1.Label12.Text = Me.T2UP3.Text
        FrmSettings2_1.ShowDialog()
        List_เก็บรายตัว()
    End Sub

    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles B_3UP.Click
        FrmSettings2_1.Link_Group = "3UP3"
        FrmSettings2_1.Label12.Text = Me.T3UP3.Text
        FrmSettings2_1.ShowDialog()
        List_เก็บรายตัว()
    End Sub

    Private Sub ButtonX3_Click(sender As System.Object, e As System.EventArgs) Handles B_2DOWN.Click
        FrmSettings2_1.Link_Group = "2DOwn3"
        FrmSettings2_1.Label12.Text = Me.T2DOwn3.Text
        FrmSettings2_1.ShowDialog()
        List_เก็บรายตัว()
    End Sub
    Private Sub ButtonX4_Click(sender As System.Object, e As System.EventArgs) Handles B_3DOWN.Click
        FrmSettings2_1.Link_Group = "3Down3"
        FrmSettings2_1.Label12.Text = Me.T3Down3.Text
        FrmSettings2_1.ShowDialog()
        List_เก็บรายตัว()
    End Sub
    Private Sub ButtonX5_Click(sender As System.Object, e As System.EventArgs) Handles B_2TOD.Click
        FrmSettings2_1.Link_Group = "2tod3"
        FrmSettings2_1.Label12.Text = Me.T2tod3.Text
        FrmSettings2_1.ShowDialog()
        List_เก็บรายตัว()
    End Sub
    Private Sub ButtonX6_Click(sender As System.Object, e As System.EventArgs) Handles B_3TOD.Click
        FrmSettings2_1.Link_Group = "3tod3"
        FrmSettings2_1.Label12.Text = Me.T3tod3.Text
        FrmSettings2_1.ShowDialog()
        List_เก็บรายตัว()
    End Sub
    Private Sub ButtonX7_Click(sender As System.Object, e As System.EventArgs) Handles B_RUNUP.Click
        FrmSettings2_1.Link_Group = "RUN_UP3"
        FrmSettings2_1.Label12.Text = Me.TrunUP3.Text
        FrmSettings2_1.ShowDialog()
        List_เก็บรายตัว()
    End Sub
    Private Sub ButtonX8_Click(sender As System.Object, e As System.EventArgs) Handles B_RUNDOWN.Click
        FrmSettings2_1.Link_Group = "RUN_Down3"
        FrmSettings2_1.Label12.Text = Me.TrunDown3.Text
        FrmSettings2_1.ShowDialog()
        List_เก็บรายตัว()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick


    End Sub

    ''' <summary>
    ''' Wired to ButtonX1 itself, not to the ButtonX1_Click method above, which handles B_2UP.
    ''' </summary>
    Private Sub ButtonX1_Click_1(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Applies the same reset rule as lost to the eight Max boxes: "" or non-numeric text becomes
    ''' "0".
    ''' </summary>
    Private Sub AllMaxLostFocus(sender As Object, e As System.EventArgs) Handles T2UPmax.LostFocus, T3UPmax.LostFocus, T2DOwnMax.LostFocus, T3DownMax.LostFocus, T2todMax.LostFocus, T3todMax.LostFocus, TrunUPMax.LostFocus, TrunDownMax.LostFocus
        If sender.Text = "" Then sender.Text = 0
        If Not IsNumeric(sender.Text) Then sender.Text = 0
    End Sub


    Private Sub T2UP3_TextChanged(sender As System.Object, e As System.EventArgs) Handles T2UP3.TextChanged

    End Sub

    ''' <summary>
    ''' Follows the B_ button pattern but uses FrmSettings2_Close. Only Link_Group is set, with no
    ''' label text, and List_เลขปิด refreshes once the modal dialog closes. The keys match those of
    ''' the B_ buttons for the same group, for example "2UP3" here.
    ''' </summary>
    Private Sub C_2UP_Click(sender As System.Object, e As System.EventArgs) Handles C_2UP.Click
        FrmSettings2_Close.Link_Group = "2UP3"
        FrmSettings2_Close.ShowDialog()
        List_เลขปิด()
    End Sub

    Private Sub C_3UP_Click(sender As System.Object, e As System.EventArgs) Handles C_3UP.Click
        FrmSettings2_Close.Link_Group = "3UP3"
        FrmSettings2_Close.ShowDialog()
        List_เลขปิด()
    End Sub

    Private Sub C_2DOWN_Click(sender As System.Object, e As System.EventArgs) Handles C_2DOWN.Click
        FrmSettings2_Close.Link_Group = "2DOwn3"
        FrmSettings2_Close.ShowDialog()
        List_เลขปิด()
    End Sub

    Private Sub C_3DOWN_Click(sender As System.Object, e As System.EventArgs) Handles C_3DOWN.Click
        FrmSettings2_Close.Link_Group = "3Down3"
        FrmSettings2_Close.ShowDialog()
        List_เลขปิด()
    End Sub

    Private Sub C_2TOD_Click(sender As System.Object, e As System.EventArgs) Handles C_2TOD.Click
        FrmSettings2_Close.Link_Group = "2tod3"
        FrmSettings2_Close.ShowDialog()
        List_เลขปิด()
    End Sub

    Private Sub C_3TOD_Click(sender As System.Object, e As System.EventArgs) Handles C_3TOD.Click
        FrmSettings2_Close.Link_Group = "3tod3"
        FrmSettings2_Close.ShowDialog()
        List_เลขปิด()
    End Sub

    ''' <summary>
    ''' Uses the same "RUN_UP3" key as B_RUNUP, so both dialogs receive one name for the run-up
    ''' group.
    ''' </summary>
    Private Sub C_RUNUP_Click(sender As System.Object, e As System.EventArgs) Handles C_RUNUP.Click
        FrmSettings2_Close.Link_Group = "RUN_UP3"
        FrmSettings2_Close.ShowDialog()
        List_เลขปิด()
    End Sub
End Class
