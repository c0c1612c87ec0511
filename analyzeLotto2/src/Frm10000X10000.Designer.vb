<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm10000X10000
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm10000X10000))
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label_SET = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label_AMT = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label_OVER = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label_TOTAL = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DG = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx2.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.Label_SET)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.Label_AMT)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label_OVER)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label_TOTAL)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.DG)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(992, 684)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ButtonX1.Location = New System.Drawing.Point(747, 8)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 28)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 12
        Me.ButtonX1.Text = "&Print"
        '
        'Label_SET
        '
        Me.Label_SET.BackColor = System.Drawing.Color.White
        Me.Label_SET.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_SET.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_SET.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_SET.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_SET.Location = New System.Drawing.Point(658, 8)
        Me.Label_SET.Name = "Label_SET"
        Me.Label_SET.Size = New System.Drawing.Size(82, 27)
        Me.Label_SET.TabIndex = 11
        Me.Label_SET.Text = "x"
        Me.Label_SET.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(570, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 27)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "LOTTO = "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_AMT
        '
        Me.Label_AMT.BackColor = System.Drawing.Color.White
        Me.Label_AMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_AMT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_AMT.ForeColor = System.Drawing.Color.Blue
        Me.Label_AMT.Location = New System.Drawing.Point(482, 8)
        Me.Label_AMT.Name = "Label_AMT"
        Me.Label_AMT.Size = New System.Drawing.Size(82, 27)
        Me.Label_AMT.TabIndex = 9
        Me.Label_AMT.Text = "0"
        Me.Label_AMT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(385, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 27)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "NO OVER ="
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_OVER
        '
        Me.Label_OVER.BackColor = System.Drawing.Color.White
        Me.Label_OVER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_OVER.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_OVER.ForeColor = System.Drawing.Color.Blue
        Me.Label_OVER.Location = New System.Drawing.Point(297, 8)
        Me.Label_OVER.Name = "Label_OVER"
        Me.Label_OVER.Size = New System.Drawing.Size(82, 27)
        Me.Label_OVER.TabIndex = 7
        Me.Label_OVER.Text = "0"
        Me.Label_OVER.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(178, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 27)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Number Over Stock"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_TOTAL
        '
        Me.Label_TOTAL.BackColor = System.Drawing.Color.White
        Me.Label_TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_TOTAL.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label_TOTAL.ForeColor = System.Drawing.Color.Blue
        Me.Label_TOTAL.Location = New System.Drawing.Point(90, 8)
        Me.Label_TOTAL.Name = "Label_TOTAL"
        Me.Label_TOTAL.Size = New System.Drawing.Size(82, 27)
        Me.Label_TOTAL.TabIndex = 5
        Me.Label_TOTAL.Text = "0"
        Me.Label_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 27)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ALL NO ="
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(866, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "สายบน = มาก"
        '
        'DG
        '
        Me.DG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.DG.AllowEditing = False
        Me.DG.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.DG.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.DG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG.AutoClipboard = True
        Me.DG.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.DG.CellButtonImage = CType(resources.GetObject("DG.CellButtonImage"), System.Drawing.Image)
        Me.DG.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.DG.ColumnInfo = resources.GetString("DG.ColumnInfo")
        Me.DG.EditOptions = C1.Win.C1FlexGrid.EditFlags.EditSelectionOnCtrlA
        Me.DG.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.DG.Font = New System.Drawing.Font("Tahoma", 6.0!)
        Me.DG.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.DG.Location = New System.Drawing.Point(8, 38)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.Rows.Count = 501
        Me.DG.Rows.DefaultSize = 16
        Me.DG.Size = New System.Drawing.Size(972, 642)
        Me.DG.StyleInfo = resources.GetString("DG.StyleInfo")
        Me.DG.TabIndex = 1
        '
        'Timer1
        '
        '
        'Frm10000X10000
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 684)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "Frm10000X10000"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แสดงเลขที่น่าจะออกเยอะที่สุด จำนวน 9999 ตัว  (100 นาที)"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_TOTAL As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_SET As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label_AMT As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label_OVER As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DG As C1.Win.C1FlexGrid.C1FlexGrid
End Class
