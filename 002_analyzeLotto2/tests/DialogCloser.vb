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
            Dim forms As List(Of Form)
            Try
                forms = Application.OpenForms.Cast(Of Form).ToList()
            Catch ex As InvalidOperationException
                ' A form opened or closed while the list was read.
                Continue While
            End Try
            For Each f As Form In forms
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
