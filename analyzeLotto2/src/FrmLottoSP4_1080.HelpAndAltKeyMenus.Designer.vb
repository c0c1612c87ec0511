Partial Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ตวอยางการกรอกลางแถบสเขยวToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25บน100กบ25ลาง50บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ123กดEnterใสเงน100กดEnterจะได123บน100บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100กบ132213231312321บนตวละ50บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ123กดEnterใสเงน100กดใสเงน50กดEnterจะได123บน100123โตด50บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ1กดEnterใสเงน1000กดEnterจะไดวงบน1000บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ25กดEnterใสเงน100กดEnterจะได25ลาง100บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ25กดEnterใสเงน100กดใสเงน50กดEnterจะได25ลาง100กบ52ลาง50บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ123กดEnterใสเงน100กดEnterจะได123ลาง100บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พมพ1กดEnterใสเงน1000กดEnterจะไดวงลาง1000บาทToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เรมแรกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กรอกรหสบคคลกดEnterใสชอกดตกลงใสหมายเลขแผนกดEnterจากนนโปรแกรมถงจะใหใชงานไดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ใหใชคยบอรดทตอออกจากเครองคยบอรดNotebookไมสามารถใชไดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALT_F9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Ltime As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
End Class
