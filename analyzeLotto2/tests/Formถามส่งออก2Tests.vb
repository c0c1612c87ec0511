''' <summary>
''' The export dialog that FrmTOP and FrmTOPSendServerView open to ask which report to print: its
''' report buttons form a single choice, and the grouping box shows only with the second report.
''' </summary>
Public Class Formถามส่งออก2Tests

    <Fact>
    Public Sub ChoosingAReportLeavesOnlyItCheckedAndClosingClearsTheCallersFlag()
        Dim f As New analyze_Lotto2.Formถามส่งออก2
        Dim c = Function(name As String) f.Controls.Find(name, True)(0)
        f.IS_Report3 = True
        f.Show()
        Assert.True(CType(c("REPORT1"), DevComponents.DotNetBar.ButtonX).Checked)

        CType(c("REPORT2"), Button).PerformClick()
        Assert.True(CType(c("REPORT2"), DevComponents.DotNetBar.ButtonX).Checked)
        Assert.False(CType(c("REPORT1"), DevComponents.DotNetBar.ButtonX).Checked)
        Assert.True(c("CheckGroup").Visible)

        CType(c("REPORT5"), Button).PerformClick()
        Assert.True(CType(c("REPORT5"), DevComponents.DotNetBar.ButtonX).Checked)
        Assert.False(CType(c("REPORT2"), DevComponents.DotNetBar.ButtonX).Checked)
        Assert.False(c("CheckGroup").Visible)

        CType(c("ButtonX1"), Button).PerformClick()
        Assert.False(f.IS_Report3)
        Assert.False(f.Visible)
    End Sub

End Class
