Imports analyze_Lotto2

''' <summary>
''' A folder of a test's own for what the program writes beside itself (LottoModule.Path, which is
''' "" under Mono). Dispose points Path back where it was and deletes the folder.
''' </summary>
Friend NotInheritable Class ProgramFolder
    Implements IDisposable

    Public ReadOnly Name As String = IO.Path.Combine(IO.Path.GetTempPath(), "tests-" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly programPath As String = LottoModule.Path

    Public Sub New()
        IO.Directory.CreateDirectory(Name)
        LottoModule.Path = Name
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        LottoModule.Path = programPath
        IO.Directory.Delete(Name, True)
    End Sub
End Class
