' Turns the figures on this form into a printed report, and on load adjusts the rate boxes from
' the Setting table. print reads the first two columns of rows in several list views, along with
' many text boxes, and packs them into a single row of the ReportWInWin table in data_local. It
' then hands data_local to a new ReportWin1 and shows it modally in FrmPrint. The load handler
' runs the setting routines in a fixed order before starting Timer1. loadอั้น changes the P boxes
' in place, so the values it leaves are what print later copies into the report.
Imports System.IO.Compression
Imports System.Data.OleDb
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports AxWMPLib
Imports WMPLib
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Rendering
Imports System.Drawing
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1FlexGrid.Classic

Imports System.Net.Mail


Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Builds exactly one report row per call, and clears the table first so that repeated prints
    ''' never pile up rows. Each list-view entry becomes its first column, a tab, then its second
    ''' column; for example, an item "25" whose second column is "300" becomes "25&lt;tab&gt;300".
    ''' </summary>
    Public Sub print()
        data_local.ReportWInWin.Rows.Clear()
        Dim Report As ReportWin1

        Dim Line2Up As String = ""
        Dim Line3Up As String = ""
        Dim Line2Down As String = ""
        Dim L3Todup As String = ""
        Dim L3Toddown As String = ""

        Dim L3Tod1 As String = ""
        Dim L3Tod2 As String = ""

        Dim L2Tod1 As String = ""
        Dim L2Tod2 As String = ""
        Dim L2Tod3 As String = ""
        Dim L2Tod4 As String = ""
        Dim L2Tod5 As String = ""
        Dim L2Tod6 As String = ""

        Dim L3Tod_1 As String = ""
        Dim L3Tod_2 As String = ""
        Dim L3Tod_3 As String = ""
        Dim L3Tod_4 As String = ""
        Dim L3Tod_5 As String = ""
        Dim L3Tod_6 As String = ""

        Dim LrunUp1 As String = ""
        Dim LrunUp2 As String = ""
        Dim LrunUp3 As String = ""
        Dim LrunDown1 As String = ""
        Dim LrunDown2 As String = ""




        ' These three lists are read without a guard, so each needs at least one item, or the
        ' exception leaves print before anything is shown.
        Line2Up = L2up.Items(0).SubItems(0).Text & Chr(9) & L2up.Items(0).SubItems(1).Text
        Line3Up = L3up.Items(0).SubItems(0).Text & Chr(9) & L3up.Items(0).SubItems(1).Text
        Line2Down = L2down.Items(0).SubItems(0).Text & Chr(9) & L2down.Items(0).SubItems(1).Text
        ' The remaining entries are optional: each read sits in its own Try, so an index past the
        ' end leaves that variable as an empty string while the later reads still run. L3down
        ' supplies four fields, from its rows 0 to 3.
        Try
            L3Todup = L3down.Items(0).SubItems(0).Text & Chr(9) & L3down.Items(0).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L3Toddown = L3down.Items(1).SubItems(0).Text & Chr(9) & L3down.Items(1).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
        L3Tod1 = L3down.Items(2).SubItems(0).Text & Chr(9) & L3down.Items(2).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
        L3Tod2 = L3down.Items(3).SubItems(0).Text & Chr(9) & L3down.Items(3).SubItems(1).Text
        Catch ex As Exception

        End Try

        ' L2tod fills six fields from rows 0 through 5, so any rows after the sixth are not
        ' printed.
        Try
        L2Tod1 = L2tod.Items(0).SubItems(0).Text & Chr(9) & L2tod.Items(0).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L2Tod2 = L2tod.Items(1).SubItems(0).Text & Chr(9) & L2tod.Items(1).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L2Tod3 = L2tod.Items(2).SubItems(0).Text & Chr(9) & L2tod.Items(2).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L2Tod4 = L2tod.Items(3).SubItems(0).Text & Chr(9) & L2tod.Items(3).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L2Tod5 = L2tod.Items(4).SubItems(0).Text & Chr(9) & L2tod.Items(4).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L2Tod6 = L2tod.Items(5).SubItems(0).Text & Chr(9) & L2tod.Items(5).SubItems(1).Text
        Catch ex As Exception

        End Try

        ' L3tod follows the same pattern, also taking rows 0 through 5.
        Try
        L3Tod_1 = L3tod.Items(0).SubItems(0).Text & Chr(9) & L3tod.Items(0).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L3Tod_2 = L3tod.Items(1).SubItems(0).Text & Chr(9) & L3tod.Items(1).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L3Tod_3 = L3tod.Items(2).SubItems(0).Text & Chr(9) & L3tod.Items(2).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L3Tod_4 = L3tod.Items(3).SubItems(0).Text & Chr(9) & L3tod.Items(3).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L3Tod_5 = L3tod.Items(4).SubItems(0).Text & Chr(9) & L3tod.Items(4).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            L3Tod_6 = L3tod.Items(5).SubItems(0).Text & Chr(9) & L3tod.Items(5).SubItems(1).Text
        Catch ex As Exception

        End Try
        ' LrunUp gives up to three fields and LrunDown up to two, in the same way.
        Try
            LrunUp1 = LrunUp.Items(0).SubItems(0).Text & Chr(9) & LrunUp.Items(0).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            LrunUp2 = LrunUp.Items(1).SubItems(0).Text & Chr(9) & LrunUp.Items(1).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            LrunUp3 = LrunUp.Items(2).SubItems(0).Text & Chr(9) & LrunUp.Items(2).SubItems(1).Text
        Catch ex As Exception

        End Try
        Try
            LrunDown1 = LrunDown.Items(0).SubItems(0).Text & Chr(9) & LrunDown.Items(0).SubItems(1).Text
        Catch ex As Exception


        End Try
        Try
            LrunDown2 = LrunDown.Items(1).SubItems(0).Text & Chr(9) & LrunDown.Items(1).SubItems(1).Text
        Catch ex As Exception


        End Try

        ' Totals are copied into locals so that a marker can be added for the report without
        ' altering the boxes on screen.
        Dim Total2UpText, Total3UpText, Total2DownText, Total3DownText, Total2TodText, Total3TodText, TotalRunUpText, TotalRunDownText As String
        Total2UpText = TTOTAL2Up.Text
        Total3UpText = TTOTAL3Up.Text
        Total2DownText = TTOTAL2Down.Text
        Total3DownText = TTOTAL3Down.Text
        Total2TodText = TTOTAL2tod.Text
        Total3TodText = TTOTAL3tod.Text
        TotalRunUpText = TTOTALrunUp.Text
        TotalRunDownText = TTOTALrunDown.Text

        ' A total whose box is painted red gets a leading tab in its printed text, setting it
        ' apart from totals in boxes of any other colour. The test is an exact Color comparison,
        ' so only a box set to Color.Red itself matches.
        If TTOTAL2Up.BackColor = Color.Red Then
            Total2UpText = Chr(9) & Total2UpText
        End If
        If TTOTAL3Up.BackColor = Color.Red Then
            Total3UpText = Chr(9) & Total3UpText
        End If
        If TTOTAL2Down.BackColor = Color.Red Then
            Total2DownText = Chr(9) & Total2DownText
        End If
        If TTOTAL3Down.BackColor = Color.Red Then
            Total3DownText = Chr(9) & Total3DownText
        End If
        If TTOTAL2tod.BackColor = Color.Red Then
            Total2TodText = Chr(9) & Total2TodText
        End If
        If TTOTAL3tod.BackColor = Color.Red Then
            Total3TodText = Chr(9) & Total3TodText
        End If
        If TTOTALrunUp.BackColor = Color.Red Then
            TotalRunUpText = Chr(9) & TotalRunUpText
        End If
        If TTOTALrunDown.BackColor = Color.Red Then
            TotalRunDownText = Chr(9) & TotalRunDownText
        End If

        ' The arguments are positional, so their order must follow the parameter order of
        ' AddReportWInWinRow; the twelve trailing empty strings fill its last twelve parameters.
        data_local.ReportWInWin.AddReportWInWinRow(Line2Up, Line3Up, Line2Down, L3Todup, L3Toddown, L3Tod1, L3Tod2, L2Tod1, L2Tod2, L2Tod3, L2Tod4, L2Tod5, L2Tod6, L3Tod_1, L3Tod_2, L3Tod_3, L3Tod_4, L3Tod_5, L3Tod_6, LrunUp1, LrunUp2, LrunUp3, LrunDown1, LrunDown2, T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, P2Up.Text, P3Up.Text, P2Down.Text, P3Down.Text, P2tod.Text, P3tod.Text, PrunUp.Text, PrunDown.Text, To2Up.Text, To3Up.Text, To2Down.Text, To3Down.Text, To2tod.Text, To3tod.Text, TorunUp.Text, TorunDown.Text, Buy2Up.Text, Buy3Up.Text, Buy2Down.Text, Buy3Down.Text, Buy2tod.Text, Buy3tod.Text, BuyrunUp.Text, BuyrunDown.Text, PER2Up.Text, PER3Up.Text, PER2Down.Text, PER3Down.Text, PER2tod.Text, PER3tod.Text, PERrunUp.Text, PERrunDown.Text, DISPER2Up.Text, DISPER3Up.Text, DISPER2Down.Text, DISPER3Down.Text, DISPER2tod.Text, DISPER3tod.Text, DISPERrunUp.Text, DISPERrunDown.Text, Total2UpText, Total3UpText, Total2DownText, Total3DownText, Total2TodText, Total3TodText, TotalRunUpText, TotalRunDownText, LabelN1.Text, LabelN2.Text, Total_WIN.Text, Total_Buy.Text, T_ส่งออก.Text, T_ส่งออกหักPER.Text, T_ส่งออกถูก.Text, T_สถานะ.Text, T_ส่งออกคงเหลือ.Text, TALL.Text, "", "", "", "", "", "", "", "", "", "", "", "")
        ' Any earlier preview is closed before a new report is bound, so ShowDialog below is not
        ' called on a form that is already visible.
        FrmPrint.Close()
        Report = New ReportWin1

        ' The report receives the whole data_local DataSet, and the single row added above is what
        ' it finds in ReportWInWin.
        Report.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = Report
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' ShowDialog blocks until the preview is closed, so print returns only after that.
        FrmPrint.ShowDialog()

    End Sub

    Private Sub FrmTOPwin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Order matters here: loadอั้น rewrites the current P box values, so anything that sets those
    ''' boxes must have run before it. Timer1 starts only after both setting routines have run.
    ''' </summary>
    Private Sub FrmTOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadSettings()


        loadอั้น()
        LoadPer()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' For each rate type whose flag in Setting equals "Yes", the matching P box is halved in place
    ''' and painted yellow; a flag with any other value leaves its box untouched. Because the
    ''' current text is divided, calling this twice halves a flagged rate twice.
    ''' </summary>
    Public Sub loadอั้น()
        ' Only the first row of Setting is consulted, and an empty table makes Rows(0) throw.
        Dim data As DataSet = connect("Select * From Setting")
        If data.Tables(0).Rows(0)("p2Up") = "Yes" Then
            ' CDec throws if the box text is not a number. Format "#0.00#" keeps two or three
            ' decimals: 90 becomes "45.00", 7.5 becomes "3.75", and 1.25 becomes "0.625". Replace
            ' then strips any comma from the result.
            P2Up.Text = Format(Decimal.Divide(CDec(P2Up.Text), 2), "#0.00#").Replace(",", "")
            P2Up.BackColor = Color.Yellow

        End If

        If data.Tables(0).Rows(0)("p3Up") = "Yes" Then
            P3Up.Text = Format(Decimal.Divide(CDec(P3Up.Text), 2), "#0.00#").Replace(",", "")
            P3Up.BackColor = Color.Yellow

        End If


        ' Each flag column pairs with one P box, and the checks are independent, so any
        ' combination of the eight rates can be halved.
        If data.Tables(0).Rows(0)("p2Down") = "Yes" Then
            P2Down.Text = Format(Decimal.Divide(CDec(P2Down.Text), 2), "#0.00#").Replace(",", "")
            P2Down.BackColor = Color.Yellow
        End If

        If data.Tables(0).Rows(0)("p3Down") = "Yes" Then
            P3Down.Text = Format(Decimal.Divide(CDec(P3Down.Text), 2), "#0.00#").Replace(",", "")
            P3Down.BackColor = Color.Yellow
        End If
        If data.Tables(0).Rows(0)("p3tod") = "Yes" Then

            P3tod.Text = Format(Decimal.Divide(CDec(P3tod.Text), 2), "#0.00#").Replace(",", "")
            P3tod.BackColor = Color.Yellow
        End If
        If data.Tables(0).Rows(0)("p2tod") = "Yes" Then
            P2tod.Text = Format(Decimal.Divide(CDec(P2tod.Text), 2), "#0.00#").Replace(",", "")
            P2tod.BackColor = Color.Yellow
        End If
        If data.Tables(0).Rows(0)("prunUp") = "Yes" Then
            PrunUp.Text = Format(Decimal.Divide(CDec(PrunUp.Text), 2), "#0.00#").Replace(",", "")
            PrunUp.BackColor = Color.Yellow
        End If
        ' prunDown is the last of the eight flags and uses the same halving step as the others.
        If data.Tables(0).Rows(0)("prunDown") = "Yes" Then
            PrunDown.Text = Format(Decimal.Divide(CDec(PrunDown.Text), 2), "#0.00#").Replace(",", "")

            PrunDown.BackColor = Color.Yellow
        End If

    End Sub

    Public Sub LoadPer()

    End Sub

End Class
