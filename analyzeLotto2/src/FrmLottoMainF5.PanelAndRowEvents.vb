' Prints the current F5_ID record after saving pending edits; after grid rows are removed, it
' marks the form edited, re-totals and renumbers the rows.
Partial Public Class FrmLottoMainF5
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        PTT1.Focus()
        DataGridView1.Focus()
        If ISEDIT Then
            ' Saving first means the printout includes unsaved grid changes.
            SAVE()
        End If
        Dim col As New ArrayList
        ' The print routine takes a list of IDs, which here holds only this record.
        col.Add(F5_ID)
        PrintReport.Print_INV2(col, True, False, False, False)
    End Sub

    Private Sub PanelEx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx3.Click

    End Sub

    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs)
        ISEDIT = True
        SUMGRID()
        If isscreenShort = "" Then  'sort เลขที่เมื่อลบแถว
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Numbering starts at 1, so three remaining rows read 1, 2, 3.
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
        End If

    End Sub
End Class
