' Builds and maintains the machine-switching UI: a dropdown menu (com_use) and a button panel
' (FlowLayoutPanel1 inside PanelCOM), listing each distinct custno stored in the com_use table.
' Load_COM fills both from the database, and setcheckbutton marks the button whose Name equals
' com_use.Text. The two click handlers make the picked machine current by writing com_use.Text,
' hiding PanelEx4, and reloading through loadcust and Loaddata. The panel keeps its buttons across
' calls, so Load_COM only appends missing ones, and the flag บังคับปิด keeps the panel hidden once
' the Off button has closed it.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Management
Imports analyze_Lotto2.LottoModule
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Can be called repeatedly, including from nodebtn2_MouseClick. The dropdown is cleared and
    ''' rebuilt every time, while panel buttons already present are kept and only new machines are
    ''' added.
    ''' </summary>
    Sub Load_COM()
        If program_login_mode <> "Admin" Then
            PanelCOM.Visible = False
        End If

        Dim chk_main As Boolean = False
        ' The label and the Off button are both named "ADMIN", so after the header has been built
        ' once, index 0 always carries that name and later calls skip the rebuild.
        If FlowLayoutPanel1.Controls.Count <> 0 Then
            If FlowLayoutPanel1.Controls(0).Name = "ADMIN" Then chk_main = True
        End If

        If chk_main = False Then
            FlowLayoutPanel1.Controls.Clear()
            Dim Label10 As New Label
            Label10.Font = New Font("Tahoma", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(222, Byte))
            Label10.Location = New Point(3, 3)
            Label10.Margin = New System.Windows.Forms.Padding(3)
            Label10.Name = "ADMIN"
            Label10.Size = New Size(130, 28)
            Label10.TabIndex = 0
            Label10.Text = "เลือกเครื่องคีย์แทน"
            Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

            Dim removebtn2 As New ButtonX
            removebtn2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            removebtn2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
            removebtn2.Image = Global.analyze_Lotto2.My.Resources.Resources.No_entry
            removebtn2.Location = New Point(174, 37)
            removebtn2.Name = "ADMIN"
            removebtn2.Size = New Size(60, 28)
            removebtn2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
            removebtn2.TabIndex = 9
            removebtn2.Text = " Off"
            removebtn2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
            removebtn2.FocusCuesEnabled = False
            AddHandler removebtn2.Click, AddressOf nodebtn2_MouseClick
            FlowLayoutPanel1.Controls.Add(removebtn2)

            Dim nodebtn2 As New ButtonX
            nodebtn2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            nodebtn2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
            nodebtn2.Image = Global.analyze_Lotto2.My.Resources.Resources.Boss
            nodebtn2.Location = New Point(174, 3)
            ' The main machine's button uses the bare machine name as its Name and appends " ON"
            ' only to its Text, which is why nodebtn2_MouseClick reads Name rather than Text.
            nodebtn2.Name = ชื่อเครื่องหลัก
            nodebtn2.Size = New Size(312, 28)
            nodebtn2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
            nodebtn2.TabIndex = 0
            nodebtn2.Text = ชื่อเครื่องหลัก & " ON"
            nodebtn2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
            nodebtn2.FocusCuesEnabled = False
            AddHandler nodebtn2.Click, AddressOf nodebtn2_MouseClick
            FlowLayoutPanel1.Controls.Add(removebtn2)

            FlowLayoutPanel1.Controls.Add(Label10)
            FlowLayoutPanel1.Controls.Add(nodebtn2)
        Else
        End If


        Dim DsSC As DataSet


        com_use.DropDownItems.Clear()
        ' Each distinct custno value becomes a candidate machine entry in the loop below.
        DsSC = connect("SELECT DISTINCT custno from com_use")

        ' The red first item has no click handler and acts only as a heading. Admin users also get
        ' a blue item that switches back to the main machine.
        If program_login_mode <> "Admin" Then
            Dim node As New ToolStripMenuItem
            node.ForeColor = Color.Red
            node.Name = vbNullString
            node.Size = New Size(152, 24)
            node.Text = "เลือกชื่อเครื่องคีย์แทน"
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {node})
        Else
            Dim node As New ToolStripMenuItem
            node.ForeColor = Color.Red
            node.Name = vbNullString
            node.Size = New Size(152, 24)
            node.Text = "Remove คีย์แทน"
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {node})

            Dim node2 As New ToolStripMenuItem
            node2.ForeColor = Color.Blue
            node2.Name = vbNullString
            node2.Size = New Size(152, 24)
            node2.Text = ชื่อเครื่องหลัก
            AddHandler node2.Click, AddressOf nodebtn_MouseClick
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {node2})
        End If

        Dim com_name = ชื่อเครื่องหลัก
        ' The panel is shown when there is more than one distinct custno and the Off button has
        ' not forced it closed. This check does not look at the login mode.
        If บังคับปิด = False Then
            If DsSC.Tables(0).Rows.Count > 1 Then
                PanelCOM.Visible = True
            End If
        End If

        ' Rows matching the main machine name or "ADMIN" are skipped because the header already
        ' covers them. For example, rows {main, ADMIN, PC2} add only a PC2 menu item and a PC2
        ' button.
        For z = 0 To DsSC.Tables(0).Rows.Count - 1
            If com_name = DsSC.Tables(0).Rows(z).Item("custno") Then

            ElseIf "ADMIN" = DsSC.Tables(0).Rows(z).Item("custno") Then
            Else
                Dim Addcom As New ToolStripMenuItem
                Addcom.ForeColor = Color.ForestGreen
                Addcom.Name = vbNullString
                Addcom.Size = New Size(152, 24)
                Addcom.Text = DsSC.Tables(0).Rows(z).Item("custno")
                AddHandler Addcom.Click, AddressOf nodebtn_MouseClick
                If program_login_mode <> "Admin" Then
                    Addcom.Enabled = False
                End If
                com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Addcom})

                If program_login_mode = "Admin" Then
                    If PanelCOM.Visible = True Then
                        ' Looks for an existing panel control with this custno as its Name, so
                        ' repeated Load_COM calls do not create duplicate buttons.
                        Dim checkadd As Boolean = False
                        For i = 0 To FlowLayoutPanel1.Controls.Count - 1
                            If FlowLayoutPanel1.Controls(i).Name = DsSC.Tables(0).Rows(z).Item("custno") Then
                                checkadd = True
                                Exit For
                            End If
                        Next

                        If checkadd = False Then
                            Dim nodebtn As New ButtonX
                            nodebtn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
                            nodebtn.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
                            nodebtn.Image = Global.analyze_Lotto2.My.Resources.Resources.User_group
                            nodebtn.Location = New Point(3, 37)
                            nodebtn.Name = DsSC.Tables(0).Rows(z).Item("custno")
                            nodebtn.Size = New Size(167, 28)
                            nodebtn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
                            nodebtn.TabIndex = 1
                            nodebtn.Text = DsSC.Tables(0).Rows(z).Item("custno")
                            nodebtn.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
                            nodebtn.FocusCuesEnabled = False
                            If program_login_mode <> "Admin" Then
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

        ' Syncs the checked state with com_use.Text once the new buttons exist.
        If PanelCOM.Visible = True Then setcheckbutton()
    End Sub

    ''' <summary>
    ''' Makes the panel buttons reflect com_use.Text: the button whose Name matches is checked and
    ''' the rest are unchecked.
    ''' </summary>
    Sub setcheckbutton()

        ' Three controls means only the header is present and no other machine has a button, so
        ' the panel is hidden.
        If FlowLayoutPanel1.Controls.Count <= 3 Then PanelCOM.Visible = False
        For i = 0 To FlowLayoutPanel1.Controls.Count - 1
            If com_use.Text = FlowLayoutPanel1.Controls(i).Name Then
                ' Index 1 is skipped because casting a non-ButtonX control there to ButtonX would
                ' fail, and the header label is expected at that position. With [Off, label, main,
                ' PC2] and com_use.Text = "PC2", only PC2 ends up checked.
                If i <> 1 Then
                    Dim NodeBtn As ButtonX = FlowLayoutPanel1.Controls(i)
                    NodeBtn.Checked = True
                End If
            Else
                If i <> 1 Then
                    Dim NodeBtn As ButtonX = FlowLayoutPanel1.Controls(i)
                    NodeBtn.Checked = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles the dropdown menu items, which carry the machine name in Text. CHK_แทรก runs before
    ''' com_use.Text changes.
    ''' </summary>
    Private Sub nodebtn_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CHK_แทรก()
        com_use.Text = sender.Text
        PanelEx4.Visible = False
        loadcust()
        Loaddata()
        setcheckbutton()
    End Sub
    ''' <summary>
    ''' Handles the panel buttons, which are identified by Name.
    ''' </summary>
    Private Sub nodebtn2_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The Off button refuses to act while PanelEx4 is open. Otherwise it hides the panel and
        ' sets บังคับปิด, so later Load_COM calls do not show the panel again.
        If sender.Name = "ADMIN" Then
            If PanelEx4.Visible = True Then
                MessageBox.Show("กรุณาปิดหน้าจอก่อน ครับ ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                PanelCOM.Visible = False
                บังคับปิด = True
            End If
            Exit Sub


        Else
            CHK_แทรก()
            com_use.Text = sender.Name
            PanelEx4.Visible = False
            loadcust()
            Loaddata()
            ' Load_COM runs again after the switch to rebuild the dropdown and append any machines
            ' that are now in the table.
            Call Load_COM()
            setcheckbutton()
        End If

    End Sub

End Class
