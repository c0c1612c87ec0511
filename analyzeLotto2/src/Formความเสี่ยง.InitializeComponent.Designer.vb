Partial Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formความเสี่ยง))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.L2UP_เก็บ = New System.Windows.Forms.Label
        Me.L2UP_ขาย = New System.Windows.Forms.Label
        Me.L2UP_ส่งออก = New System.Windows.Forms.Label
        Me.L2UP_คงหลือ = New System.Windows.Forms.Label
        Me.L2UP_เสี่ยงเสีย = New System.Windows.Forms.Label
        Me.L2UP_เสี่งได้ = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.L2DOWN_ได้ = New System.Windows.Forms.Label
        Me.L2DOWN_เสีย = New System.Windows.Forms.Label
        Me.L2DOWN_คงเหลือ = New System.Windows.Forms.Label
        Me.L2DOWN_ส่งออก = New System.Windows.Forms.Label
        Me.L2DOWN_ขาย = New System.Windows.Forms.Label
        Me.L2DOWN_เก็บ = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.L3UP_เก็บ = New System.Windows.Forms.Label
        Me.L3UP_ขาย = New System.Windows.Forms.Label
        Me.L3UP_ส่งออก = New System.Windows.Forms.Label
        Me.L3UP_เหลือ = New System.Windows.Forms.Label
        Me.L3UP_เสีย = New System.Windows.Forms.Label
        Me.L3UP_ได้ = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.L3DOWN_เก็บ = New System.Windows.Forms.Label
        Me.L3DOWN_ขาย = New System.Windows.Forms.Label
        Me.L3DOWN_ส่งออก = New System.Windows.Forms.Label
        Me.L3DOWN_เหลือ = New System.Windows.Forms.Label
        Me.L3DOWN_เสีย = New System.Windows.Forms.Label
        Me.L3DOWN_ได้ = New System.Windows.Forms.Label
        Me.L2TOD_ได้ = New System.Windows.Forms.Label
        Me.L2TOD_เสีย = New System.Windows.Forms.Label
        Me.L2TOD_เหลือ = New System.Windows.Forms.Label
        Me.L2TOD_ส่ง = New System.Windows.Forms.Label
        Me.L2TOD_ขาย = New System.Windows.Forms.Label
        Me.L2TOD_เก็บ = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.L3TOD_เก็บ = New System.Windows.Forms.Label
        Me.L3TOD_ขาย = New System.Windows.Forms.Label
        Me.L3TOD_ส่ง = New System.Windows.Forms.Label
        Me.L3TOD_เหลือ = New System.Windows.Forms.Label
        Me.L3TOD_เสีย = New System.Windows.Forms.Label
        Me.L3TOD_ได้ = New System.Windows.Forms.Label
        Me.LrunUP_ได้ = New System.Windows.Forms.Label
        Me.LrunUP_เสีย = New System.Windows.Forms.Label
        Me.LrunUP_เหลือ = New System.Windows.Forms.Label
        Me.LrunUP_ส่ง = New System.Windows.Forms.Label
        Me.LrunUP_ขาย = New System.Windows.Forms.Label
        Me.LrunUP_เก็บ = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.LrunDown_ได้ = New System.Windows.Forms.Label
        Me.LrunDown_เสีย = New System.Windows.Forms.Label
        Me.LrunDown_เหลือ = New System.Windows.Forms.Label
        Me.LrunDown_ส่ง = New System.Windows.Forms.Label
        Me.LrunDown_ขาย = New System.Windows.Forms.Label
        Me.LrunDown_เก็บ = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.total_win1 = New System.Windows.Forms.Label
        Me.total_win2 = New System.Windows.Forms.Label
        Me.total_lost1 = New System.Windows.Forms.Label
        Me.total_lost2 = New System.Windows.Forms.Label
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.total_per2 = New System.Windows.Forms.Label
        Me.total_per1 = New System.Windows.Forms.Label
        Me.total_เหลือ2 = New System.Windows.Forms.Label
        Me.total_เหลือ1 = New System.Windows.Forms.Label
        Me.total_ส่ง2 = New System.Windows.Forms.Label
        Me.total_ส่ง1 = New System.Windows.Forms.Label
        Me.total_in2 = New System.Windows.Forms.Label
        Me.total_in1 = New System.Windows.Forms.Label
        Me.total_ขาย2 = New System.Windows.Forms.Label
        Me.total_ขาย1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LrunDown_in = New System.Windows.Forms.Label
        Me.L2UP_in = New System.Windows.Forms.Label
        Me.LrunUP_in = New System.Windows.Forms.Label
        Me.L3TOD_in = New System.Windows.Forms.Label
        Me.L2TOD_in = New System.Windows.Forms.Label
        Me.L2DOWN_in = New System.Windows.Forms.Label
        Me.L3UP_in = New System.Windows.Forms.Label
        Me.L3DOWN_in = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LrunDown_per = New System.Windows.Forms.Label
        Me.L2UP_per = New System.Windows.Forms.Label
        Me.LrunUP_per = New System.Windows.Forms.Label
        Me.L3TOD_per = New System.Windows.Forms.Label
        Me.L2TOD_per = New System.Windows.Forms.Label
        Me.L2DOWN_per = New System.Windows.Forms.Label
        Me.L3UP_per = New System.Windows.Forms.Label
        Me.L3DOWN_per = New System.Windows.Forms.Label
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label16 = New System.Windows.Forms.Label
        Me.L2UP_เลข = New System.Windows.Forms.Label
        Me.L2DOWN_เลข = New System.Windows.Forms.Label
        Me.L3UP_เลข = New System.Windows.Forms.Label
        Me.L3DOWN_เลข = New System.Windows.Forms.Label
        Me.L3TOD_เลข = New System.Windows.Forms.Label
        Me.L2TOD_เลข = New System.Windows.Forms.Label
        Me.LrunDown_เลข = New System.Windows.Forms.Label
        Me.LrunUP_เลข = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 19)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(325, 25)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ตารางความเสี่ยงการรับแทง"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Cyan
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(88, 62)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 46)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "หมวดเลข"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Yellow
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(187, 62)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 46)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "ยอดที่รับแทง"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gold
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(340, 62)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 46)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "ยอดขาย"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Yellow
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(429, 62)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 46)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "ร้านส่งออก"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkSalmon
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(697, 62)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 46)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "หากเลขเสี่ยง เสีย"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.PaleGreen
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(786, 62)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 46)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "หากเลขเสี่ยง ได้"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(15, 107)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 27)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "บน 2 ตัว"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L2UP_เก็บ
        '
        Me.L2UP_เก็บ.BackColor = System.Drawing.Color.LightCyan
        Me.L2UP_เก็บ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_เก็บ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2UP_เก็บ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_เก็บ.ForeColor = System.Drawing.Color.Red
        Me.L2UP_เก็บ.Location = New System.Drawing.Point(88, 107)
        Me.L2UP_เก็บ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_เก็บ.Name = "L2UP_เก็บ"
        Me.L2UP_เก็บ.Size = New System.Drawing.Size(71, 27)
        Me.L2UP_เก็บ.TabIndex = 5
        Me.L2UP_เก็บ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L2UP_ขาย
        '
        Me.L2UP_ขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2UP_ขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_ขาย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_ขาย.Location = New System.Drawing.Point(187, 107)
        Me.L2UP_ขาย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_ขาย.Name = "L2UP_ขาย"
        Me.L2UP_ขาย.Size = New System.Drawing.Size(90, 27)
        Me.L2UP_ขาย.TabIndex = 6
        Me.L2UP_ขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2UP_ส่งออก
        '
        Me.L2UP_ส่งออก.BackColor = System.Drawing.Color.Khaki
        Me.L2UP_ส่งออก.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_ส่งออก.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_ส่งออก.Location = New System.Drawing.Point(340, 107)
        Me.L2UP_ส่งออก.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_ส่งออก.Name = "L2UP_ส่งออก"
        Me.L2UP_ส่งออก.Size = New System.Drawing.Size(90, 27)
        Me.L2UP_ส่งออก.TabIndex = 7
        Me.L2UP_ส่งออก.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2UP_คงหลือ
        '
        Me.L2UP_คงหลือ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2UP_คงหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_คงหลือ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_คงหลือ.Location = New System.Drawing.Point(429, 107)
        Me.L2UP_คงหลือ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_คงหลือ.Name = "L2UP_คงหลือ"
        Me.L2UP_คงหลือ.Size = New System.Drawing.Size(90, 27)
        Me.L2UP_คงหลือ.TabIndex = 8
        Me.L2UP_คงหลือ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2UP_เสี่ยงเสีย
        '
        Me.L2UP_เสี่ยงเสีย.BackColor = System.Drawing.Color.MistyRose
        Me.L2UP_เสี่ยงเสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_เสี่ยงเสีย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_เสี่ยงเสีย.Location = New System.Drawing.Point(697, 107)
        Me.L2UP_เสี่ยงเสีย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_เสี่ยงเสีย.Name = "L2UP_เสี่ยงเสีย"
        Me.L2UP_เสี่ยงเสีย.Size = New System.Drawing.Size(90, 27)
        Me.L2UP_เสี่ยงเสีย.TabIndex = 9
        Me.L2UP_เสี่ยงเสีย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2UP_เสี่งได้
        '
        Me.L2UP_เสี่งได้.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2UP_เสี่งได้.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_เสี่งได้.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_เสี่งได้.Location = New System.Drawing.Point(786, 107)
        Me.L2UP_เสี่งได้.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_เสี่งได้.Name = "L2UP_เสี่งได้"
        Me.L2UP_เสี่งได้.Size = New System.Drawing.Size(90, 27)
        Me.L2UP_เสี่งได้.TabIndex = 10
        Me.L2UP_เสี่งได้.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.LightGray
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(15, 133)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 27)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "ล่าง 2 ตัว"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L2DOWN_ได้
        '
        Me.L2DOWN_ได้.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2DOWN_ได้.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_ได้.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_ได้.Location = New System.Drawing.Point(786, 133)
        Me.L2DOWN_ได้.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_ได้.Name = "L2DOWN_ได้"
        Me.L2DOWN_ได้.Size = New System.Drawing.Size(90, 27)
        Me.L2DOWN_ได้.TabIndex = 17
        Me.L2DOWN_ได้.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2DOWN_เสีย
        '
        Me.L2DOWN_เสีย.BackColor = System.Drawing.Color.MistyRose
        Me.L2DOWN_เสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_เสีย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_เสีย.Location = New System.Drawing.Point(697, 133)
        Me.L2DOWN_เสีย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_เสีย.Name = "L2DOWN_เสีย"
        Me.L2DOWN_เสีย.Size = New System.Drawing.Size(90, 27)
        Me.L2DOWN_เสีย.TabIndex = 16
        Me.L2DOWN_เสีย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2DOWN_คงเหลือ
        '
        Me.L2DOWN_คงเหลือ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2DOWN_คงเหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_คงเหลือ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_คงเหลือ.Location = New System.Drawing.Point(429, 133)
        Me.L2DOWN_คงเหลือ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_คงเหลือ.Name = "L2DOWN_คงเหลือ"
        Me.L2DOWN_คงเหลือ.Size = New System.Drawing.Size(90, 27)
        Me.L2DOWN_คงเหลือ.TabIndex = 15
        Me.L2DOWN_คงเหลือ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2DOWN_ส่งออก
        '
        Me.L2DOWN_ส่งออก.BackColor = System.Drawing.Color.Khaki
        Me.L2DOWN_ส่งออก.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_ส่งออก.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_ส่งออก.Location = New System.Drawing.Point(340, 133)
        Me.L2DOWN_ส่งออก.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_ส่งออก.Name = "L2DOWN_ส่งออก"
        Me.L2DOWN_ส่งออก.Size = New System.Drawing.Size(90, 27)
        Me.L2DOWN_ส่งออก.TabIndex = 14
        Me.L2DOWN_ส่งออก.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2DOWN_ขาย
        '
        Me.L2DOWN_ขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2DOWN_ขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_ขาย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_ขาย.Location = New System.Drawing.Point(187, 133)
        Me.L2DOWN_ขาย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_ขาย.Name = "L2DOWN_ขาย"
        Me.L2DOWN_ขาย.Size = New System.Drawing.Size(90, 27)
        Me.L2DOWN_ขาย.TabIndex = 13
        Me.L2DOWN_ขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2DOWN_เก็บ
        '
        Me.L2DOWN_เก็บ.BackColor = System.Drawing.Color.LightCyan
        Me.L2DOWN_เก็บ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_เก็บ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2DOWN_เก็บ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_เก็บ.ForeColor = System.Drawing.Color.Red
        Me.L2DOWN_เก็บ.Location = New System.Drawing.Point(88, 133)
        Me.L2DOWN_เก็บ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_เก็บ.Name = "L2DOWN_เก็บ"
        Me.L2DOWN_เก็บ.Size = New System.Drawing.Size(71, 27)
        Me.L2DOWN_เก็บ.TabIndex = 12
        Me.L2DOWN_เก็บ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(15, 159)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 27)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "บน 3 ตัว"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L3UP_เก็บ
        '
        Me.L3UP_เก็บ.BackColor = System.Drawing.Color.LightCyan
        Me.L3UP_เก็บ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_เก็บ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3UP_เก็บ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_เก็บ.ForeColor = System.Drawing.Color.Red
        Me.L3UP_เก็บ.Location = New System.Drawing.Point(88, 159)
        Me.L3UP_เก็บ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_เก็บ.Name = "L3UP_เก็บ"
        Me.L3UP_เก็บ.Size = New System.Drawing.Size(71, 27)
        Me.L3UP_เก็บ.TabIndex = 12
        Me.L3UP_เก็บ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L3UP_ขาย
        '
        Me.L3UP_ขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3UP_ขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_ขาย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_ขาย.Location = New System.Drawing.Point(187, 159)
        Me.L3UP_ขาย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_ขาย.Name = "L3UP_ขาย"
        Me.L3UP_ขาย.Size = New System.Drawing.Size(90, 27)
        Me.L3UP_ขาย.TabIndex = 13
        Me.L3UP_ขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3UP_ส่งออก
        '
        Me.L3UP_ส่งออก.BackColor = System.Drawing.Color.Khaki
        Me.L3UP_ส่งออก.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_ส่งออก.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_ส่งออก.Location = New System.Drawing.Point(340, 159)
        Me.L3UP_ส่งออก.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_ส่งออก.Name = "L3UP_ส่งออก"
        Me.L3UP_ส่งออก.Size = New System.Drawing.Size(90, 27)
        Me.L3UP_ส่งออก.TabIndex = 14
        Me.L3UP_ส่งออก.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3UP_เหลือ
        '
        Me.L3UP_เหลือ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3UP_เหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_เหลือ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_เหลือ.Location = New System.Drawing.Point(429, 159)
        Me.L3UP_เหลือ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_เหลือ.Name = "L3UP_เหลือ"
        Me.L3UP_เหลือ.Size = New System.Drawing.Size(90, 27)
        Me.L3UP_เหลือ.TabIndex = 15
        Me.L3UP_เหลือ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3UP_เสีย
        '
        Me.L3UP_เสีย.BackColor = System.Drawing.Color.MistyRose
        Me.L3UP_เสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_เสีย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_เสีย.Location = New System.Drawing.Point(697, 159)
        Me.L3UP_เสีย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_เสีย.Name = "L3UP_เสีย"
        Me.L3UP_เสีย.Size = New System.Drawing.Size(90, 27)
        Me.L3UP_เสีย.TabIndex = 16
        Me.L3UP_เสีย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3UP_ได้
        '
        Me.L3UP_ได้.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3UP_ได้.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_ได้.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_ได้.Location = New System.Drawing.Point(786, 159)
        Me.L3UP_ได้.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_ได้.Name = "L3UP_ได้"
        Me.L3UP_ได้.Size = New System.Drawing.Size(90, 27)
        Me.L3UP_ได้.TabIndex = 17
        Me.L3UP_ได้.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(15, 185)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 27)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "ล่าง 3 ตัว"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L3DOWN_เก็บ
        '
        Me.L3DOWN_เก็บ.BackColor = System.Drawing.Color.LightCyan
        Me.L3DOWN_เก็บ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_เก็บ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3DOWN_เก็บ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_เก็บ.ForeColor = System.Drawing.Color.Red
        Me.L3DOWN_เก็บ.Location = New System.Drawing.Point(88, 185)
        Me.L3DOWN_เก็บ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_เก็บ.Name = "L3DOWN_เก็บ"
        Me.L3DOWN_เก็บ.Size = New System.Drawing.Size(71, 27)
        Me.L3DOWN_เก็บ.TabIndex = 12
        Me.L3DOWN_เก็บ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L3DOWN_ขาย
        '
        Me.L3DOWN_ขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3DOWN_ขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_ขาย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_ขาย.Location = New System.Drawing.Point(187, 185)
        Me.L3DOWN_ขาย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_ขาย.Name = "L3DOWN_ขาย"
        Me.L3DOWN_ขาย.Size = New System.Drawing.Size(90, 27)
        Me.L3DOWN_ขาย.TabIndex = 13
        Me.L3DOWN_ขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3DOWN_ส่งออก
        '
        Me.L3DOWN_ส่งออก.BackColor = System.Drawing.Color.Khaki
        Me.L3DOWN_ส่งออก.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_ส่งออก.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_ส่งออก.Location = New System.Drawing.Point(340, 185)
        Me.L3DOWN_ส่งออก.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_ส่งออก.Name = "L3DOWN_ส่งออก"
        Me.L3DOWN_ส่งออก.Size = New System.Drawing.Size(90, 27)
        Me.L3DOWN_ส่งออก.TabIndex = 14
        Me.L3DOWN_ส่งออก.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3DOWN_เหลือ
        '
        Me.L3DOWN_เหลือ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3DOWN_เหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_เหลือ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_เหลือ.Location = New System.Drawing.Point(429, 185)
        Me.L3DOWN_เหลือ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_เหลือ.Name = "L3DOWN_เหลือ"
        Me.L3DOWN_เหลือ.Size = New System.Drawing.Size(90, 27)
        Me.L3DOWN_เหลือ.TabIndex = 15
        Me.L3DOWN_เหลือ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3DOWN_เสีย
        '
        Me.L3DOWN_เสีย.BackColor = System.Drawing.Color.MistyRose
        Me.L3DOWN_เสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_เสีย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_เสีย.Location = New System.Drawing.Point(697, 185)
        Me.L3DOWN_เสีย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_เสีย.Name = "L3DOWN_เสีย"
        Me.L3DOWN_เสีย.Size = New System.Drawing.Size(90, 27)
        Me.L3DOWN_เสีย.TabIndex = 16
        Me.L3DOWN_เสีย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3DOWN_ได้
        '
        Me.L3DOWN_ได้.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3DOWN_ได้.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_ได้.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_ได้.Location = New System.Drawing.Point(786, 185)
        Me.L3DOWN_ได้.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_ได้.Name = "L3DOWN_ได้"
        Me.L3DOWN_ได้.Size = New System.Drawing.Size(90, 27)
        Me.L3DOWN_ได้.TabIndex = 17
        Me.L3DOWN_ได้.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2TOD_ได้
        '
        Me.L2TOD_ได้.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2TOD_ได้.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_ได้.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_ได้.Location = New System.Drawing.Point(786, 211)
        Me.L2TOD_ได้.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_ได้.Name = "L2TOD_ได้"
        Me.L2TOD_ได้.Size = New System.Drawing.Size(90, 27)
        Me.L2TOD_ได้.TabIndex = 24
        Me.L2TOD_ได้.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2TOD_เสีย
        '
        Me.L2TOD_เสีย.BackColor = System.Drawing.Color.MistyRose
        Me.L2TOD_เสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_เสีย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_เสีย.Location = New System.Drawing.Point(697, 211)
        Me.L2TOD_เสีย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_เสีย.Name = "L2TOD_เสีย"
        Me.L2TOD_เสีย.Size = New System.Drawing.Size(90, 27)
        Me.L2TOD_เสีย.TabIndex = 23
        Me.L2TOD_เสีย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2TOD_เหลือ
        '
        Me.L2TOD_เหลือ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2TOD_เหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_เหลือ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_เหลือ.Location = New System.Drawing.Point(429, 211)
        Me.L2TOD_เหลือ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_เหลือ.Name = "L2TOD_เหลือ"
        Me.L2TOD_เหลือ.Size = New System.Drawing.Size(90, 27)
        Me.L2TOD_เหลือ.TabIndex = 22
        Me.L2TOD_เหลือ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2TOD_ส่ง
        '
        Me.L2TOD_ส่ง.BackColor = System.Drawing.Color.Khaki
        Me.L2TOD_ส่ง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_ส่ง.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_ส่ง.Location = New System.Drawing.Point(340, 211)
        Me.L2TOD_ส่ง.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_ส่ง.Name = "L2TOD_ส่ง"
        Me.L2TOD_ส่ง.Size = New System.Drawing.Size(90, 27)
        Me.L2TOD_ส่ง.TabIndex = 21
        Me.L2TOD_ส่ง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2TOD_ขาย
        '
        Me.L2TOD_ขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2TOD_ขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_ขาย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_ขาย.Location = New System.Drawing.Point(187, 211)
        Me.L2TOD_ขาย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_ขาย.Name = "L2TOD_ขาย"
        Me.L2TOD_ขาย.Size = New System.Drawing.Size(90, 27)
        Me.L2TOD_ขาย.TabIndex = 20
        Me.L2TOD_ขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2TOD_เก็บ
        '
        Me.L2TOD_เก็บ.BackColor = System.Drawing.Color.LightCyan
        Me.L2TOD_เก็บ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_เก็บ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2TOD_เก็บ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_เก็บ.ForeColor = System.Drawing.Color.Red
        Me.L2TOD_เก็บ.Location = New System.Drawing.Point(88, 211)
        Me.L2TOD_เก็บ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_เก็บ.Name = "L2TOD_เก็บ"
        Me.L2TOD_เก็บ.Size = New System.Drawing.Size(71, 27)
        Me.L2TOD_เก็บ.TabIndex = 19
        Me.L2TOD_เก็บ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightGray
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(15, 211)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 27)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "2 ตัวโต๊ด"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(15, 237)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 27)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "3ตัวโต๊ด"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L3TOD_เก็บ
        '
        Me.L3TOD_เก็บ.BackColor = System.Drawing.Color.LightCyan
        Me.L3TOD_เก็บ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_เก็บ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3TOD_เก็บ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_เก็บ.ForeColor = System.Drawing.Color.Red
        Me.L3TOD_เก็บ.Location = New System.Drawing.Point(88, 237)
        Me.L3TOD_เก็บ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_เก็บ.Name = "L3TOD_เก็บ"
        Me.L3TOD_เก็บ.Size = New System.Drawing.Size(71, 27)
        Me.L3TOD_เก็บ.TabIndex = 19
        Me.L3TOD_เก็บ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L3TOD_ขาย
        '
        Me.L3TOD_ขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3TOD_ขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_ขาย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_ขาย.Location = New System.Drawing.Point(187, 237)
        Me.L3TOD_ขาย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_ขาย.Name = "L3TOD_ขาย"
        Me.L3TOD_ขาย.Size = New System.Drawing.Size(90, 27)
        Me.L3TOD_ขาย.TabIndex = 20
        Me.L3TOD_ขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3TOD_ส่ง
        '
        Me.L3TOD_ส่ง.BackColor = System.Drawing.Color.Khaki
        Me.L3TOD_ส่ง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_ส่ง.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_ส่ง.Location = New System.Drawing.Point(340, 237)
        Me.L3TOD_ส่ง.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_ส่ง.Name = "L3TOD_ส่ง"
        Me.L3TOD_ส่ง.Size = New System.Drawing.Size(90, 27)
        Me.L3TOD_ส่ง.TabIndex = 21
        Me.L3TOD_ส่ง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3TOD_เหลือ
        '
        Me.L3TOD_เหลือ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3TOD_เหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_เหลือ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_เหลือ.Location = New System.Drawing.Point(429, 237)
        Me.L3TOD_เหลือ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_เหลือ.Name = "L3TOD_เหลือ"
        Me.L3TOD_เหลือ.Size = New System.Drawing.Size(90, 27)
        Me.L3TOD_เหลือ.TabIndex = 22
        Me.L3TOD_เหลือ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3TOD_เสีย
        '
        Me.L3TOD_เสีย.BackColor = System.Drawing.Color.MistyRose
        Me.L3TOD_เสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_เสีย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_เสีย.Location = New System.Drawing.Point(697, 237)
        Me.L3TOD_เสีย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_เสีย.Name = "L3TOD_เสีย"
        Me.L3TOD_เสีย.Size = New System.Drawing.Size(90, 27)
        Me.L3TOD_เสีย.TabIndex = 23
        Me.L3TOD_เสีย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3TOD_ได้
        '
        Me.L3TOD_ได้.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3TOD_ได้.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_ได้.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_ได้.Location = New System.Drawing.Point(786, 237)
        Me.L3TOD_ได้.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_ได้.Name = "L3TOD_ได้"
        Me.L3TOD_ได้.Size = New System.Drawing.Size(90, 27)
        Me.L3TOD_ได้.TabIndex = 24
        Me.L3TOD_ได้.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUP_ได้
        '
        Me.LrunUP_ได้.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LrunUP_ได้.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_ได้.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_ได้.Location = New System.Drawing.Point(786, 301)
        Me.LrunUP_ได้.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_ได้.Name = "LrunUP_ได้"
        Me.LrunUP_ได้.Size = New System.Drawing.Size(90, 27)
        Me.LrunUP_ได้.TabIndex = 31
        Me.LrunUP_ได้.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUP_เสีย
        '
        Me.LrunUP_เสีย.BackColor = System.Drawing.Color.MistyRose
        Me.LrunUP_เสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_เสีย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_เสีย.Location = New System.Drawing.Point(697, 301)
        Me.LrunUP_เสีย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_เสีย.Name = "LrunUP_เสีย"
        Me.LrunUP_เสีย.Size = New System.Drawing.Size(90, 27)
        Me.LrunUP_เสีย.TabIndex = 30
        Me.LrunUP_เสีย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUP_เหลือ
        '
        Me.LrunUP_เหลือ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LrunUP_เหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_เหลือ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_เหลือ.Location = New System.Drawing.Point(429, 301)
        Me.LrunUP_เหลือ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_เหลือ.Name = "LrunUP_เหลือ"
        Me.LrunUP_เหลือ.Size = New System.Drawing.Size(90, 27)
        Me.LrunUP_เหลือ.TabIndex = 29
        Me.LrunUP_เหลือ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUP_ส่ง
        '
        Me.LrunUP_ส่ง.BackColor = System.Drawing.Color.Khaki
        Me.LrunUP_ส่ง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_ส่ง.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_ส่ง.Location = New System.Drawing.Point(340, 301)
        Me.LrunUP_ส่ง.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_ส่ง.Name = "LrunUP_ส่ง"
        Me.LrunUP_ส่ง.Size = New System.Drawing.Size(90, 27)
        Me.LrunUP_ส่ง.TabIndex = 28
        Me.LrunUP_ส่ง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUP_ขาย
        '
        Me.LrunUP_ขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LrunUP_ขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_ขาย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_ขาย.Location = New System.Drawing.Point(187, 301)
        Me.LrunUP_ขาย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_ขาย.Name = "LrunUP_ขาย"
        Me.LrunUP_ขาย.Size = New System.Drawing.Size(90, 27)
        Me.LrunUP_ขาย.TabIndex = 27
        Me.LrunUP_ขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUP_เก็บ
        '
        Me.LrunUP_เก็บ.BackColor = System.Drawing.Color.LightCyan
        Me.LrunUP_เก็บ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_เก็บ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LrunUP_เก็บ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_เก็บ.ForeColor = System.Drawing.Color.Red
        Me.LrunUP_เก็บ.Location = New System.Drawing.Point(88, 301)
        Me.LrunUP_เก็บ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_เก็บ.Name = "LrunUP_เก็บ"
        Me.LrunUP_เก็บ.Size = New System.Drawing.Size(71, 27)
        Me.LrunUP_เก็บ.TabIndex = 26
        Me.LrunUP_เก็บ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.LightGray
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(15, 301)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 27)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "วิ่งบน"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LrunDown_ได้
        '
        Me.LrunDown_ได้.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LrunDown_ได้.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_ได้.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_ได้.Location = New System.Drawing.Point(786, 327)
        Me.LrunDown_ได้.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_ได้.Name = "LrunDown_ได้"
        Me.LrunDown_ได้.Size = New System.Drawing.Size(90, 27)
        Me.LrunDown_ได้.TabIndex = 38
        Me.LrunDown_ได้.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_เสีย
        '
        Me.LrunDown_เสีย.BackColor = System.Drawing.Color.MistyRose
        Me.LrunDown_เสีย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_เสีย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_เสีย.Location = New System.Drawing.Point(697, 327)
        Me.LrunDown_เสีย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_เสีย.Name = "LrunDown_เสีย"
        Me.LrunDown_เสีย.Size = New System.Drawing.Size(90, 27)
        Me.LrunDown_เสีย.TabIndex = 37
        Me.LrunDown_เสีย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_เหลือ
        '
        Me.LrunDown_เหลือ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LrunDown_เหลือ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_เหลือ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_เหลือ.Location = New System.Drawing.Point(429, 327)
        Me.LrunDown_เหลือ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_เหลือ.Name = "LrunDown_เหลือ"
        Me.LrunDown_เหลือ.Size = New System.Drawing.Size(90, 27)
        Me.LrunDown_เหลือ.TabIndex = 36
        Me.LrunDown_เหลือ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_ส่ง
        '
        Me.LrunDown_ส่ง.BackColor = System.Drawing.Color.Khaki
        Me.LrunDown_ส่ง.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_ส่ง.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_ส่ง.Location = New System.Drawing.Point(340, 327)
        Me.LrunDown_ส่ง.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_ส่ง.Name = "LrunDown_ส่ง"
        Me.LrunDown_ส่ง.Size = New System.Drawing.Size(90, 27)
        Me.LrunDown_ส่ง.TabIndex = 35
        Me.LrunDown_ส่ง.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_ขาย
        '
        Me.LrunDown_ขาย.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LrunDown_ขาย.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_ขาย.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_ขาย.Location = New System.Drawing.Point(187, 327)
        Me.LrunDown_ขาย.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_ขาย.Name = "LrunDown_ขาย"
        Me.LrunDown_ขาย.Size = New System.Drawing.Size(90, 27)
        Me.LrunDown_ขาย.TabIndex = 34
        Me.LrunDown_ขาย.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunDown_เก็บ
        '
        Me.LrunDown_เก็บ.BackColor = System.Drawing.Color.LightCyan
        Me.LrunDown_เก็บ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_เก็บ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LrunDown_เก็บ.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_เก็บ.ForeColor = System.Drawing.Color.Red
        Me.LrunDown_เก็บ.Location = New System.Drawing.Point(88, 327)
        Me.LrunDown_เก็บ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_เก็บ.Name = "LrunDown_เก็บ"
        Me.LrunDown_เก็บ.Size = New System.Drawing.Size(71, 27)
        Me.LrunDown_เก็บ.TabIndex = 33
        Me.LrunDown_เก็บ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.LightGray
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(15, 327)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(74, 27)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "วิ่งล่าง"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'total_win1
        '
        Me.total_win1.BackColor = System.Drawing.Color.PaleGreen
        Me.total_win1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_win1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_win1.Location = New System.Drawing.Point(786, 264)
        Me.total_win1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_win1.Name = "total_win1"
        Me.total_win1.Size = New System.Drawing.Size(90, 27)
        Me.total_win1.TabIndex = 39
        Me.total_win1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_win2
        '
        Me.total_win2.BackColor = System.Drawing.Color.PaleGreen
        Me.total_win2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_win2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_win2.Location = New System.Drawing.Point(786, 354)
        Me.total_win2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_win2.Name = "total_win2"
        Me.total_win2.Size = New System.Drawing.Size(90, 27)
        Me.total_win2.TabIndex = 40
        Me.total_win2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_lost1
        '
        Me.total_lost1.BackColor = System.Drawing.Color.LightCoral
        Me.total_lost1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_lost1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_lost1.Location = New System.Drawing.Point(697, 264)
        Me.total_lost1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_lost1.Name = "total_lost1"
        Me.total_lost1.Size = New System.Drawing.Size(90, 27)
        Me.total_lost1.TabIndex = 41
        Me.total_lost1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_lost2
        '
        Me.total_lost2.BackColor = System.Drawing.Color.LightCoral
        Me.total_lost2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_lost2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_lost2.Location = New System.Drawing.Point(697, 354)
        Me.total_lost2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_lost2.Name = "total_lost2"
        Me.total_lost2.Size = New System.Drawing.Size(90, 27)
        Me.total_lost2.TabIndex = 42
        Me.total_lost2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.LrunDown_เลข)
        Me.PanelEx1.Controls.Add(Me.LrunUP_เลข)
        Me.PanelEx1.Controls.Add(Me.L2UP_เลข)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_เลข)
        Me.PanelEx1.Controls.Add(Me.L3UP_เลข)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_เลข)
        Me.PanelEx1.Controls.Add(Me.L3TOD_เลข)
        Me.PanelEx1.Controls.Add(Me.L2TOD_เลข)
        Me.PanelEx1.Controls.Add(Me.Label16)
        Me.PanelEx1.Controls.Add(Me.Label15)
        Me.PanelEx1.Controls.Add(Me.Label14)
        Me.PanelEx1.Controls.Add(Me.ButtonX10)
        Me.PanelEx1.Controls.Add(Me.ButtonX9)
        Me.PanelEx1.Controls.Add(Me.total_per2)
        Me.PanelEx1.Controls.Add(Me.total_per1)
        Me.PanelEx1.Controls.Add(Me.total_เหลือ2)
        Me.PanelEx1.Controls.Add(Me.total_เหลือ1)
        Me.PanelEx1.Controls.Add(Me.total_ส่ง2)
        Me.PanelEx1.Controls.Add(Me.total_ส่ง1)
        Me.PanelEx1.Controls.Add(Me.total_in2)
        Me.PanelEx1.Controls.Add(Me.total_in1)
        Me.PanelEx1.Controls.Add(Me.total_ขาย2)
        Me.PanelEx1.Controls.Add(Me.total_ขาย1)
        Me.PanelEx1.Controls.Add(Me.Label13)
        Me.PanelEx1.Controls.Add(Me.LrunDown_in)
        Me.PanelEx1.Controls.Add(Me.L2UP_in)
        Me.PanelEx1.Controls.Add(Me.LrunUP_in)
        Me.PanelEx1.Controls.Add(Me.L3TOD_in)
        Me.PanelEx1.Controls.Add(Me.L2TOD_in)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_in)
        Me.PanelEx1.Controls.Add(Me.L3UP_in)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_in)
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Controls.Add(Me.LrunDown_per)
        Me.PanelEx1.Controls.Add(Me.L2UP_per)
        Me.PanelEx1.Controls.Add(Me.LrunUP_per)
        Me.PanelEx1.Controls.Add(Me.L3TOD_per)
        Me.PanelEx1.Controls.Add(Me.L2TOD_per)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_per)
        Me.PanelEx1.Controls.Add(Me.L3UP_per)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_per)
        Me.PanelEx1.Controls.Add(Me.ButtonX7)
        Me.PanelEx1.Controls.Add(Me.ButtonX8)
        Me.PanelEx1.Controls.Add(Me.ButtonX5)
        Me.PanelEx1.Controls.Add(Me.ButtonX6)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.total_lost2)
        Me.PanelEx1.Controls.Add(Me.L2UP_เก็บ)
        Me.PanelEx1.Controls.Add(Me.total_lost1)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.total_win2)
        Me.PanelEx1.Controls.Add(Me.L2UP_ขาย)
        Me.PanelEx1.Controls.Add(Me.total_win1)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.LrunDown_ได้)
        Me.PanelEx1.Controls.Add(Me.L2UP_ส่งออก)
        Me.PanelEx1.Controls.Add(Me.LrunDown_เสีย)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.LrunDown_เหลือ)
        Me.PanelEx1.Controls.Add(Me.L2UP_คงหลือ)
        Me.PanelEx1.Controls.Add(Me.LrunDown_ส่ง)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.LrunDown_ขาย)
        Me.PanelEx1.Controls.Add(Me.L2UP_เสี่ยงเสีย)
        Me.PanelEx1.Controls.Add(Me.LrunDown_เก็บ)
        Me.PanelEx1.Controls.Add(Me.Label9)
        Me.PanelEx1.Controls.Add(Me.Label27)
        Me.PanelEx1.Controls.Add(Me.L2UP_เสี่งได้)
        Me.PanelEx1.Controls.Add(Me.LrunUP_ได้)
        Me.PanelEx1.Controls.Add(Me.Label10)
        Me.PanelEx1.Controls.Add(Me.LrunUP_เสีย)
        Me.PanelEx1.Controls.Add(Me.Label23)
        Me.PanelEx1.Controls.Add(Me.LrunUP_เหลือ)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.LrunUP_ส่ง)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.LrunUP_ขาย)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_เก็บ)
        Me.PanelEx1.Controls.Add(Me.LrunUP_เก็บ)
        Me.PanelEx1.Controls.Add(Me.L3UP_เก็บ)
        Me.PanelEx1.Controls.Add(Me.Label19)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_เก็บ)
        Me.PanelEx1.Controls.Add(Me.L3TOD_ได้)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_ขาย)
        Me.PanelEx1.Controls.Add(Me.L2TOD_ได้)
        Me.PanelEx1.Controls.Add(Me.L3UP_ขาย)
        Me.PanelEx1.Controls.Add(Me.L3TOD_เสีย)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_ขาย)
        Me.PanelEx1.Controls.Add(Me.L2TOD_เสีย)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_ส่งออก)
        Me.PanelEx1.Controls.Add(Me.L3TOD_เหลือ)
        Me.PanelEx1.Controls.Add(Me.L3UP_ส่งออก)
        Me.PanelEx1.Controls.Add(Me.L2TOD_เหลือ)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_ส่งออก)
        Me.PanelEx1.Controls.Add(Me.L3TOD_ส่ง)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_คงเหลือ)
        Me.PanelEx1.Controls.Add(Me.L2TOD_ส่ง)
        Me.PanelEx1.Controls.Add(Me.L3UP_เหลือ)
        Me.PanelEx1.Controls.Add(Me.L3TOD_ขาย)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_เหลือ)
        Me.PanelEx1.Controls.Add(Me.L2TOD_ขาย)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_เสีย)
        Me.PanelEx1.Controls.Add(Me.L3TOD_เก็บ)
        Me.PanelEx1.Controls.Add(Me.L3UP_เสีย)
        Me.PanelEx1.Controls.Add(Me.L2TOD_เก็บ)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_เสีย)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Controls.Add(Me.L2DOWN_ได้)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.L3UP_ได้)
        Me.PanelEx1.Controls.Add(Me.L3DOWN_ได้)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(893, 481)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 43
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(187, 107)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(689, 277)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 43
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarX1.BackgroundStyle.Class = ""
        Me.ProgressBarX1.Location = New System.Drawing.Point(38, 80)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(610, 33)
        Me.ProgressBarX1.TabIndex = 0
        Me.ProgressBarX1.Text = "ProgressBarX1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(337, 387)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(347, 16)
        Me.Label15.TabIndex = 82
        Me.Label15.Text = "ลดตัวเพื่อโชว์การซื้อหวยตำแหน่งอื่นๆ(ลดได้ทุกหวย)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(85, 387)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(246, 16)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "ใส่เปอร์เซ็น( % ) หวยชุดนี้ต่อรอบ :"
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.FocusCuesEnabled = False
        Me.ButtonX10.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX10.Image = CType(resources.GetObject("ButtonX10.Image"), System.Drawing.Image)
        Me.ButtonX10.Location = New System.Drawing.Point(707, 406)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(118, 51)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX10.TabIndex = 81
        Me.ButtonX10.Text = "&ปิด"
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.FocusCuesEnabled = False
        Me.ButtonX9.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ButtonX9.Image = CType(resources.GetObject("ButtonX9.Image"), System.Drawing.Image)
        Me.ButtonX9.Location = New System.Drawing.Point(101, 406)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(385, 51)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX9.TabIndex = 80
        Me.ButtonX9.Text = "&ตำเหน่ง 3 ตัว"
        '
        'total_per2
        '
        Me.total_per2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.total_per2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_per2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_per2.Location = New System.Drawing.Point(518, 354)
        Me.total_per2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_per2.Name = "total_per2"
        Me.total_per2.Size = New System.Drawing.Size(90, 27)
        Me.total_per2.TabIndex = 79
        Me.total_per2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_per1
        '
        Me.total_per1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.total_per1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_per1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_per1.Location = New System.Drawing.Point(518, 264)
        Me.total_per1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_per1.Name = "total_per1"
        Me.total_per1.Size = New System.Drawing.Size(90, 27)
        Me.total_per1.TabIndex = 78
        Me.total_per1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_เหลือ2
        '
        Me.total_เหลือ2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.total_เหลือ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_เหลือ2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_เหลือ2.Location = New System.Drawing.Point(429, 354)
        Me.total_เหลือ2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_เหลือ2.Name = "total_เหลือ2"
        Me.total_เหลือ2.Size = New System.Drawing.Size(90, 27)
        Me.total_เหลือ2.TabIndex = 77
        Me.total_เหลือ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_เหลือ1
        '
        Me.total_เหลือ1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.total_เหลือ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_เหลือ1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_เหลือ1.Location = New System.Drawing.Point(429, 264)
        Me.total_เหลือ1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_เหลือ1.Name = "total_เหลือ1"
        Me.total_เหลือ1.Size = New System.Drawing.Size(90, 27)
        Me.total_เหลือ1.TabIndex = 76
        Me.total_เหลือ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_ส่ง2
        '
        Me.total_ส่ง2.BackColor = System.Drawing.Color.Gold
        Me.total_ส่ง2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_ส่ง2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_ส่ง2.Location = New System.Drawing.Point(340, 354)
        Me.total_ส่ง2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_ส่ง2.Name = "total_ส่ง2"
        Me.total_ส่ง2.Size = New System.Drawing.Size(90, 27)
        Me.total_ส่ง2.TabIndex = 75
        Me.total_ส่ง2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_ส่ง1
        '
        Me.total_ส่ง1.BackColor = System.Drawing.Color.Gold
        Me.total_ส่ง1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_ส่ง1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_ส่ง1.Location = New System.Drawing.Point(340, 264)
        Me.total_ส่ง1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_ส่ง1.Name = "total_ส่ง1"
        Me.total_ส่ง1.Size = New System.Drawing.Size(90, 27)
        Me.total_ส่ง1.TabIndex = 74
        Me.total_ส่ง1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_in2
        '
        Me.total_in2.BackColor = System.Drawing.Color.Gold
        Me.total_in2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_in2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_in2.Location = New System.Drawing.Point(607, 354)
        Me.total_in2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_in2.Name = "total_in2"
        Me.total_in2.Size = New System.Drawing.Size(90, 27)
        Me.total_in2.TabIndex = 73
        Me.total_in2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_in1
        '
        Me.total_in1.BackColor = System.Drawing.Color.Gold
        Me.total_in1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_in1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_in1.Location = New System.Drawing.Point(607, 264)
        Me.total_in1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_in1.Name = "total_in1"
        Me.total_in1.Size = New System.Drawing.Size(90, 27)
        Me.total_in1.TabIndex = 72
        Me.total_in1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_ขาย2
        '
        Me.total_ขาย2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.total_ขาย2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_ขาย2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_ขาย2.Location = New System.Drawing.Point(187, 354)
        Me.total_ขาย2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_ขาย2.Name = "total_ขาย2"
        Me.total_ขาย2.Size = New System.Drawing.Size(90, 27)
        Me.total_ขาย2.TabIndex = 71
        Me.total_ขาย2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'total_ขาย1
        '
        Me.total_ขาย1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.total_ขาย1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.total_ขาย1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.total_ขาย1.Location = New System.Drawing.Point(187, 264)
        Me.total_ขาย1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.total_ขาย1.Name = "total_ขาย1"
        Me.total_ขาย1.Size = New System.Drawing.Size(90, 27)
        Me.total_ขาย1.TabIndex = 70
        Me.total_ขาย1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Gold
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(607, 62)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 46)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "ยอดรวมเลขอั้น"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LrunDown_in
        '
        Me.LrunDown_in.BackColor = System.Drawing.Color.Khaki
        Me.LrunDown_in.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_in.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_in.Location = New System.Drawing.Point(607, 327)
        Me.LrunDown_in.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_in.Name = "LrunDown_in"
        Me.LrunDown_in.Size = New System.Drawing.Size(90, 27)
        Me.LrunDown_in.TabIndex = 69
        Me.LrunDown_in.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2UP_in
        '
        Me.L2UP_in.BackColor = System.Drawing.Color.Khaki
        Me.L2UP_in.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_in.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_in.Location = New System.Drawing.Point(607, 107)
        Me.L2UP_in.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_in.Name = "L2UP_in"
        Me.L2UP_in.Size = New System.Drawing.Size(90, 27)
        Me.L2UP_in.TabIndex = 61
        Me.L2UP_in.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUP_in
        '
        Me.LrunUP_in.BackColor = System.Drawing.Color.Khaki
        Me.LrunUP_in.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_in.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_in.Location = New System.Drawing.Point(607, 301)
        Me.LrunUP_in.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_in.Name = "LrunUP_in"
        Me.LrunUP_in.Size = New System.Drawing.Size(90, 27)
        Me.LrunUP_in.TabIndex = 68
        Me.LrunUP_in.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3TOD_in
        '
        Me.L3TOD_in.BackColor = System.Drawing.Color.Khaki
        Me.L3TOD_in.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_in.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_in.Location = New System.Drawing.Point(607, 237)
        Me.L3TOD_in.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_in.Name = "L3TOD_in"
        Me.L3TOD_in.Size = New System.Drawing.Size(90, 27)
        Me.L3TOD_in.TabIndex = 66
        Me.L3TOD_in.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2TOD_in
        '
        Me.L2TOD_in.BackColor = System.Drawing.Color.Khaki
        Me.L2TOD_in.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_in.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_in.Location = New System.Drawing.Point(607, 211)
        Me.L2TOD_in.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_in.Name = "L2TOD_in"
        Me.L2TOD_in.Size = New System.Drawing.Size(90, 27)
        Me.L2TOD_in.TabIndex = 67
        Me.L2TOD_in.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2DOWN_in
        '
        Me.L2DOWN_in.BackColor = System.Drawing.Color.Khaki
        Me.L2DOWN_in.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_in.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_in.Location = New System.Drawing.Point(607, 133)
        Me.L2DOWN_in.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_in.Name = "L2DOWN_in"
        Me.L2DOWN_in.Size = New System.Drawing.Size(90, 27)
        Me.L2DOWN_in.TabIndex = 63
        Me.L2DOWN_in.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3UP_in
        '
        Me.L3UP_in.BackColor = System.Drawing.Color.Khaki
        Me.L3UP_in.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_in.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_in.Location = New System.Drawing.Point(607, 159)
        Me.L3UP_in.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_in.Name = "L3UP_in"
        Me.L3UP_in.Size = New System.Drawing.Size(90, 27)
        Me.L3UP_in.TabIndex = 64
        Me.L3UP_in.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3DOWN_in
        '
        Me.L3DOWN_in.BackColor = System.Drawing.Color.Khaki
        Me.L3DOWN_in.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_in.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_in.Location = New System.Drawing.Point(607, 185)
        Me.L3DOWN_in.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_in.Name = "L3DOWN_in"
        Me.L3DOWN_in.Size = New System.Drawing.Size(90, 27)
        Me.L3DOWN_in.TabIndex = 65
        Me.L3DOWN_in.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Yellow
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(518, 62)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 46)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = ">>%<<"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LrunDown_per
        '
        Me.LrunDown_per.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LrunDown_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_per.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_per.Location = New System.Drawing.Point(518, 327)
        Me.LrunDown_per.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_per.Name = "LrunDown_per"
        Me.LrunDown_per.Size = New System.Drawing.Size(90, 27)
        Me.LrunDown_per.TabIndex = 60
        Me.LrunDown_per.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2UP_per
        '
        Me.L2UP_per.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2UP_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_per.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_per.Location = New System.Drawing.Point(518, 107)
        Me.L2UP_per.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_per.Name = "L2UP_per"
        Me.L2UP_per.Size = New System.Drawing.Size(90, 27)
        Me.L2UP_per.TabIndex = 52
        Me.L2UP_per.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LrunUP_per
        '
        Me.LrunUP_per.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LrunUP_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_per.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_per.Location = New System.Drawing.Point(518, 301)
        Me.LrunUP_per.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_per.Name = "LrunUP_per"
        Me.LrunUP_per.Size = New System.Drawing.Size(90, 27)
        Me.LrunUP_per.TabIndex = 59
        Me.LrunUP_per.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3TOD_per
        '
        Me.L3TOD_per.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3TOD_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_per.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_per.Location = New System.Drawing.Point(518, 237)
        Me.L3TOD_per.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_per.Name = "L3TOD_per"
        Me.L3TOD_per.Size = New System.Drawing.Size(90, 27)
        Me.L3TOD_per.TabIndex = 57
        Me.L3TOD_per.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2TOD_per
        '
        Me.L2TOD_per.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2TOD_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_per.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_per.Location = New System.Drawing.Point(518, 211)
        Me.L2TOD_per.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_per.Name = "L2TOD_per"
        Me.L2TOD_per.Size = New System.Drawing.Size(90, 27)
        Me.L2TOD_per.TabIndex = 58
        Me.L2TOD_per.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L2DOWN_per
        '
        Me.L2DOWN_per.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L2DOWN_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_per.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_per.Location = New System.Drawing.Point(518, 133)
        Me.L2DOWN_per.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_per.Name = "L2DOWN_per"
        Me.L2DOWN_per.Size = New System.Drawing.Size(90, 27)
        Me.L2DOWN_per.TabIndex = 54
        Me.L2DOWN_per.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3UP_per
        '
        Me.L3UP_per.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3UP_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_per.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_per.Location = New System.Drawing.Point(518, 159)
        Me.L3UP_per.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_per.Name = "L3UP_per"
        Me.L3UP_per.Size = New System.Drawing.Size(90, 27)
        Me.L3UP_per.TabIndex = 55
        Me.L3UP_per.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3DOWN_per
        '
        Me.L3DOWN_per.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L3DOWN_per.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_per.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_per.Location = New System.Drawing.Point(518, 185)
        Me.L3DOWN_per.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_per.Name = "L3DOWN_per"
        Me.L3DOWN_per.Size = New System.Drawing.Size(90, 27)
        Me.L3DOWN_per.TabIndex = 56
        Me.L3DOWN_per.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX7.FocusCuesEnabled = False
        Me.ButtonX7.Image = CType(resources.GetObject("ButtonX7.Image"), System.Drawing.Image)
        Me.ButtonX7.Location = New System.Drawing.Point(158, 327)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX7.Size = New System.Drawing.Size(30, 27)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX7.TabIndex = 51
        Me.ButtonX7.Tooltip = "แก้ไขข้อมูล"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX8.FocusCuesEnabled = False
        Me.ButtonX8.Image = CType(resources.GetObject("ButtonX8.Image"), System.Drawing.Image)
        Me.ButtonX8.Location = New System.Drawing.Point(158, 301)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX8.Size = New System.Drawing.Size(30, 27)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX8.TabIndex = 50
        Me.ButtonX8.Tooltip = "แก้ไขข้อมูล"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX5.FocusCuesEnabled = False
        Me.ButtonX5.Image = CType(resources.GetObject("ButtonX5.Image"), System.Drawing.Image)
        Me.ButtonX5.Location = New System.Drawing.Point(158, 237)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX5.Size = New System.Drawing.Size(30, 27)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX5.TabIndex = 49
        Me.ButtonX5.Tooltip = "แก้ไขข้อมูล"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX6.FocusCuesEnabled = False
        Me.ButtonX6.Image = CType(resources.GetObject("ButtonX6.Image"), System.Drawing.Image)
        Me.ButtonX6.Location = New System.Drawing.Point(158, 211)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX6.Size = New System.Drawing.Size(30, 27)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX6.TabIndex = 48
        Me.ButtonX6.Tooltip = "แก้ไขข้อมูล"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX3.FocusCuesEnabled = False
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(158, 185)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX3.Size = New System.Drawing.Size(30, 27)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 47
        Me.ButtonX3.Tooltip = "แก้ไขข้อมูล"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Image = CType(resources.GetObject("ButtonX4.Image"), System.Drawing.Image)
        Me.ButtonX4.Location = New System.Drawing.Point(158, 159)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX4.Size = New System.Drawing.Size(30, 27)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 46
        Me.ButtonX4.Tooltip = "แก้ไขข้อมูล"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(158, 133)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX2.Size = New System.Drawing.Size(30, 27)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 45
        Me.ButtonX2.Tooltip = "แก้ไขข้อมูล"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(158, 107)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.ButtonX1.Size = New System.Drawing.Size(30, 27)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 44
        Me.ButtonX1.Tooltip = "แก้ไขข้อมูล"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.DarkGray
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(276, 62)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 46)
        Me.Label16.TabIndex = 83
        Me.Label16.Text = "ดูเลข"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L2UP_เลข
        '
        Me.L2UP_เลข.BackColor = System.Drawing.Color.Gainsboro
        Me.L2UP_เลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2UP_เลข.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2UP_เลข.Location = New System.Drawing.Point(276, 107)
        Me.L2UP_เลข.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2UP_เลข.Name = "L2UP_เลข"
        Me.L2UP_เลข.Size = New System.Drawing.Size(65, 27)
        Me.L2UP_เลข.TabIndex = 84
        Me.L2UP_เลข.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L2DOWN_เลข
        '
        Me.L2DOWN_เลข.BackColor = System.Drawing.Color.Gainsboro
        Me.L2DOWN_เลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2DOWN_เลข.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2DOWN_เลข.Location = New System.Drawing.Point(276, 133)
        Me.L2DOWN_เลข.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2DOWN_เลข.Name = "L2DOWN_เลข"
        Me.L2DOWN_เลข.Size = New System.Drawing.Size(65, 27)
        Me.L2DOWN_เลข.TabIndex = 87
        Me.L2DOWN_เลข.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L3UP_เลข
        '
        Me.L3UP_เลข.BackColor = System.Drawing.Color.Gainsboro
        Me.L3UP_เลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3UP_เลข.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3UP_เลข.Location = New System.Drawing.Point(276, 159)
        Me.L3UP_เลข.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3UP_เลข.Name = "L3UP_เลข"
        Me.L3UP_เลข.Size = New System.Drawing.Size(65, 27)
        Me.L3UP_เลข.TabIndex = 86
        Me.L3UP_เลข.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L3DOWN_เลข
        '
        Me.L3DOWN_เลข.BackColor = System.Drawing.Color.Gainsboro
        Me.L3DOWN_เลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3DOWN_เลข.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3DOWN_เลข.Location = New System.Drawing.Point(276, 185)
        Me.L3DOWN_เลข.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3DOWN_เลข.Name = "L3DOWN_เลข"
        Me.L3DOWN_เลข.Size = New System.Drawing.Size(65, 27)
        Me.L3DOWN_เลข.TabIndex = 85
        Me.L3DOWN_เลข.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L3TOD_เลข
        '
        Me.L3TOD_เลข.BackColor = System.Drawing.Color.Gainsboro
        Me.L3TOD_เลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3TOD_เลข.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L3TOD_เลข.Location = New System.Drawing.Point(276, 237)
        Me.L3TOD_เลข.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L3TOD_เลข.Name = "L3TOD_เลข"
        Me.L3TOD_เลข.Size = New System.Drawing.Size(65, 27)
        Me.L3TOD_เลข.TabIndex = 89
        Me.L3TOD_เลข.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L2TOD_เลข
        '
        Me.L2TOD_เลข.BackColor = System.Drawing.Color.Gainsboro
        Me.L2TOD_เลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2TOD_เลข.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.L2TOD_เลข.Location = New System.Drawing.Point(276, 211)
        Me.L2TOD_เลข.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L2TOD_เลข.Name = "L2TOD_เลข"
        Me.L2TOD_เลข.Size = New System.Drawing.Size(65, 27)
        Me.L2TOD_เลข.TabIndex = 88
        Me.L2TOD_เลข.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LrunDown_เลข
        '
        Me.LrunDown_เลข.BackColor = System.Drawing.Color.Gainsboro
        Me.LrunDown_เลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunDown_เลข.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunDown_เลข.Location = New System.Drawing.Point(276, 327)
        Me.LrunDown_เลข.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunDown_เลข.Name = "LrunDown_เลข"
        Me.LrunDown_เลข.Size = New System.Drawing.Size(65, 27)
        Me.LrunDown_เลข.TabIndex = 91
        Me.LrunDown_เลข.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LrunUP_เลข
        '
        Me.LrunUP_เลข.BackColor = System.Drawing.Color.Gainsboro
        Me.LrunUP_เลข.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LrunUP_เลข.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LrunUP_เลข.Location = New System.Drawing.Point(276, 301)
        Me.LrunUP_เลข.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LrunUP_เลข.Name = "LrunUP_เลข"
        Me.LrunUP_เลข.Size = New System.Drawing.Size(65, 27)
        Me.LrunUP_เลข.TabIndex = 90
        Me.LrunUP_เลข.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Formความเสี่ยง
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 481)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Formความเสี่ยง"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตารางความเสี่ยงการรับแทง"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
