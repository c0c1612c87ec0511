Public Class Module1Tests

    <Fact>
    Public Sub MainPlaysTheSoundToTheEndAndReturns()
        Dim sound = Global.PlaySound.My.Resources.Resources.llang
        Assert.True(sound.Length > 44)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        PlaySound.Module1.Main()
        ' PlaySync blocks for the clip's own length before Main may return.
        Assert.True(watch.ElapsedMilliseconds >= 50)
    End Sub

End Class
