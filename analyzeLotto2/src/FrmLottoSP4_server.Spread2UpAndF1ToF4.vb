Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Data.Odbc
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports System.Math
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Stores a batch of entries chosen in the Frm2UP dialog. The method clears the shared lists
    ''' Return3ตรง and ReturnNUMBER, lets the dialog fill them, and then writes every item of both
    ''' lists to the database through connect and to data_local.DataInDB. All rows in the batch
    ''' share one MAX_INDEX. Afterwards it reloads the customer and sheet views and recomputes the
    ''' totals.
    ''' </summary>
    Sub กระจาย2บน()
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()
        BeforeReport(DesEncrypt("155410|17930|63420"), "")
        Dim f As New Frm2UP
        f.MODE = DesEncrypt("16241|63159")
        f.ShowDialog()
        ' Only Return3ตรง is checked here, so a dialog that fills ReturnNUMBER alone saves
        ' nothing. The early exit comes before the timer and cursor are changed, so both keep
        ' their state.
        If Return3ตรง.Count = 0 Then Exit Sub
        ' The timer stays off during the inserts and is switched back on only on the method's last
        ' line. An exception in between leaves it off and leaves the wait cursor showing.
        TimerAuto.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Last_runDown = 0
        PanelEx3.Visible = True
        PanelEx3.Text = DesEncrypt("64775|17662|17359")
        Dim dset As DataSet = connect(DesEncrypt("124386|24080|38964"))
        ' When the first query returns no rows, one more statement runs before the index query.
        ' Its result is not used.
        If dset.Tables(0).Rows.Count = 0 Then
            connect(DesEncrypt("38964|10402|13038|59008|103721|15525"))
        End If
        Dim MAX_INDEX As Integer = 0
        dset = connect(DesEncrypt("125423|18392|32351|10402|16536|20369|59008|51463|12879|11009|10402|101170|11009"))
        For J As Integer = 0 To dset.Tables(0).Rows.Count - 1
            ' Max mixes an Integer with a Decimal, and the result is converted back to Integer on
            ' assignment. For example, values 3, 7 and 5 leave 7.
            MAX_INDEX = Max(MAX_INDEX, CDec(dset.Tables(0).Rows(J)(DesEncrypt("58975|12752|41983|16551"))))
        Next
        ' The new batch index is one above the largest stored value, so stored values 3, 7 and 5
        ' give 8. With no rows returned, the loop never runs and the index is 1.
        MAX_INDEX = MAX_INDEX + 1
        Dim sql As String, sql2 As String
        For I As Integer = 0 To ReturnNUMBER.Count - 1
            ' The timestamp alone can repeat within a fast loop, so RANDOM_ALL() is appended to
            ' the format to make the row identifiers differ.
            Dim i_number As String = Format(DateTime.Now, DesEncrypt("10457|9969|25442") & RANDOM_ALL())
            ' Prefixing "" turns a missing second element into an empty string. The third and
            ' fourth fields are left empty for these rows.
            sql = String.Format(DesEncrypt("38964|61829|37980|29490|44972|82533|41008|53057|11009|52231|11009|29490|57598|40232|11009|51236|41667|32631|11009|102646|41667|11009|29490|65200|57598|40232|11101|11015|11007|11007|29490|65200|57598|40232|11009|51236|41667|32631|11009|102646|41667|11009|29490|11178|35087|11009|124804|34081|11251|11278|29490|11178|35087|11009|124804|34081|11460|11288|29490|125060|11103|125063|29490|125060|27171|11066|12689|27131|125255|127044|125063|29490|125060|49294|11009|12880|11460|11308|29490|12726|51740|11260|15468"), ReturnNUMBER(I)(0), "" & ReturnNUMBER(I)(1), "", "", DesEncrypt("155410|17930|63420"), DesEncrypt("64775|17662|17359"), i_number, DesEncrypt("12726|51740|11260|15468"), MAX_INDEX)
            connect(sql)
            ' The local row gets the same values and the same i_number as the database row, so the
            ' two stay matched. The arguments come in a different order than in the SQL format
            ' call: the constant and MAX_INDEX come before i_number.
            data_local.DataInDB.AddDataInDBRow(CStr(ReturnNUMBER(I)(0)), CStr("" & ReturnNUMBER(I)(1)), "", "", DesEncrypt("155410|17930|63420"), DesEncrypt("64775|17662|17359"), DesEncrypt("12726|51740|11260|15468"), CStr(MAX_INDEX), i_number, DesEncrypt("19668|18770"), DesEncrypt("39468"))

        Next

        For i As Integer = 0 To Return3ตรง.Count - 1
            Dim i_number As String = Format(DateTime.Now, DesEncrypt("10457|9969|25442") & RANDOM_ALL())
            sql2 = String.Format(DesEncrypt("38964|61829|37980|29490|44972|82533|41008|53057|11009|52231|11009|29490|57598|40232|11009|51236|41667|32631|11009|102646|41667|11009|29490|65200|57598|40232|11101|11015|11007|11007|29490|65200|57598|40232|11009|51236|41667|32631|11009|102646|41667|11009|29490|11178|35087|11009|124804|34081|11251|11278|29490|11178|35087|11009|124804|34081|11460|11288|29490|125060|11103|125063|29490|125060|27171|11066|12689|27131|125255|127044|125063|29490|125060|49294|11009|12880|11460|11308|29490|12726|51740|11260|15468"), Return3ตรง(i)(0), Return3ตรง(i)(1), "", "", DesEncrypt("155410|17930|63420"), DesEncrypt("64775|17662|17359"), i_number, DesEncrypt("12726|51740|11260|15468"), MAX_INDEX)
            connect(sql2)
            data_local.DataInDB.AddDataInDBRow(CStr(Return3ตรง(i)(0)), CStr(Return3ตรง(i)(1)), "", "", DesEncrypt("155410|17930|63420"), DesEncrypt("64775|17662|17359"), DesEncrypt("12726|51740|11260|15468"), CStr(MAX_INDEX), i_number, DesEncrypt("19668|18770"), DesEncrypt("39468"))
        Next
        keychange = True
        loadcust()
        TextBoxX1.Text = DesEncrypt("12726|51740|11260|15468")
        TextBoxX1.Focus()
        ' TextBoxX1 must have focus before SendKeys.SendWait, because the keystroke goes to
        ' whichever control is focused.
        SendKeys.SendWait(DesEncrypt("15998|28585|31435|28560"))
        PanelEx3.Visible = False
        Me.Cursor = Cursors.Default
        PanelEx3.Visible = False
        ' Only this method clears the three-tod state before recomputing. F2_Click goes straight
        ' to SUM.
        Clear3TOD()
        SUM()
        LOADแผ่น()
        TimerAuto.Enabled = True
    End Sub
    ''' <summary>
    ''' The F1 button and F1_Click share one path, so both run กระจาย2บน.
    ''' </summary>
    Private Sub F1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1.Click
        กระจาย2บน()

    End Sub


    ''' <summary>
    ''' Follows the same flow as กระจาย2บน, but with the Frm3UP dialog and a different report key.
    ''' It resets Last_2tod instead of Last_runDown and does not call Clear3TOD.
    ''' </summary>
    Private Sub F2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F2.Click
        Return3ตรง.Clear()
        ReturnNUMBER.Clear()
        BeforeReport(DesEncrypt("155440|17930|63420"), "")
        Dim f As New Frm3UP
        f.MODE = DesEncrypt("16241|63159")
        f.ShowDialog()
        If Return3ตรง.Count = 0 Then Exit Sub
        TimerAuto.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        PanelEx3.Visible = True
        PanelEx3.Text = DesEncrypt("64775|17662|17359")
        Last_2tod = 0
        Dim dset As DataSet
        dset = connect(DesEncrypt("124386|24080|38964"))
        If dset.Tables(0).Rows.Count = 0 Then
            connect(DesEncrypt("38964|10402|13038|59008|103721|15525"))
        End If
        Dim MAX_INDEX As Integer = 0
        dset = connect(DesEncrypt("125423|18392|32351|10402|16536|20369|59008|51463|12879|11009|10402|101170|11009"))

            For J As Integer = 0 To dset.Tables(0).Rows.Count - 1
                MAX_INDEX = Max(MAX_INDEX, CDec(dset.Tables(0).Rows(J)(DesEncrypt("58975|12752|41983|16551"))))
            Next
            MAX_INDEX = MAX_INDEX + 1
            Dim sql As String, sql2 As String
            For I As Integer = 0 To ReturnNUMBER.Count - 1
                Dim i_number As String = Format(DateTime.Now, DesEncrypt("10457|9969|25442") & RANDOM_ALL())
                ' Here ReturnNUMBER rows also fill the third and fourth fields: a constant and a
                ' second copy of the item's second element.
                sql = String.Format(DesEncrypt("38964|61829|37980|29490|44972|82533|41008|53057|11009|52231|11009|29490|57598|40232|11009|51236|41667|32631|11009|102646|41667|11009|29490|65200|57598|40232|11101|11015|11007|11007|29490|65200|57598|40232|11009|51236|41667|32631|11009|102646|41667|11009|29490|11178|35087|11009|124804|34081|11251|11278|29490|11178|35087|11009|124804|34081|11460|11288|29490|125060|11103|125063|29490|125060|27171|11066|12689|27131|125255|127044|125063|29490|125060|49294|11009|12880|11460|11308|29490|12726|51740|11260|15468"), ReturnNUMBER(I)(0), "" & ReturnNUMBER(I)(1), DesEncrypt("12726|51740|11260|15468"), "" & ReturnNUMBER(I)(1), DesEncrypt("155410|17930|63420"), DesEncrypt("64775|17662|17359"), i_number, DesEncrypt("12726|51740|11260|15468"), MAX_INDEX)
                connect(sql)
                data_local.DataInDB.AddDataInDBRow(CStr(ReturnNUMBER(I)(0)), CStr("" & ReturnNUMBER(I)(1)), DesEncrypt("12726|51740|11260|15468"), CStr("" & ReturnNUMBER(I)(1)), DesEncrypt("155410|17930|63420"), DesEncrypt("64775|17662|17359"), DesEncrypt("12726|51740|11260|15468"), CStr(MAX_INDEX), i_number, DesEncrypt("19668|18770"), DesEncrypt("39468"))

            Next

        For I As Integer = 0 To Return3ตรง.Count - 1
            ' The identifier adds the current millisecond plus one, formatted, between the
            ' timestamp and the random part.
            Dim i_number As String = Format(DateTime.Now, DesEncrypt("10457|9969|25442") & Format(DateTime.Now.Millisecond + 1, DesEncrypt("36671")) & RANDOM_ALL())


            ' The stake is multiplied by 6, so 10 is stored as 60. Six matches the number of
            ' orderings of three different digits, as counted in SUM_group. A second element that
            ' is not numeric makes CDec throw before any insert for this row.
            sql2 = String.Format(DesEncrypt("38964|61829|37980|29490|44972|82533|41008|53057|11009|52231|11009|29490|57598|40232|11009|51236|41667|32631|11009|102646|41667|11009|29490|65200|57598|40232|11101|11015|11007|11007|29490|65200|57598|40232|11009|51236|41667|32631|11009|102646|41667|11009|29490|11178|35087|11009|124804|34081|11251|11278|29490|11178|35087|11009|124804|34081|11460|11288|29490|125060|11103|125063|29490|125060|27171|11066|12689|27131|125255|127044|125063|29490|125060|49294|11009|12880|11460|11308|29490|12726|51740|11260|15468"), Return3ตรง(I)(0), CDec(Return3ตรง(I)(1)) * 6, "", "", DesEncrypt("155440|17930|63420"), DesEncrypt("64775|17662|17359"), i_number, DesEncrypt("12726|51740|11260|15468"), MAX_INDEX)
            connect(sql2)
            data_local.DataInDB.AddDataInDBRow(CStr(Return3ตรง(I)(0)), CStr(CDec(Return3ตรง(I)(1)) * 6), "", "", DesEncrypt("155440|17930|63420"), DesEncrypt("64775|17662|17359"), DesEncrypt("12726|51740|11260|15468"), CStr(MAX_INDEX), i_number, DesEncrypt("19668|18770"), DesEncrypt("39468"))
        Next
        keychange = True
        loadcust()
        TextBoxX1.Text = DesEncrypt("12726|51740|11260|15468")
        TextBoxX1.Focus()
        SendKeys.SendWait(DesEncrypt("15998|28585|31435|28560"))
        PanelEx3.Visible = False
        Me.Cursor = Cursors.Default
        PanelEx3.Visible = False
        SUM()
        LOADแผ่น()
        TimerAuto.Enabled = True
    End Sub

    ''' <summary>
    ''' Only sets the mode and shows Frm2Down. Nothing is cleared, saved or reloaded here.
    ''' </summary>
    Private Sub F3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F3.Click
        BeforeReport(DesEncrypt("23350|54079|18459"), "")
        Dim f As New Frm2Down
        f.MODE = DesEncrypt("16241|63159")
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' Same as F3_Click, but with the Frm3Down dialog and its own report key.
    ''' </summary>
    Private Sub F4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F4.Click
        BeforeReport(DesEncrypt("10523|18990|63420"), "")
        Dim f As New Frm3Down
        f.MODE = DesEncrypt("16241|63159")
        f.ShowDialog()

    End Sub


End Class
