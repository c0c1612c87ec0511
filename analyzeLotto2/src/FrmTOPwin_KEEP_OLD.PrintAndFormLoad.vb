' Collects the form's ranked result lists and totals into one row of the data_local report table
' and shows it in a Crystal Reports viewer on FrmPrint. It also sets up the form on load, where a
' settings row can halve some per-category values. print reads each list entry as a
' "number-amount" string. It prefixes totals whose box is red and passes every value, with the
' form's textbox contents, positionally to AddReportWInWinRow. The Load handler runs LoadSettings,
' loadอั้น and LoadPer in that order, then starts Timer1.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports WMPLib
Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits Office2007Form

    Sub print()
        ' Clearing first leaves the table with exactly the one row added below when the report
        ' binds to it. Without this, rows from earlier prints would also appear.
        data_local.ReportWInWin.Rows.Clear()
        Dim report As ReportWin
        ' Each slot starts empty, so a rank missing from its list prints as a blank field rather
        ' than failing the report.
        Dim top2Up As String = ""
        Dim top3Up As String = ""
        Dim top2Down As String = ""
        Dim top3Down1 As String = ""
        Dim top3Down2 As String = ""
        Dim top3Down3 As String = ""
        Dim top3Down4 As String = ""
        Dim top2Tod1 As String = ""
        Dim top2Tod2 As String = ""
        Dim top2Tod3 As String = ""
        Dim top2Tod4 As String = ""
        Dim top2Tod5 As String = ""
        Dim top2Tod6 As String = ""
        Dim top3Tod1 As String = ""
        Dim top3Tod2 As String = ""
        Dim top3Tod3 As String = ""
        Dim top3Tod4 As String = ""
        Dim top3Tod5 As String = ""
        Dim top3Tod6 As String = ""
        Dim topRunUp1 As String = ""
        Dim topRunUp2 As String = ""
        Dim topRunUp3 As String = ""
        Dim topRunDown1 As String = ""
        Dim topRunDown2 As String = ""

        ' These three lists are read without a guard, so each must hold at least one item or print
        ' throws before any report is built. An item "25" with subitem "1200" yields "25-1200".
        top2Up = L2up.Items(0).SubItems(0).Text + "-" + L2up.Items(0).SubItems(1).Text
        top3Up = L3up.Items(0).SubItems(0).Text + "-" + L3up.Items(0).SubItems(1).Text
        top2Down = L2down.Items(0).SubItems(0).Text + "-" + L2down.Items(0).SubItems(1).Text

        ' Each lower rank has its own Try, so a short list blanks only the slots it lacks. An
        ' L3down with two items fills top3Down1 and top3Down2 and leaves the other two as "".
        Try
            top3Down1 = L3down.Items(0).SubItems(0).Text + "-" + L3down.Items(0).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top3Down2 = L3down.Items(1).SubItems(0).Text + "-" + L3down.Items(1).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top3Down3 = L3down.Items(2).SubItems(0).Text + "-" + L3down.Items(2).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top3Down4 = L3down.Items(3).SubItems(0).Text + "-" + L3down.Items(3).SubItems(1).Text
        Catch ex As Exception
        End Try

        ' The same guarded pattern fills up to six slots from L2tod and L3tod, three from LrunUp
        ' and two from LrunDown.
        Try
            top2Tod1 = L2tod.Items(0).SubItems(0).Text + "-" + L2tod.Items(0).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top2Tod2 = L2tod.Items(1).SubItems(0).Text + "-" + L2tod.Items(1).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top2Tod3 = L2tod.Items(2).SubItems(0).Text + "-" + L2tod.Items(2).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top2Tod4 = L2tod.Items(3).SubItems(0).Text + "-" + L2tod.Items(3).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top2Tod5 = L2tod.Items(4).SubItems(0).Text + "-" + L2tod.Items(4).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top2Tod6 = L2tod.Items(5).SubItems(0).Text + "-" + L2tod.Items(5).SubItems(1).Text
        Catch ex As Exception
        End Try

        Try
            top3Tod1 = L3tod.Items(0).SubItems(0).Text + "-" + L3tod.Items(0).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top3Tod2 = L3tod.Items(1).SubItems(0).Text + "-" + L3tod.Items(1).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top3Tod3 = L3tod.Items(2).SubItems(0).Text + "-" + L3tod.Items(2).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top3Tod4 = L3tod.Items(3).SubItems(0).Text + "-" + L3tod.Items(3).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top3Tod5 = L3tod.Items(4).SubItems(0).Text + "-" + L3tod.Items(4).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            top3Tod6 = L3tod.Items(5).SubItems(0).Text + "-" + L3tod.Items(5).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            topRunUp1 = LrunUp.Items(0).SubItems(0).Text + "-" + LrunUp.Items(0).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            topRunUp2 = LrunUp.Items(1).SubItems(0).Text + "-" + LrunUp.Items(1).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            topRunUp3 = LrunUp.Items(2).SubItems(0).Text + "-" + LrunUp.Items(2).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            topRunDown1 = LrunDown.Items(0).SubItems(0).Text + "-" + LrunDown.Items(0).SubItems(1).Text
        Catch ex As Exception
        End Try
        Try
            topRunDown2 = LrunDown.Items(1).SubItems(0).Text + "-" + LrunDown.Items(1).SubItems(1).Text
        Catch ex As Exception
        End Try

        ' The totals are copied into locals, so the prefixes added below reach the report without
        ' changing the textboxes.
        Dim tot2Up As String = TTOTAL2Up.Text
        Dim tot3Up As String = TTOTAL3Up.Text
        Dim tot2Down As String = TTOTAL2Down.Text
        Dim tot3Down As String = TTOTAL3Down.Text
        Dim tot2Tod As String = TTOTAL2tod.Text
        Dim tot3Tod As String = TTOTAL3tod.Text
        Dim totRunUp As String = TTOTALrunUp.Text
        Dim totRunDown As String = TTOTALrunDown.Text

        ' A red background on a total box is the only condition checked here. When it is red, a
        ' fixed prefix is put before that total's text.
        If TTOTAL2Up.BackColor = Color.Red Then
            tot2Up = "ตี " & tot2Up
        End If
        If TTOTAL3Up.BackColor = Color.Red Then
            tot3Up = "ตี " & tot3Up
        End If
        If TTOTAL2Down.BackColor = Color.Red Then
            tot2Down = "ตี " & tot2Down
        End If
        If TTOTAL3Down.BackColor = Color.Red Then
            tot3Down = "ตี " & tot3Down
        End If
        If TTOTAL2tod.BackColor = Color.Red Then
            tot2Tod = "ตี " & tot2Tod
        End If
        If TTOTAL3tod.BackColor = Color.Red Then
            tot3Tod = "ตี " & tot3Tod
        End If
        If TTOTALrunUp.BackColor = Color.Red Then
            totRunUp = "ตี " & totRunUp
        End If
        If TTOTALrunDown.BackColor = Color.Red Then
            totRunDown = "ตี " & totRunDown
        End If

        ' Values are matched to the typed table's columns purely by position. Their order must
        ' follow that table's column order, and the trailing empty strings fill the remaining
        ' columns.
        data_local.ReportWInWin.AddReportWInWinRow(top2Up, top3Up, top2Down, top3Down1, top3Down2, top3Down3, top3Down4, _
        top2Tod1, top2Tod2, top2Tod3, top2Tod4, top2Tod5, top2Tod6, top3Tod1, top3Tod2, top3Tod3, top3Tod4, top3Tod5, top3Tod6, _
        topRunUp1, topRunUp2, topRunUp3, topRunDown1, topRunDown2, _
        T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, _
        TrunDown.Text, _
        P2Up.Text, P3Up.Text, P2Down.Text, P3Down.Text, P2tod.Text, P3tod.Text, PrunUp.Text, PrunDown.Text, _
        To2Up.Text, To3Up.Text, To2Down.Text, To3Down.Text, To2tod.Text, To3tod.Text, TorunUp.Text, TorunDown.Text, _
        Buy2Up.Text, Buy3Up.Text, Buy2Down.Text, Buy3Down.Text, Buy2tod.Text, Buy3tod.Text, BuyrunUp.Text, BuyrunDown.Text, _
        PER2Up.Text, PER3Up.Text, PER2Down.Text, PER3Down.Text, PER2tod.Text, PER3tod.Text, PERrunUp.Text, PERrunDown.Text, _
        DISPER2Up.Text, DISPER3Up.Text, DISPER2Down.Text, _
        DISPER3Down.Text, DISPER2tod.Text, DISPER3tod.Text, DISPERrunUp.Text, DISPERrunDown.Text, _
        tot2Up, tot3Up, tot2Down, tot3Down, tot2Tod, tot3Tod, totRunUp, totRunDown, _
        LabelN1.Text, LabelN2.Text, Total_WIN.Text, Total_Buy.Text, _
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")


        ' A fresh ReportWin is bound to data_local after the row is added and the viewer
        ' refreshed. ShowDialog then blocks print until the user closes the print form.
        FrmPrint.Close()
        report = New ReportWin()
        report.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = report
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub
    Private Sub FrmTOPwin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' loadอั้น parses the P textboxes with CDec, so whatever fills them must have run before it.
    ''' Timer1 is enabled only after all three calls return.
    ''' </summary>
    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadSettings()
        loadอั้น()
        LoadPer()

        Timer1.Enabled = True
    End Sub

    Sub loadอั้น()
        ' Only row 0 of the setting result is read, so an empty table throws here. Each flag is
        ' compared with the text "True", so any other stored value leaves that category untouched.
        Dim ds As DataSet = connect("select * from setting")
        If ds.Tables(0).Rows(0).Item("poen_BUY_2UP") = "True" Then

            ' The current value is halved and formatted to a whole number. The thousands separator
            ' that "#,##0" inserts is then stripped so the box stays parseable. For example,
            ' "2500" becomes 1250, then "1,250", then "1250".
            P2Up.Text = Format(CDec(P2Up.Text) / 2, "#,##0").Replace(",", "")
            ' Yellow marks a box whose value was halved. The halving acts on whatever text is
            ' present, so running this method twice would leave a quarter of the value.
            P2Up.BackColor = Color.Yellow

        End If
        If ds.Tables(0).Rows(0).Item("poen_BUY_3UP") = "True" Then

            ' The same halve-and-mark step repeats for each category flag below. A non-numeric or
            ' empty P box makes CDec throw and stops the remaining checks.
            P3Up.Text = Format(CDec(P3Up.Text) / 2, "#,##0").Replace(",", "")
            P3Up.BackColor = Color.Yellow

        End If
        If ds.Tables(0).Rows(0).Item("poen_BUY_2down") = "True" Then

            P2Down.Text = Format(CDec(P2Down.Text) / 2, "#,##0").Replace(",", "")
            P2Down.BackColor = Color.Yellow

        End If
        If ds.Tables(0).Rows(0).Item("poen_BUY_3down") = "True" Then

            P3Down.Text = Format(CDec(P3Down.Text) / 2, "#,##0").Replace(",", "")
            P3Down.BackColor = Color.Yellow

        End If
        If ds.Tables(0).Rows(0).Item("poen_BUY_3tod") = "True" Then

            P3tod.Text = Format(CDec(P3tod.Text) / 2, "#,##0").Replace(",", "")
            P3tod.BackColor = Color.Yellow

        End If
        If ds.Tables(0).Rows(0).Item("poen_BUY_2tod") = "True" Then

            P2tod.Text = Format(CDec(P2tod.Text) / 2, "#,##0").Replace(",", "")
            P2tod.BackColor = Color.Yellow

        End If
        If ds.Tables(0).Rows(0).Item("poen_BUY_runup") = "True" Then

            PrunUp.Text = Format(CDec(PrunUp.Text) / 2, "#,##0").Replace(",", "")
            PrunUp.BackColor = Color.Yellow

        End If
        If ds.Tables(0).Rows(0).Item("poen_BUY_rundown") = "True" Then

            PrunDown.Text = Format(CDec(PrunDown.Text) / 2, "#,##0").Replace(",", "")
            PrunDown.BackColor = Color.Yellow

        End If
    End Sub

    Sub LoadPer()


    End Sub

End Class
