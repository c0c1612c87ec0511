' Sorts the list view by whichever column header is clicked, remembering the sorted column in
' m_SortingColumn and showing its direction as a "< " or "> " prefix on that header's text.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports System.Math
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging

Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form


	Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
            Dim lvw As ColumnHeader = sender.Columns(e.Column)
            Dim newSortOrder As SortOrder

            ' The first click on any column starts ascending, and there is no earlier prefix to
            ' strip.
            If m_SortingColumn Is Nothing Then
                newSortOrder = SortOrder.Ascending
            Else
                If lvw.Equals(m_SortingColumn) Then
                    ' Clicking the same column again flips it: "< " (ascending) becomes
                    ' descending, and "> " goes back to ascending.
                    If m_SortingColumn.Text.StartsWith("< ") Then
                        newSortOrder = SortOrder.Descending
                    Else
                        newSortOrder = SortOrder.Ascending
                    End If
                Else
                    newSortOrder = SortOrder.Ascending
                End If

                ' Strips the two-character prefix from the previously sorted header, so prefixes
                ' never stack up.
                m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
            End If
            m_SortingColumn = lvw


            If newSortOrder = SortOrder.Ascending Then
                m_SortingColumn.Text = "< " & m_SortingColumn.Text
            Else
                m_SortingColumn.Text = "> " & m_SortingColumn.Text
            End If

            ' The clicked column index and chosen order go to a new comparer; Sort then reorders
            ' the items with it.
            sender.ListViewItemSorter = New ListViewComparer(e.Column, newSortOrder)

            sender.Sort()
        End Sub
End Class
