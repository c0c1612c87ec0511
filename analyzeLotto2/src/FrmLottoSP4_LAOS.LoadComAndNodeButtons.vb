' Builds and refreshes the form's machine selector: a strip of buttons in FlowLayoutPanel1 and a
' drop-down under com_use, both filled from the rows of the coms table. Load_COM creates four
' fixed controls once, then adds one menu item per machine other than ชื่อเครื่องหลัก. In
' DATAOUTONLY mode, while PanelCOM is shown, it also adds one button per machine not yet present.
' A click on a button or menu item writes the machine name into com_use.Text and reloads through
' loadcust and Loaddata; the button path then calls setcheckbutton to mark the button whose Name
' equals that text. The fixed controls must stay in the order refresh, MAIN, label, main machine,
' because setcheckbutton and the already-built test find them by index.
Imports System.Data
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The login mode that only sends data out, which keeps the machine panel, and the name of
    ' the button of this machine in it.
    Private Const DATAOUTONLY As String = "DATAOUTONLY"
    Private Const mainPC As String = "MAIN"
    ' The machines of this customer, one row each, named in column com.
    Private Const strselect_com As String = "SELECT * FROM coms ORDER BY ID ASC"
    Private Const com As String = "COM_SYSNAME"
    ''' <summary>
    ''' Caption for the message boxes this form shows.
    ''' </summary>
    Private ReadOnly cMsgTitleCompany As String = Application.ProductName


    ''' <summary>
    ''' Runs many times, from refresh and after each button selection. The fixed controls are built
    ''' only once and the menu is rebuilt on every call. Machine buttons are added only when no
    ''' control of that name exists, so repeated calls don't duplicate them.
    ''' </summary>
    Public Sub Load_COM()
        If program_login_mode <> DATAOUTONLY Then PanelCOM.Visible = False

        Dim Alreadyadd As Boolean = False
        ' The MAIN button is always added second, so finding it at index 1 means the fixed
        ' controls are already in place. They are kept, along with any machine buttons after them.
        If FlowLayoutPanel1.Controls.Count > 1 Then
            If FlowLayoutPanel1.Controls.Item(1).Name = mainPC Then Alreadyadd = True
        End If
        If Alreadyadd <> True Then
            FlowLayoutPanel1.Controls.Clear()
            Dim lbl As New Label
            lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
            lbl.Location = New System.Drawing.Point(3, 3)
            lbl.Margin = New System.Windows.Forms.Padding(3)
            lbl.Name = "com_all"
            lbl.Size = New System.Drawing.Size(130, 28)
            lbl.TabIndex = 0
            lbl.Text = "เลือกข้อมูลในเครื่อง"
            lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

            Dim nodebtn2 As New DevComponents.DotNetBar.ButtonX
            nodebtn2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            nodebtn2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
            nodebtn2.Image = My.Resources.Resources.No_entry
            nodebtn2.Location = New System.Drawing.Point(174, 37)
            ' Named MAIN so nodebtn2_MouseClick treats a click here as the close command rather
            ' than a machine choice.
            nodebtn2.Name = mainPC
            nodebtn2.Size = New System.Drawing.Size(60, 28)
            nodebtn2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
            nodebtn2.TabIndex = 9
            nodebtn2.Text = ""
            nodebtn2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
            nodebtn2.FocusCuesEnabled = False
            AddHandler nodebtn2.Click, AddressOf nodebtn2_MouseClick

            Dim refreshbtn As New DevComponents.DotNetBar.ButtonX
            refreshbtn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            refreshbtn.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
            refreshbtn.Image = My.Resources.Resources._001_39__2_
            refreshbtn.Location = New System.Drawing.Point(205, 3)
            refreshbtn.Name = "refresh"
            refreshbtn.Size = New System.Drawing.Size(91, 28)
            refreshbtn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
            refreshbtn.TabIndex = 12
            refreshbtn.Text = "โหลดข้อมูล"
            refreshbtn.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
            AddHandler refreshbtn.Click, AddressOf B_Refresh_MouseClick

            Dim nodebtn As New DevComponents.DotNetBar.ButtonX
            nodebtn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            nodebtn.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
            nodebtn.Image = My.Resources.Resources.Boss
            nodebtn.Location = New System.Drawing.Point(174, 3)
            ' Its Name is the machine name itself, so a click selects ชื่อเครื่องหลัก through the
            ' same handler as the other machine buttons.
            nodebtn.Name = ชื่อเครื่องหลัก
            nodebtn.Size = New System.Drawing.Size(312, 28)
            nodebtn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
            nodebtn.TabIndex = 0
            nodebtn.Text = ชื่อเครื่องหลัก & " ( " & mainPC & " ) "
            nodebtn.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
            nodebtn.FocusCuesEnabled = False
            AddHandler nodebtn.Click, AddressOf nodebtn2_MouseClick
            ' Add order fixes the indexes setcheckbutton relies on: 0 refresh, 1 MAIN, 2 the
            ' label, 3 the main machine, and machine buttons from 4 on. FlowLayoutPanel places
            ' children in this order, so the Location values set above don't decide placement.
            FlowLayoutPanel1.Controls.Add(refreshbtn)
            FlowLayoutPanel1.Controls.Add(nodebtn2)
            FlowLayoutPanel1.Controls.Add(lbl)
            FlowLayoutPanel1.Controls.Add(nodebtn)
        Else
        End If
        ' Unlike the buttons, the menu is rebuilt from scratch on each call.
        com_use.DropDownItems.Clear()
        Dim ds As DataSet = connect(strselect_com)
        ' Once the MAIN button has set บังคับปิด, the panel is not re-shown here. Otherwise it
        ' appears only when coms holds two or more rows; with one row it stays as set at the
        ' start.
        If บังคับปิด = False Then
            If ds.Tables(0).Rows.Count > 1 Then PanelCOM.Visible = True
        End If
        ' The first menu entries differ by mode. Outside DATAOUTONLY there is a single red item
        ' with no click handler. In DATAOUTONLY there is a red item with no handler plus a blue
        ' entry for ชื่อเครื่องหลัก that selects it.
        If program_login_mode <> DATAOUTONLY Then
            Dim com_use2 As New ToolStripMenuItem
            com_use2.ForeColor = Color.Red
            com_use2.Name = "ToolStripMenuItem"
            com_use2.Size = New System.Drawing.Size(152, 24)
            com_use2.Text = "ดูเฉพาะเมนูในเครื่อง"
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {com_use2})
        Else
            Dim com_cur As New ToolStripMenuItem
            com_cur.ForeColor = Color.Red
            com_cur.Name = "ToolStripMenuItem"
            com_cur.Size = New System.Drawing.Size(152, 24)
            com_cur.Text = "เมนูเด่นปัจจุบัน"
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {com_cur})
            Dim com_curhome As New ToolStripMenuItem
            com_curhome.ForeColor = Color.Blue
            com_curhome.Name = "ToolStripMenuItem"
            com_curhome.Size = New System.Drawing.Size(152, 24)
            com_curhome.Text = ชื่อเครื่องหลัก
            AddHandler com_curhome.Click, AddressOf nodebtn_MouseClick
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {com_curhome})
        End If

        Dim com_main As String = ชื่อเครื่องหลัก
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' The main machine is skipped because it already has its own fixed button and, in
            ' DATAOUTONLY, its own menu entry.
            If com_main = ds.Tables(0).Rows(i).Item(com) Then
            Else
                Dim com_use2 As New ToolStripMenuItem
                com_use2.ForeColor = Color.ForestGreen
                com_use2.Name = "ToolStripMenuItem"
                com_use2.Size = New System.Drawing.Size(152, 24)
                com_use2.Text = ds.Tables(0).Rows(i).Item(com)
                ' Menu items all share one Name, so nodebtn_MouseClick reads the machine from Text
                ' instead.
                AddHandler com_use2.Click, AddressOf nodebtn_MouseClick
                ' Outside DATAOUTONLY the other machines are listed but cannot be picked.
                If program_login_mode <> DATAOUTONLY Then
                    com_use2.Enabled = False
                End If
                com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {com_use2})
                If program_login_mode = DATAOUTONLY Then
                    If PanelCOM.Visible = True Then
                        Dim have_Alreadyadd As Boolean = False
                        ' Buttons are matched by Name, which equals the machine name, so a machine
                        ' already shown from an earlier call is not added twice.
                        For ck As Integer = 0 To FlowLayoutPanel1.Controls.Count - 1
                            If FlowLayoutPanel1.Controls.Item(ck).Name = ds.Tables(0).Rows(i).Item(com) Then
                                have_Alreadyadd = True
                                Exit For
                            End If
                        Next
                        If have_Alreadyadd <> True Then
                            Dim nodebtn As New DevComponents.DotNetBar.ButtonX
                            nodebtn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
                            nodebtn.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
                            nodebtn.Image = My.Resources.Resources.User_group
                            nodebtn.Location = New System.Drawing.Point(3, 37)
                            nodebtn.Name = ds.Tables(0).Rows(i).Item(com)
                            nodebtn.Size = New System.Drawing.Size(167, 28)
                            nodebtn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
                            nodebtn.TabIndex = 1
                            nodebtn.Text = ds.Tables(0).Rows(i).Item(com)
                            nodebtn.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
                            nodebtn.FocusCuesEnabled = False
                            If program_login_mode <> DATAOUTONLY Then
                                nodebtn.Enabled = False
                            Else
                                AddHandler nodebtn.Click, AddressOf nodebtn2_MouseClick
                            End If
                            FlowLayoutPanel1.Controls.Add(nodebtn)
                        End If
                    End If
                End If
            End If
        Next
        ' setcheckbutton may hide the panel again if no machine buttons follow the fixed four.
        If PanelCOM.Visible = True Then setcheckbutton()
    End Sub
    ''' <summary>
    ''' Reruns Load_COM, then reloads through loadcust and moves focus with gototextbox.
    ''' </summary>
    Private Sub B_Refresh_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Load_COM()
        loadcust()
        gototextbox()
    End Sub
    ''' <summary>
    ''' Checks the button for the machine in com_use.Text and clears the others, relying on the
    ''' index layout from Load_COM.
    ''' </summary>
    Public Sub setcheckbutton()
        ' Four or fewer controls means only the fixed ones exist and there is no other machine to
        ' switch to, so the panel is hidden.
        If FlowLayoutPanel1.Controls.Count <= 4 Then
            PanelCOM.Visible = False
        Else

        End If

        For i As Integer = 0 To FlowLayoutPanel1.Controls.Count - 1
            If com_use.Text = FlowLayoutPanel1.Controls.Item(i).Name Then
                ' Index 1, the MAIN button, is never checked.
                If i <> 1 Then
                    Dim btn As DevComponents.DotNetBar.ButtonX = FlowLayoutPanel1.Controls.Item(i)
                    btn.Checked = True
                End If

            Else
                ' Index 2 is the Label, which is not a ButtonX, so it is skipped along with MAIN.
                ' Example: with refresh, MAIN, label, main machine, A and B, and com_use.Text =
                ' "A", index 4 is checked and indexes 0, 3 and 5 are cleared.
                If i <> 1 And i <> 2 Then
                    Dim btn As DevComponents.DotNetBar.ButtonX = FlowLayoutPanel1.Controls.Item(i)
                    btn.Checked = False
                End If

            End If
        Next i
    End Sub
    ''' <summary>
    ''' Shared by the MAIN button, the main-machine button and every machine button; sender is read
    ''' late-bound for its Name.
    ''' </summary>
    Private Sub nodebtn2_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The MAIN button selects no machine. It refuses while PanelEx4 is visible; otherwise it
        ' hides the panel and sets บังคับปิด so that later Load_COM calls keep it hidden.
        If sender.Name = mainPC Then
            If PanelEx4.Visible = True Then
                MessageBox.Show("ท่านกำลังทำรายการแทรกข้อมูลอยู่ไม่สามารถเปลี่ยนเครื่องได้ " & vbNewLine & "กรุณาทำรายการให้เสร็จสิ้นก่อน...", cMsgTitleCompany, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                PanelCOM.Visible = False
                บังคับปิด = True
                Exit Sub
            End If
        End If
        ' CHK_แทรก runs while com_use.Text still holds the previous machine.
        CHK_แทรก()
        ' The button's Name holds the machine name, and it is set before loadcust and Loaddata
        ' run.
        Me.com_use.Text = sender.Name
        PanelEx4.Visible = False
        loadcust()
        Loaddata()
        ' Load_COM rebuilds the menu and setcheckbutton moves the check mark to the new button.
        Load_COM()
        setcheckbutton()
        แผ่นที่ = ""
        รหัสบุคคล = ""
        ' After แผ่นที่ and รหัสบุคคล are cleared, both text boxes are emptied and TextBoxX1 gets
        ' focus for new input.
        TextBoxX1.Text = ""
        TextBoxX2.Text = ""
        TextBoxX1.Focus()

    End Sub
    ''' <summary>
    ''' Handler for the drop-down items. It takes the machine from Text, because every item has the
    ''' same Name. It does the same reload and reset as a button click but skips Load_COM and
    ''' setcheckbutton, so the checked button in the panel is not updated.
    ''' </summary>
    Private Sub nodebtn_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CHK_แทรก()
        Me.com_use.Text = sender.Text
        PanelEx4.Visible = False
        loadcust()
        Loaddata()
        แผ่นที่ = ""
        รหัสบุคคล = ""
        TextBoxX1.Text = ""
        TextBoxX2.Text = ""
        TextBoxX1.Focus()

    End Sub

End Class
