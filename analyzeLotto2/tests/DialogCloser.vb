''' <summary>
''' Closes every message box that opens while it is alive, so that a test does not wait on one.
''' </summary>
Public NotInheritable Class DialogCloser
    Implements IDisposable

    Private stopped As Boolean
    Private ReadOnly worker As Threading.Thread

    Public Sub New()
        worker = New Threading.Thread(AddressOf CloseMessageBoxes) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub CloseMessageBoxes()
        While Not stopped
            Threading.Thread.Sleep(100)
            For Each f As Form In OpenWindows.All()
                If f.GetType().Name.Contains("MessageBox") Then
                    Try
                        f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                    Catch ex As InvalidOperationException
                        ' It closed in the meantime.
                    End Try
                End If
            Next
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        stopped = True
        worker.Join()
    End Sub
End Class

''' <summary>
''' The open windows, as the test helpers that wait for a window on a thread of their own read them.
''' </summary>
Friend Module OpenWindows
    ''' <summary>The open forms, read again when one opens or closes during the read.</summary>
    Function All() As Form()
        Do
            Try
                Return Application.OpenForms.Cast(Of Form).ToArray()
            Catch ex As InvalidOperationException
                ' A form opened or closed while the list was read.
            End Try
        Loop
    End Function

    ''' <summary>
    ''' Waits up to 30 s for a visible window that isIt picks, and acts on it, on its own thread,
    ''' every 100 ms until it is gone: an act before the window has settled does nothing.
    ''' </summary>
    Sub ActUntilGone(ByVal isIt As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim worker As New Threading.Thread(
            Sub()
                Dim seen = False
                For attempt = 1 To 300
                    Threading.Thread.Sleep(100)
                    Dim window = All().FirstOrDefault(Function(f) f.Visible AndAlso isIt(f))
                    If window IsNot Nothing Then
                        seen = True
                        window.BeginInvoke(New MethodInvoker(Sub() act(window)))
                    ElseIf seen Then
                        Exit For
                    End If
                Next
            End Sub) With {.IsBackground = True}
        worker.Start()
    End Sub
End Module
