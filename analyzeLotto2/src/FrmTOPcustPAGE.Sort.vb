' Sorts a ListViewEx's items by its second column in descending order, by installing a comparer
' and then asking the list to sort.
Imports Microsoft.VisualBasic
Imports System

Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.drawing
Imports c1.win.c1flexgrid
Imports PrintableListView
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management

Imports System.Collections '数组排序

Imports System.Runtime.CompilerServices

Imports Microsoft.Office.Interop 'Excel

Imports System.Resources 'For Locale
Imports System.Globalization 'For Locale

Imports System.Net.Mail

Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        ' Column indexes are zero-based, so 1 selects the second column; a list with fewer than
        ' two columns makes the lookup below throw.
        Dim sortColumn As Integer = 1
        Dim c1 As ColumnHeader = LV.Columns.Item(sortColumn)
        Dim order As SortOrder = Windows.Forms.SortOrder.Descending

        ' Sort uses whatever ListViewItemSorter is installed, so the comparer is set first.
        LV.ListViewItemSorter = New ListViewComparer(sortColumn, order)
        LV.Sort()
    End Sub

End Class
