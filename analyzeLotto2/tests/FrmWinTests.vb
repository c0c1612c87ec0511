Imports analyze_Lotto2

''' <summary>
''' The winning-number entry (FrmWin) on a throwaway database made by the program's own
''' MYSQL.Create_MysqlDatabase, which holds no draw yet: the form loads empty, the two-digit top
''' number follows the three-digit one, and Down or Enter moves from each number box to the next.
''' </summary>
Public Class FrmWinTests
    Implements IDisposable

    Private ReadOnly db As New TestDatabase()
    Private ReadOnly closer As New DialogCloser()

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        db.Dispose()
    End Sub

    <Fact>
    Public Sub TheTwoTopFollowsTheThreeTopAndDownMovesAlongTheBoxes()
        Dim f As New FrmWin
        ' The designer names the controls through hidden strings, so each box is read from its field.
        Dim box = Function(name As String) CType(GetType(FrmWin).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Control)
        Dim keyDown = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        f.Show()
        Application.DoEvents()
        Assert.Equal(Date.Now.Date, CType(box("DateTimePicker1"), DateTimePicker).Value.Date)

        box("สามบน").Text = "507"
        Assert.Equal("07", box("สองบน").Text)

        Dim chain = {"สามบน", "สองล่าง", "สามล่าง1", "สามล่าง2", "สามหน้า1", "สามหน้า2"}
        For i As Integer = 0 To chain.Length - 2
            box(chain(i)).Focus()
            keyDown.Invoke(box(chain(i)), New Object() {New KeyEventArgs(Keys.Down)})
            Assert.True(box(chain(i + 1)).Focused, chain(i) & " -> " & chain(i + 1))
        Next
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TheLaosResultSavedOnCloseIsShownOnTheNextOpen()
        Dim f As New FrmWinLaos
        f.Show()
        Application.DoEvents()
        f.ตรง4.Text = "1234"
        f.DateTimePicker1.Value = New Date(2024, 3, 16)
        f.Close()

        Using again As New FrmWinLaos
            again.Show()
            Application.DoEvents()
            Assert.Equal("1234", again.ตรง4.Text)
            Assert.Equal(New Date(2024, 3, 16), again.DateTimePicker1.Value.Date)
        End Using
    End Sub

End Class
