<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAccount
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.DataGridView1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ชื้อบัญชี = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ธนาคาร = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.สาขา = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.จังหวัด = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ประเภทบัญชี = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.เลขที่บัญชี = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(863, 40)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Red
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Maroon
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        Me.PanelEx1.Text = "บัญชีการเงิน"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.DataGridView1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 40)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(863, 239)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeight = 28
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ชื้อบัญชี, Me.ธนาคาร, Me.สาขา, Me.จังหวัด, Me.ประเภทบัญชี, Me.เลขที่บัญชี})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DataGridView1.Size = New System.Drawing.Size(863, 239)
        Me.DataGridView1.TabIndex = 1
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Orange
        '
        'Timer1
        '
        '
        'ชื้อบัญชี
        '
        Me.ชื้อบัญชี.Frozen = True
        Me.ชื้อบัญชี.HeaderText = "ชื้อบัญชี"
        Me.ชื้อบัญชี.Name = "ชื้อบัญชี"
        Me.ชื้อบัญชี.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ชื้อบัญชี.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ชื้อบัญชี.Width = 140
        '
        'ธนาคาร
        '
        Me.ธนาคาร.HeaderText = "ธนาคาร"
        Me.ธนาคาร.Name = "ธนาคาร"
        Me.ธนาคาร.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ธนาคาร.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ธนาคาร.Width = 140
        '
        'สาขา
        '
        Me.สาขา.HeaderText = "สาขา"
        Me.สาขา.Name = "สาขา"
        Me.สาขา.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.สาขา.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.สาขา.Width = 140
        '
        'จังหวัด
        '
        Me.จังหวัด.HeaderText = "จังหวัด"
        Me.จังหวัด.Name = "จังหวัด"
        Me.จังหวัด.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.จังหวัด.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.จังหวัด.Width = 140
        '
        'ประเภทบัญชี
        '
        Me.ประเภทบัญชี.HeaderText = "ประเภทบัญชี"
        Me.ประเภทบัญชี.Name = "ประเภทบัญชี"
        Me.ประเภทบัญชี.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ประเภทบัญชี.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ประเภทบัญชี.Width = 140
        '
        'เลขที่บัญชี
        '
        Me.เลขที่บัญชี.HeaderText = "เลขที่บัญชี"
        Me.เลขที่บัญชี.Name = "เลขที่บัญชี"
        Me.เลขที่บัญชี.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.เลขที่บัญชี.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.เลขที่บัญชี.Width = 140
        '
        'FrmAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 279)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บัญชีการเงิน"
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents DataGridView1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ชื้อบัญชี As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ธนาคาร As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents สาขา As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents จังหวัด As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ประเภทบัญชี As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents เลขที่บัญชี As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
