Imports System.Threading

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ProcessThreadRows()
        ThredRows += 1
        ' Each call bumps ThredRows and keeps its own copy, so a later call makes this loop stop.
        Dim a As String = ThredRows
        Dim k As Integer
        k = 0
        For i As Integer = 1 To DG.Rows.Count - 1
            If ThredRows <> a Then Exit Sub
            Try
                Dim ss As String = DG(i, 1)
                If ss.Length < 10 Then
                    ' The running number skips rows with long or failing values; after one skipped
                    ' row, row 3 gets 2.
                    DG(i, 0) = i - k
                Else
                    k += 1
                End If
            Catch ex As Exception
                k += 1
            End Try
        Next i

    End Sub
    Sub StartThread()
        t = New System.Threading.Thread(AddressOf ProcessThread)
        ' A background thread won't keep the process alive on exit.
        t.IsBackground = True
        tc = False
        t.Start()
    End Sub

End Class
