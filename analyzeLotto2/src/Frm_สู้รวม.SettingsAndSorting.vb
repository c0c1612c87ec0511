' Loads keep limits and payout rates from the first settings row into the form's text boxes, and
' sorts a given ListView by a column and direction chosen from ComboBox1.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub LoadSettings()
        ' An empty settings table makes Rows(0) throw, so at least one row must exist.
        Dim ds As DataSet = connect("select * from settings limit 1")
        Keep2Up.Text = ds.Tables(0).Rows(0)("2ตัวบน")
        Keep2Down.Text = ds.Tables(0).Rows(0)("2ตัวล่าง")
        Keep3Up.Text = ds.Tables(0).Rows(0)("3ตัวบน")
        Keep3Down.Text = ds.Tables(0).Rows(0)("3ตัวล่าง")
        Keep2tod.Text = ds.Tables(0).Rows(0)("2ตัวโต๊ด")
        Keep3tod.Text = ds.Tables(0).Rows(0)("3ตัวโต๊ด")
        KeepRunUp.Text = ds.Tables(0).Rows(0)("วิ่งบน")
        KeepRunDown.Text = ds.Tables(0).Rows(0)("วิ่งล่าง")

        จ่าย2บน.Text = "" & ds.Tables(0).Rows(0)("2ตัวบน")
        จ่าย3บน.Text = "" & ds.Tables(0).Rows(0)("3ตัวบน")
        จ่าย2โต๊ด.Text = "" & ds.Tables(0).Rows(0)("2ตัวโต๊ด")
        จ่าย3โต๊ด.Text = "" & ds.Tables(0).Rows(0)("3ตัวโต๊ด")

    End Sub
    Sub Sort(ByVal LV As ListView)
        ' SelectedIndex 0 gives column 0 ascending; any other index, including -1 with nothing
        ' selected, gives column 1 descending.
        Dim s = 1
        If ComboBox1.SelectedIndex = 0 Then
            s = 0
        End If

        Dim col As ColumnHeader = LV.Columns(s)
        Dim order As SortOrder = SortOrder.Descending
        If ComboBox1.SelectedIndex = 0 Then
            order = SortOrder.Ascending
        End If
        ' The comparer must be set before Sort so that Sort uses this column and order.
        LV.ListViewItemSorter = New ListViewComparer(s, order)
        LV.Sort()
    End Sub


    Sub SortNUM(ByVal LV As ListView)
        ' Unlike Sort, this ignores ComboBox1 and always orders by column 0 ascending.
        Dim s = 0

        Dim col As ColumnHeader = LV.Columns(s)
        Dim order As SortOrder = SortOrder.Ascending


        LV.ListViewItemSorter = New ListViewComparer(s, order)
        LV.Sort()
    End Sub

End Class
