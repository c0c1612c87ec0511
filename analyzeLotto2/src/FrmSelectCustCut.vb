''' <summary>
''' Lets the user choose which customers to cut, either by ticking rows in ListView1 or by clicking
''' a group button built from the rows of dataset a. Load resets the result fields, switches
''' captions to English when lang is "E", and builds the group buttons (LOAD_G) and the customer
''' list (LOAD_C). Each row's ImageIndex is its tick (1 ticked, 0 not), and runcheck_cust turns the
''' ticks into LabelX2's text: "-" when row 0 ("all") is ticked, otherwise a comma-separated list of
''' quoted names. OK copies that text into CUST_ID, with "-" becoming empty, and sets IS_OK, so a
''' caller reads both fields once the form closes. Dataset a must already hold a table before Load,
''' because LOAD_G reads Tables(0).
''' </summary>
Public Class FrmSelectCustCut
    ''' <summary>
    ''' Stays False unless ButtonX1_Click gets past its empty check; Cancel and Load both set it
    ''' back to False.
    ''' </summary>
    Public IS_OK As Boolean = False
    ''' <summary>
    ''' Holds names in the form "'A','B'", or "" when all customers are chosen or the delete-all box
    ''' was ticked.
    ''' </summary>
    Public CUST_ID = ""
    ''' <summary>
    ''' LOAD_G reads customer_node and customer_namex from Tables(0) and expects rows with the same
    ''' node to sit next to each other, since each run of equal nodes becomes one group.
    ''' </summary>
    Public a As New DataSet
    Public FORMLOAD As Boolean = True

    Private Sub FrmSelectCustCut_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FORMLOAD = True
    End Sub

    Private Sub FrmSelectCustCut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load resets the result fields, so a form shown again starts with no result.
        FORMLOAD = True
        CheckBox1.Checked = False
        IS_OK = False
        CUST_ID = ""

        If lang = "E" Then
            Me.Text = "Select To Cut."
            Label1.Text = "Select To Cut."
            Label2.Text = "Suggests that select price that is correct example(do not choose small price)"
            Label3.Text = "Suggested, click the enter button instead of the mouse to rapid operation (must click the mouse on the number first)."
            Label4.Text = "Note...always show you the number of client to use only let you see... it's cut by correct number..."
            Label5.Text = ""
            LabelX1.Text = "Customer"
            CheckBox1.Text = "Delete all selected customer and then combine cut"
            ButtonX1.Text = "Ok"
            ButtonX2.Text = "Cancel"
            GroupPanel1.Text = "Select to cut"
        End If



        LOAD_G()
        LOAD_C()
        FORMLOAD = False
        ' The timer fires only after Load returns, so the focus and key presses in Timer1_Tick
        ' reach a list that is already filled.
        Timer1.Enabled = True

    End Sub

    Sub LOAD_G()

        FlowLayoutPanel1.Controls.Clear()

        ' Example: rows with nodes 1,1,2 and names A,B,A give the groups "'A','B'" and "'A'", so
        ' two buttons.
        If a.Tables(0).Rows.Count <> 0 Then

            Dim nowshow_ = ""


            Dim aa As New ArrayList
            Dim nownode = 0
            For i As Integer = 0 To a.Tables(0).Rows.Count - 1
                ' nownode starts at 0, so a nonzero first node counts as a change; the i <> 0
                ' guard stops the still-empty string from being stored.
                If nownode <> a.Tables(0).Rows(i).Item("customer_node") Then

                    nownode = a.Tables(0).Rows(i).Item("customer_node")

                    If i <> 0 Then

                        ' Groups whose quoted name string is identical are added once, so two
                        ' nodes with the same members share one button.
                        Dim ki = False
                        For j As Integer = 0 To aa.Count - 1
                            If aa(j) = nowshow_ Then
                                ki = True
                            End If
                        Next
                        If ki = False Then
                            aa.Add(nowshow_)
                        End If

                    End If
                    nowshow_ = ""

                End If


                If nowshow_ = "" Then
                    nowshow_ = "'" + a.Tables(0).Rows(i).Item("customer_namex") + "'"
                Else
                    nowshow_ += "," + "'" + a.Tables(0).Rows(i).Item("customer_namex") + "'"
                End If

            Next
            ' The last run has no node change after it, so it is flushed here.
            If nowshow_ <> "" Then
                Dim ki = False
                For j As Integer = 0 To aa.Count - 1
                    If aa(j) = nowshow_ Then
                        ki = True
                    End If
                Next
                If ki = False Then
                    aa.Add(nowshow_)
                End If
            End If


            For ii As Integer = 0 To aa.Count - 1
                Dim btnnodex1 As New DevComponents.DotNetBar.ButtonX
                btnnodex1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
                btnnodex1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
                btnnodex1.Image = Global.analyze_Lotto2.My.Resources.Resources.User_group
                btnnodex1.Name = CStr(ii)
                btnnodex1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10)
                btnnodex1.Size = New System.Drawing.Size(382, 89)
                btnnodex1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
                btnnodex1.TabIndex = 0
                btnnodex1.Cursor = System.Windows.Forms.Cursors.Hand
                btnnodex1.FocusCuesEnabled = False
                ' The button text is the quoted name list that nodebtn_click searches for each
                ' customer.
                btnnodex1.Text = CStr(aa.Item(ii))
                AddHandler btnnodex1.Click, AddressOf nodebtn_click
                FlowLayoutPanel1.Controls.Add(btnnodex1)
            Next

        Else
        End If

    End Sub

    Private Sub nodebtn_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Each control is cast to ButtonX; the panel holds only the buttons LOAD_G added.
        For i As Integer = 0 To FlowLayoutPanel1.Controls.Count - 1
            Dim aq As DevComponents.DotNetBar.ButtonX = Me.FlowLayoutPanel1.Controls(i)
            aq.Checked = False
        Next

        sender.checked = True


        ' Untick every row, including row 0, so only the group's members end up ticked.
        For i As Integer = 0 To Me.ListView1.Items.Count - 1
            Me.ListView1.Items(i).ImageIndex = 0

        Next

        ' Starts at 1 to skip the "all" row. The quotes around the name keep a name like A from
        ' matching inside 'AB'.
        For i As Integer = 1 To Me.ListView1.Items.Count - 1
            If sender.Text.ToString.IndexOf("" + Chr(39) + Me.ListView1.Items(i).SubItems(1).Text + Chr(39) + "") <> -1 Then
                Me.ListView1.Items(i).ImageIndex = 1
            End If
        Next

        Call runcheck_cust()

    End Sub

    Sub LOAD_C()
        ' Row 0 is the "all customers" row; its "-" subitems give runcheck_cust nothing to
        ' collect.
        Dim aa = "ลูกค้าทั้งหมด"
        If lang = "E" Then aa = "All Customers"

        Me.ListView1.Items.Clear()
        Me.ListView1.Items.Add(aa)
        Me.ListView1.Items(0).SubItems.Add("-")
        Me.ListView1.Items(0).SubItems.Add("-")

        Me.ListView1.Items(0).ImageIndex = 1


        Dim a As DataSet
        ' This local a hides the field a; it holds the customer table, not the groups.
        a = connect("SELECT * FROM buy_lotto_customer ORDER BY  customer_id")


        For i As Integer = 0 To a.Tables(0).Rows.Count - 1

            ' SubItems(1) holds the plain name used for matching and output, and SubItems(2) holds
            ' the id; every row starts ticked to match row 0.
            Me.ListView1.Items.Add("'" + a.Tables(0).Rows(i).Item("customer_namex") + "'" + a.Tables(0).Rows(i).Item("customer_id"))
            Me.ListView1.Items(Me.ListView1.Items.Count - 1).SubItems.Add(a.Tables(0).Rows(i).Item("customer_namex"))
            Me.ListView1.Items(Me.ListView1.Items.Count - 1).SubItems.Add(a.Tables(0).Rows(i).Item("customer_id"))
            Me.ListView1.Items(Me.ListView1.Items.Count - 1).ImageIndex = 1
        Next
        ' "-" matches the starting state in which row 0 is ticked.
        LabelX2.Text = "-"
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        IS_OK = False
        Me.Close()

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' LabelX2 is empty only when runcheck_cust found no ticked rows.
        If LabelX2.Text = "" Then
            MessageBox.Show("กรุณา เลือกลูกค้าอย่างน้อย 1 คน", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            CUST_ID = LabelX2.Text
            If CUST_ID = "-" Then CUST_ID = ""

            IS_OK = True

            ' The delete-all path overrides any selection: it clears CUST_ID, sets ตัดแบบรวม to
            ' False, and sends both DELETE statements to connect as a single batch.
            If CheckBox1.Checked = True Then
                ตัดแบบรวม = False
                CUST_ID = ""

                Dim saq1 As String

                saq1 = "DELETE FROM buy_lotto_customer "


                saq1 += " DELETE FROM buy_lotto_customer_detail "
                connect(saq1)
                MessageBox.Show("ดำเนิน การเรียบร้อย", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


            Me.Close()

        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off at once makes the tick run only once.
        Timer1.Enabled = False
        ListView1.Focus()
        ' Down then Up moves the keyboard selection away and back onto a row in the now-focused
        ' list.
        SendKeys.Send("{DOWN}")
        SendKeys.Send("{UP}")
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown

        ' Enter needs a selected row and then acts as OK; it uses the current ticks and does not
        ' toggle the selected row.
        If e.KeyData = Keys.Enter Then
            If Me.ListView1.SelectedItems.Count = 0 Then
                MessageBox.Show("กรุณา เลือกลูกค้าอย่างน้อย 1 คน " & Chr(13) & "โดยการ คลิกเมาส์ 1 ที")

                Exit Sub
            End If
            ButtonX1.Focus()

            ButtonX1_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The list is disabled while delete-all is ticked, so its ticks can't change.
        If CheckBox1.Checked Then
            ListView1.Enabled = False
            ListView1.ForeColor = Color.Gray
        Else
            ListView1.Enabled = True
            ListView1.ForeColor = Color.Black
        End If

    End Sub
    Private Sub ListView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        If Me.ListView1.SelectedItems.Count <> 0 Then


            ' Clicking row 0 toggles every row at once: if "all" was ticked, every row is cleared,
            ' otherwise every row is ticked.
            If Me.ListView1.SelectedItems(0).Index = 0 Then
                If Me.ListView1.SelectedItems(0).ImageIndex = 1 Then
                    For i As Integer = 0 To Me.ListView1.Items.Count - 1
                        Me.ListView1.Items(i).ImageIndex = 0

                    Next

                Else


                    For i As Integer = 0 To Me.ListView1.Items.Count - 1
                        Me.ListView1.Items(i).ImageIndex = 1

                    Next
                End If
            Else
                ' If "all" is ticked, clicking a customer clears everything and ticks only that
                ' row. Otherwise the click toggles just that row.
                If Me.ListView1.Items(0).ImageIndex = 1 Then
                    For i As Integer = 0 To Me.ListView1.Items.Count - 1
                        Me.ListView1.Items(i).ImageIndex = 0
                    Next

                    Me.ListView1.SelectedItems(0).ImageIndex = 1
                Else
                    If Me.ListView1.SelectedItems(0).ImageIndex = 1 Then
                        Me.ListView1.SelectedItems(0).ImageIndex = 0
                    Else
                        Me.ListView1.SelectedItems(0).ImageIndex = 1
                    End If
                End If

            End If
            Call runcheck_cust()
        End If
        ' Any click on the list unchecks the group buttons, since the ticks may no longer match a
        ' group.
        For i As Integer = 0 To FlowLayoutPanel1.Controls.Count - 1
            Dim aq As DevComponents.DotNetBar.ButtonX = Me.FlowLayoutPanel1.Controls(i)
            aq.Checked = False
        Next

    End Sub

    Sub runcheck_cust()

        LabelX2.Text = ""
        ' A ticked row 0 overrides the single ticks and yields "-".
        If Me.ListView1.Items(0).ImageIndex = 1 Then

            LabelX2.Text = "-"

        Else
            For i As Integer = 0 To Me.ListView1.Items.Count - 1
                ' Builds the same "'A','B'" form the group buttons use, in list order.
                If i = 0 Then Continue For
                If Me.ListView1.Items(i).ImageIndex = 1 Then
                    If LabelX2.Text = "" Then
                        LabelX2.Text = "'" + Me.ListView1.Items(i).SubItems(1).Text + "'"
                    Else
                        LabelX2.Text += "," + "'" + Me.ListView1.Items(i).SubItems(1).Text + "'"

                    End If

                End If
            Next
        End If

    End Sub


End Class
