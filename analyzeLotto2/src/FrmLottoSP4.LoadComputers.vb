' Builds the computer selector in two places and switches the form to the computer the user picks.
' Load_COM reads the shops table and fills two controls: the com_use drop-down menu, and button
' rows in FlowLayoutPanel1 inside PanelCOM. Menu items and panel buttons both lead to click
' handlers. Those handlers set com_use.Text, reload customers and data, and clear the entry
' fields. setcheckbutton then marks the button whose Name matches com_use.Text. The two fields
' บังคับปิด and program_login_mode are shared between these methods and decide whether the panel
' may show and whether picks are enabled.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.IO.Ports
Imports DevComponents.Editors
Imports DevComponents.Tree
Imports Microsoft.Office.Interop
Imports System.Threading


Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form



#Region "load com c4"
    ''' <summary>
    ''' Can be called again by nodebtn2_MouseClick. The header controls are kept and only missing
    ''' shop buttons are added, so existing buttons are not rebuilt.
    ''' </summary>
    Public Sub Load_COM()
        LottoModule.debugSMS("|0158|" & "load_COM C4 user = ")

        Dim ds As DataSet
        Dim a As Integer = 0

        ' When program_login_mode is not "0", the panel starts hidden, and every shop button added
        ' later is gated on mode "0".
        If program_login_mode <> "0" Then
            PanelCOM.Visible = False

        End If
        Dim chk_load As Boolean = False
        If FlowLayoutPanel1.Controls.Count <> 0 Then
            ' The header controls are built only when the panel is empty or its second control is
            ' not named btlo.
            If FlowLayoutPanel1.Controls.Count > 1 AndAlso FlowLayoutPanel1.Controls(1).Name = "btlo" Then
                chk_load = True
            End If
        End If

        If chk_load = False Then
            ' The order of the four adds below fixes their indexes: 0 refresh, 1 btlo, 2 label, 3
            ' main computer. setcheckbutton relies on index 1 being btlo and index 2 being the
            ' Label. FlowLayoutPanel places children in this order, so the Location values set
            ' here do not decide where they appear.
            FlowLayoutPanel1.Controls.Clear()
            Dim my_label As New Label
            my_label.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
            my_label.Location = New System.Drawing.Point(3, 3)
            my_label.Margin = New System.Windows.Forms.Padding(3)
            my_label.Name = "Label_com_name"
            my_label.Size = New System.Drawing.Size(130, 28)
            my_label.TabIndex = 0
            my_label.Text = "เครื่อง"
            my_label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter


            Dim b1 As New DevComponents.DotNetBar.ButtonX
            b1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            b1.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
            b1.Image = My.Resources.Resources.No_entry
            b1.Location = New System.Drawing.Point(174, 37)
            ' nodebtn2_MouseClick tests for this exact name to treat the click as "hide the panel"
            ' rather than a computer switch.
            b1.Name = "btlo"
            b1.Size = New System.Drawing.Size(70, 28)
            b1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
            b1.TabIndex = 9
            b1.Text = "ลบข้อมูล"
            b1.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
            If lang = "en" Then
                b1.Text = "Delete"
            End If
            b1.FocusCuesEnabled = False
            AddHandler b1.Click, AddressOf nodebtn2_MouseClick


            Dim btn_com_refresh As New DevComponents.DotNetBar.ButtonX
            btn_com_refresh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            btn_com_refresh.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
            btn_com_refresh.Image = My.Resources.Resources._001_39__2_
            btn_com_refresh.Location = New System.Drawing.Point(205, 3)
            btn_com_refresh.Name = "btlo_com_refresh"
            btn_com_refresh.Size = New System.Drawing.Size(91, 28)
            btn_com_refresh.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
            btn_com_refresh.TabIndex = 12
            btn_com_refresh.Text = "ปรับปรุง"
            btn_com_refresh.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
            AddHandler btn_com_refresh.Click, AddressOf B_Refresh_MouseClick

            Dim btn_main As New DevComponents.DotNetBar.ButtonX
            btn_main.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            btn_main.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
            btn_main.Image = My.Resources.Resources.Boss
            btn_main.Location = New System.Drawing.Point(174, 3)
            ' The main button is named after ชื่อเครื่องหลัก. A click passes that name to
            ' com_use.Text, and setcheckbutton can then check it.
            btn_main.Name = ชื่อเครื่องหลัก
            btn_main.Size = New System.Drawing.Size(312, 28)
            btn_main.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
            btn_main.TabIndex = 0
            btn_main.Text = ชื่อเครื่องหลัก & ".lotto-server.example"
            btn_main.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
            btn_main.FocusCuesEnabled = False
            AddHandler btn_main.Click, AddressOf nodebtn2_MouseClick


            FlowLayoutPanel1.Controls.Add(btn_com_refresh)
            FlowLayoutPanel1.Controls.Add(b1)
            FlowLayoutPanel1.Controls.Add(my_label)
            FlowLayoutPanel1.Controls.Add(btn_main)
        Else

        End If

        ' The menu is cleared and rebuilt on every call, unlike the panel.
        com_use.DropDownItems.Clear()
        ds = connect("select shop_id ,shopname   FROM shops  ORDER BY shops.shopname")

        If program_login_mode <> "0" Then

            ' This red item has no Click handler, so choosing it changes nothing.
            Dim tool_com As New System.Windows.Forms.ToolStripMenuItem
            tool_com.ForeColor = System.Drawing.Color.Red
            tool_com.Name = ""
            tool_com.Size = New System.Drawing.Size(152, 24)
            tool_com.Text = "คุณไม่สามารถนำข้อมูลเข้า"
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {tool_com})
        Else

            ' This red item also has no handler. The blue item below selects the main computer by
            ' its Text through nodebtn_MouseClick.
            Dim tool_com As New System.Windows.Forms.ToolStripMenuItem
            tool_com.ForeColor = System.Drawing.Color.Red
            tool_com.Name = ""
            tool_com.Size = New System.Drawing.Size(152, 24)
            tool_com.Text = "ไม่ระบุ"
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {tool_com})


            Dim tool_com2 As New System.Windows.Forms.ToolStripMenuItem
            tool_com2.ForeColor = System.Drawing.Color.Blue
            tool_com2.Name = ""
            tool_com2.Size = New System.Drawing.Size(152, 24)
            tool_com2.Text = ชื่อเครื่องหลัก
            AddHandler tool_com2.Click, AddressOf nodebtn_MouseClick
            com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {tool_com2})

        End If
        Dim user_comteminal As Object = ชื่อเครื่องหลัก

        ' Once the user has hidden the panel with btlo, บังคับปิด stays True and later calls do
        ' not show the panel again. Otherwise one shop row is not enough to show it; the table
        ' needs at least two.
        If บังคับปิด = False Then
            If ds.Tables(0).Rows.Count > 1 Then
                PanelCOM.Visible = True
            End If
        End If


        For a = 0 To ds.Tables(0).Rows.Count - 1
            ' The row for the main computer and the "ศูนย์กลาง" row get no menu item or button.
            ' The main computer already has its own blue item and header button.
            If user_comteminal = ds.Tables(0).Rows(a).Item("shop_id") Then

            ElseIf "ศูนย์กลาง" = ds.Tables(0).Rows(a).Item("shop_id") Then

            Else

                Dim nodebtn As New System.Windows.Forms.ToolStripMenuItem
                nodebtn.ForeColor = System.Drawing.Color.ForestGreen
                nodebtn.Name = ""
                nodebtn.Size = New System.Drawing.Size(152, 24)
                nodebtn.Text = ds.Tables(0).Rows(a).Item("shop_id")
                AddHandler nodebtn.Click, AddressOf nodebtn_MouseClick
                ' In the non-"0" mode, items are still listed but disabled, so the user sees them
                ' and cannot switch.
                If program_login_mode <> "0" Then nodebtn.Enabled = False
                com_use.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {nodebtn})

                ' Panel buttons are added only while PanelCOM is visible. If the panel is hidden,
                ' shops added to the table since then get no button until a later call finds the
                ' panel visible.
                If program_login_mode = "0" Then
                    If PanelCOM.Visible = True Then
                        Dim chk_another As Boolean = False
                        ' A duplicate check by Name stops repeated calls from adding the same shop
                        ' twice.
                        For b = 0 To FlowLayoutPanel1.Controls.Count - 1
                            If FlowLayoutPanel1.Controls(b).Name = ds.Tables(0).Rows(a).Item("shop_id") Then
                                chk_another = True
                                Exit For
                            End If

                        Next
                        If chk_another = False Then


                            Dim b1 As New DevComponents.DotNetBar.ButtonX
                            b1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
                            b1.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
                            b1.Image = My.Resources.Resources.User_group
                            b1.Location = New System.Drawing.Point(3, 37)
                            ' The shop_id goes into both Name and Text. The click handler reads
                            ' Name, so the selection does not depend on the displayed text.
                            b1.Name = ds.Tables(0).Rows(a).Item("shop_id")
                            b1.Size = New System.Drawing.Size(167, 28)
                            b1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
                            b1.TabIndex = 1
                            b1.Text = ds.Tables(0).Rows(a).Item("shop_id")
                            b1.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
                            b1.FocusCuesEnabled = False
                            If program_login_mode <> "0" Then
                                b1.Enabled = False
                            Else
                                AddHandler b1.Click, AddressOf nodebtn2_MouseClick
                            End If
                            FlowLayoutPanel1.Controls.Add(b1)
                        End If

                    End If

                End If


            End If
        Next


        If PanelCOM.Visible = True Then

            ' Only runs when the panel is showing. setcheckbutton can still hide it again if no
            ' shop buttons were added.
            setcheckbutton()

        End If
    End Sub

