' Two routines scan the same table in LottoModule.data_local and add up values into two list
' views, LrunUp and LrunDown. Each one first sets PanelEx1's caption. It then adds each qualifying
' row's amount to the list item whose index is the row's one-character key. It calls Sort on its
' list once all rows are processed. The two routines differ only in the filter string, the caption
' and the target list.
Imports MySql.Data.MySqlClient
Imports analyze_Lotto2.tEmJcLITC8aeWAqhPA
Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "            Sub LoadRunup()"
    Sub LoadRunUp()
        PanelEx1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(374948)
        With LottoModule.data_local
            For i As Integer = 0 To .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows.Count - 1
                Dim aa As String = .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))
                Dim bb As String = ""
                ' A Decimal set to Nothing holds 0, so a row with an empty amount adds nothing.
                Dim cc As Decimal = Nothing
                Dim dd As Decimal = Nothing
                ' The amount is converted only when its text is non-empty, which avoids a
                ' conversion error on blank cells.
                If Not .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString = "" Then cc = .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800))
                ' Only keys one character long are used; longer keys are skipped without being
                ' counted.
                If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Length = 1 Then


                    ' Rows whose type column does not match the up filter string are skipped here.
                    If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Then Continue For
                    If IsNumeric(aa) Then
                        ' The existing text must be numeric for CDec to succeed. For example, key
                        ' "3", amount 2.5 and text "10" become "12.5" in item 3.
                        LrunUp.Items(CInt(aa)).SubItems(1).Text = CDec(LrunUp.Items(CInt(aa)).SubItems(1).Text) + cc
                    End If
                End If
            Next
        End With
        ' Runs once, after every row has been added, so it sees the final totals.
        Sort(LrunUp)
    End Sub
#End Region


#Region "         Sub LoadRunDown()"
    Sub LoadRunDown()
        PanelEx1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(375002)
        With LottoModule.data_local
            For i As Integer = 0 To .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows.Count - 1
                Dim aa As String = .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))
                Dim bb As String = ""
                Dim cc As Decimal = Nothing
                Dim dd As Decimal = Nothing
                If Not .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString = "" Then cc = .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800))
                If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Length = 1 Then


                    ' Same filter as in LoadRunUp, but compared against the down filter string.
                    If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(i).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158684) Then Continue For
                    If IsNumeric(aa) Then
                        LrunDown.Items(CInt(aa)).SubItems(1).Text = CDec(LrunDown.Items(CInt(aa)).SubItems(1).Text) + cc
                    End If
                End If
            Next
        End With
        ' Runs after the loop, matching the order used in LoadRunUp.
        Sort(LrunDown)
    End Sub
#End Region


End Class
