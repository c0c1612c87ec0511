Imports analyze_Lotto2

''' <summary>
''' A test's entries in a data_local table that a screen reads and DataLocal doesn't define. The
''' table is found by its exact name (a lookup by name alone also finds one that differs only in
''' case) or added with the given columns. It stays after the test, since taking a table out of
''' data_local unsets its typed tables; Dispose clears its rows.
''' </summary>
Friend NotInheritable Class LocalEntries
    Implements IDisposable

    Private ReadOnly table As DataTable

    Public Sub New(ByVal name As String, ByVal columns As String(), ByVal ParamArray rows As String()())
        table = data_local.Tables(name)
        If table Is Nothing OrElse table.TableName <> name Then
            table = data_local.Tables.Add(name)
            For Each column In columns
                table.Columns.Add(column)
            Next
        End If
        For Each row In rows
            table.Rows.Add(row)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        table.Rows.Clear()
    End Sub
End Class
