' Builds the row layout of the form's lotto list views and fills its settings fields from the
' database. Run expects empty lists: it adds 1000 numbered rows to the two- and three-digit lists,
' padding the two-digit lists with blank rows past 99 so every list shares row indices, then adds
' ten rows to each run list. LoadSettings reads the first row of lotto_config_tb through connect
' and copies its payout and percentage columns into the text fields.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data
Imports MySql.Data.MySqlClient


Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Items(n) points at the row just added only when each list starts empty; calling Run a second
    ''' time would put the new subitems on earlier rows.
    ''' </summary>
    Sub Run()
        Dim n As Integer = 0
        Dim now As Integer
        Dim now2 As Integer
        Dim now3 As Integer
        Dim now4 As Integer
        Dim nowT As Integer
        Dim nowB As Integer

        For n = 0 To 999
            ' Below 100 the two-digit lists get "00" to "99" beside the three-digit labels, so n =
            ' 7 gives "007" and "07".
            If n <= 99 Then
                Lno.Items.Add(n + 1)
                L3up.Items.Add(Format((n), "000"))
                L3up.Items(n).SubItems.Add("")
                L3down.Items.Add(Format((n), "000"))
                L3down.Items(n).SubItems.Add("")
                L3tod.Items.Add(Format((n), "000"))
                L3tod.Items(n).SubItems.Add("")

                now2 = L2up.Items.Count
                L2up.Items.Add(Format((n), "00"))
                L2up.Items(n).SubItems.Add("")
                now3 = L2down.Items.Count
                L2down.Items.Add(Format((n), "00"))
                L2down.Items(n).SubItems.Add("")
                now4 = L2tod.Items.Count
                L2tod.Items.Add(Format((n), "00"))
                L2tod.Items(n).SubItems.Add("")
            Else
                Lno.Items.Add(n + 1)
                L3up.Items.Add(Format((n), "000"))
                L3up.Items(n).SubItems.Add("")
                L3down.Items.Add(Format((n), "000"))
                L3down.Items(n).SubItems.Add("")
                L3tod.Items.Add(Format((n), "000"))
                L3tod.Items(n).SubItems.Add("")

                now2 = L2up.Items.Count
                L2up.Items.Add("")
                L2up.Items(n).SubItems.Add("")
                now3 = L2down.Items.Count
                L2down.Items.Add("")
                L2down.Items(n).SubItems.Add("")
                now4 = L2tod.Items.Count
                L2tod.Items.Add("")
                L2tod.Items(n).SubItems.Add("")

            End If
        Next
        ' Each run list holds one digit per row, still formatted three wide, so n = 5 shows "005".
        For n = 0 To 9
            nowT = LrunUp.Items.Count
            LrunUp.Items.Add(Format((n), "000"))
            LrunUp.Items(n).SubItems.Add("")
            nowB = LrunDown.Items.Count
            LrunDown.Items.Add(Format((n), "000"))
            LrunDown.Items(n).SubItems.Add("")
        Next
    End Sub

    Sub LoadSettings()
        ' Only row 0 is read, so an empty config table makes Rows(0) throw.
        Dim dataSettings As DataSet = connect("select * from lotto_config_tb")
        P2Up.Text = dataSettings.Tables(0).Rows(0).Item("x2up")
        P2Down.Text = dataSettings.Tables(0).Rows(0).Item("x2down")
        P3Up.Text = dataSettings.Tables(0).Rows(0).Item("x3up")
        P3Down.Text = dataSettings.Tables(0).Rows(0).Item("x3down")
        P2tod.Text = dataSettings.Tables(0).Rows(0).Item("x2tod")
        P3tod.Text = dataSettings.Tables(0).Rows(0).Item("x3tod")
        PrunUp.Text = dataSettings.Tables(0).Rows(0).Item("xrunUp")
        PrunDown.Text = dataSettings.Tables(0).Rows(0).Item("xrunDown")

        ' EPR_ columns are shown as percentages by appending "%" to the stored value.
        PER2Up.Text = dataSettings.Tables(0).Rows(0).Item("EPR_x2up") & "%"
        PER2Down.Text = dataSettings.Tables(0).Rows(0).Item("EPR_x2down") & "%"
        PER3Up.Text = dataSettings.Tables(0).Rows(0).Item("EPR_x3up") & "%"
        PER3Down.Text = dataSettings.Tables(0).Rows(0).Item("EPR_x3down") & "%"
        PER2tod.Text = dataSettings.Tables(0).Rows(0).Item("EPR_x2tod") & "%"
        PER3tod.Text = dataSettings.Tables(0).Rows(0).Item("EPR_x3tod") & "%"
        PERrunUp.Text = dataSettings.Tables(0).Rows(0).Item("EPR_xrunUp") & "%"
        PERrunDown.Text = dataSettings.Tables(0).Rows(0).Item("EPR_xrunDown") & "%"

    End Sub

    Sub Sort(ByVal LV As ListViewEx)

    End Sub

End Class
