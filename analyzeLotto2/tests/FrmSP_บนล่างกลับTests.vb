''' <summary>
''' The dialog that FrmLottoSP4 opens on a reversed pair to take its four amounts: the pair and its
''' reverse, each on the upper and the lower number. FrmLottoSP4 fills the labels and the four
''' boxes from the grid row before it shows the dialog, and reads the boxes back afterwards.
''' </summary>
Public Class FrmSP_บนล่างกลับTests

    Private Shared Function Opened() As analyze_Lotto2.FrmSP_บนล่างกลับ
        Dim f As New analyze_Lotto2.FrmSP_บนล่างกลับ
        f.Controls("Lup1").Text = "12 กลับ"
        f.Controls("Ldown1").Text = "12 กลับ"
        f.Controls("Lup2").Text = "21 กลับ"
        f.Controls("Ldown2").Text = "21 กลับ"
        Return f
    End Function

    <Fact>
    Public Sub LeavingTheFirstAmountCopiesItIntoTheEmptyBoxesOnly()
        Dim f = Opened()
        f.Controls("Tup1").Text = "50"
        f.Controls("Tdown2").Text = "20"
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Controls("Tup1"), New Object() {EventArgs.Empty})
        Assert.Equal("50", f.Controls("Tup2").Text)
        Assert.Equal("50", f.Controls("Tdown1").Text)
        Assert.Equal("20", f.Controls("Tdown2").Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub CancelEmptiesEveryAmountAndCloses()
        Dim f = Opened()
        Dim boxes = {"Tup1", "Tdown1", "Tup2", "Tdown2"}.Select(Function(b) f.Controls(b)).ToArray()
        For Each box In boxes
            box.Text = "50"
        Next
        f.Show()
        CType(f.Controls("Button2"), Button).PerformClick()
        For Each box In boxes
            Assert.Equal("", box.Text)
        Next
        Assert.False(f.Visible)
    End Sub

End Class