#End Region


#Region "check changecom"
    ''' <summary>
    ''' Hides the panel when it holds nothing beyond the four header controls. It then checks the
    ''' button whose Name equals com_use.Text and unchecks the rest. For example, with [refresh,
    ''' btlo, label, main, ShopA] and com_use.Text = "ShopA", index 4 is checked and indexes 0 and 3
    ''' are unchecked. Index 1 is never checked. Index 2 is skipped when unchecking because it is a
    ''' Label, not a ButtonX.
    ''' </summary>
    Public Sub setcheckbutton()
        If FlowLayoutPanel1.Controls.Count <= 4 Then
            PanelCOM.Visible = False
        End If

        For a = 0 To FlowLayoutPanel1.Controls.Count - 1
            If com_use.Text = FlowLayoutPanel1.Controls(a).Name Then
                If a <> 1 Then
                    Dim tmp_but As DevComponents.DotNetBar.ButtonX = CType(FlowLayoutPanel1.Controls(a), DevComponents.DotNetBar.ButtonX)
                    tmp_but.Checked = True
                End If
            Else
                If a <> 1 And a <> 2 Then
                    Dim tmp_but As DevComponents.DotNetBar.ButtonX = CType(FlowLayoutPanel1.Controls(a), DevComponents.DotNetBar.ButtonX)
                    tmp_but.Checked = False
                End If
            End If
        Next

    End Sub
#End Region

#Region "nodebtn_MouseClick"
    ''' <summary>
    ''' Handles a com_use menu item and takes the computer from the item's Text. CHK_แทรก runs
    ''' before com_use.Text changes, so it still sees the previously selected computer. The panel is
    ''' not rebuilt here, unlike nodebtn2_MouseClick.
    ''' </summary>
    Private Sub nodebtn_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        CHK_แทรก()
        com_use.Text = sender.Text()
        PanelEx4.Visible = False
        loadcust()
        Loaddata()
        setcheckbutton()
        แผ่นที่ = ""
        รหัสบุคคล = ""
        ชื่อบุคคล = ""
        TextBoxX1.Text = ""
        TextBoxX2.Text = ""
        ' The typed values are cleared before focus returns to TextBoxX1, so entry starts fresh on
        ' the new computer.
        TextBoxX1.Focus()
        checkwrongcom()
    End Sub

    ''' <summary>
    ''' Handles panel buttons by sender.Name. The btlo name hides the panel, and any other name is a
    ''' computer to switch to. The refresh button is wired to B_Refresh_MouseClick, so it never
    ''' arrives here.
    ''' </summary>
    Private Sub nodebtn2_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If "btlo" = sender.Name Then
            ' The panel cannot be hidden while PanelEx4 is visible. In that case an error box is
            ' shown and บังคับปิด stays False.
            If PanelEx4.Visible = True Then
                MessageBox.Show("คุณไม่สามารถซ่อนได้เนื่องจากการใส่เลขยังไม่เสร็จสมบูรณ์", "ผลการคำนวณ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                PanelCOM.Visible = False
                บังคับปิด = True
            End If


        Else
            CHK_แทรก()
            com_use.Text = sender.Name()
            PanelEx4.Visible = False
            loadcust()
            Loaddata()
            ' Load_COM rebuilds the menu and may add new shop buttons. It also calls
            ' setcheckbutton itself when the panel is visible, and the call below repeats the
            ' marking in either case.
            Load_COM()

            setcheckbutton()
            แผ่นที่ = ""
            รหัสบุคคล = ""
            ชื่อบุคคล = ""
            TextBoxX1.Text = ""
            TextBoxX2.Text = ""
            TextBoxX1.Focus()
            checkwrongcom()

        End If


    End Sub
#End Region

End Class
