' Loads the betting limits from the first row of the configs table into the keep text boxes and
' the per-type maximum fields, then overrides several of them when cut mode is off. It also
' provides two helpers that each sort a list view once by a fixed column and direction.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Media.SoundPlayer
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls


Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub LoadSettings()

        Dim dsConfigs As DataSet
        ' Only Rows(0) is read, so an empty configs table makes every following line throw.
        dsConfigs = connect("SELECT * FROM configs")

        Keep2Up.Text = dsConfigs.Tables(0).Rows(0)("keep2a")
        Keep2Down.Text = dsConfigs.Tables(0).Rows(0)("keep2b")
        Keep3Up.Text = dsConfigs.Tables(0).Rows(0)("keep3a")
        Keep3Down.Text = dsConfigs.Tables(0).Rows(0)("keep3b")
        Keep2tod.Text = dsConfigs.Tables(0).Rows(0)("keep2c")
        Keep3tod.Text = dsConfigs.Tables(0).Rows(0)("keep3c")
        KeepRunUp.Text = dsConfigs.Tables(0).Rows(0)("keep_run_a")
        KeepRunDown.Text = dsConfigs.Tables(0).Rows(0)("keep_run_b")

        M_2upMax = dsConfigs.Tables(0).Rows(0)("M_2upMax")
        M_3upMax = dsConfigs.Tables(0).Rows(0)("M_3upMax")
        M_2downMax = dsConfigs.Tables(0).Rows(0)("M_2downMax")
        M_3downMax = dsConfigs.Tables(0).Rows(0)("M_3downMax")
        M_2todMax = dsConfigs.Tables(0).Rows(0)("M_2todMax")
        M_3todMax = dsConfigs.Tables(0).Rows(0)("M_3todMax")
        M_runUpMax = dsConfigs.Tables(0).Rows(0)("M_runUpMax")
        M_runDownMax = dsConfigs.Tables(0).Rows(0)("M_runDownMax")

        ' CUT_MODE is compared as the text "False"; any other value keeps the database limits.
        ' When it matches, the 2-up, 3-up and 3-tod keep values become 0 and their maxima
        ' 99999999, while the down and run values stay as loaded.
        If CUT_MODE = "False" Then
            Keep2Up.Text = 0
            Keep3Up.Text = 0
            Keep3tod.Text = 0
            M_2upMax = 99999999
            M_3upMax = 99999999
            M_3todMax = 99999999
            ' 2-tod is reset only when CheckBox1 on that other form is ticked.
            If Form_ศุ้รวมตั้งค่า.CheckBox1.Checked = True Then
                Keep2tod.Text = 0
                M_2todMax = 99999999
            End If

        End If

    End Sub

    Sub Sort(ByVal LV As ListViewEx)

        Dim col As Int32 = 1
        ' Columns(1) requires at least two columns, otherwise this throws.
        Dim column As ColumnHeader = LV.Columns(col)
        Dim sorty As SortOrder = SortOrder.Descending
        ' The comparer is attached, used for one Sort, then detached, so it applies to this sort
        ' only.
        LV.ListViewItemSorter = New ListViewComparer(col, sorty)
        LV.Sort()
        LV.ListViewItemSorter = Nothing

    End Sub

    Sub Sort_NUM(ByVal LV As ListViewEx)

        ' Sorts on the first column in ascending order, as opposed to Sort, which sorts the second
        ' column descending.
        Dim col As Int32 = 0
        Dim column As ColumnHeader = LV.Columns(col)
        Dim sorty As SortOrder = SortOrder.Ascending
        LV.ListViewItemSorter = New ListViewComparer(col, sorty)
        LV.Sort()
        LV.ListViewItemSorter = Nothing

    End Sub

End Class
