' Handles record navigation on the main form: it loads one record into the edit boxes, rebuilds
' the record list, and asks before closing. CHECKROW fills ListView1 with every record of the
' current branch and highlights the item at the 1-based CurrentRows, so CurrentRows must stay
' within 1 to the item count. SearchRow loads the record whose key is rnow and moves the green
' highlight to the list item with the same formatted code. Both query through connect, with SQL
' text taken from resource strings and joined with Branch_ID.
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports analyze_Lotto2.LottoModule
Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Shows a Yes/No prompt with Yes as the default button and closes the form only when Yes is
    ''' chosen.
    ''' </summary>
    Public Sub meclose()
        If MessageBox.Show(My.Resources.C1114L, My.Resources.C1115L, MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' An rnow of 0 means no record is selected, so the boxes, highlight and labels are left as
    ''' they are.
    ''' </summary>
    Public Sub SearchRow(ByVal rnow As Integer)
        If rnow = 0 Then
        Else
            Dim ds1 As DataSet = connect(My.Resources.C1119L & Branch_ID & My.Resources.C1120L & rnow)
            ' Values are read from the last row of the result, and the code is formatted with the
            ' same resource format string CHECKROW uses, so the list match below can compare text
            ' exactly.
            Tcode.Text = Format(ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1093L), My.Resources.C1086L)
            Tname.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1094L)
            Thouse.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1096L)
            Ttambon.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1100L)
            Tamper.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1101L)
            Tprovince.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1103L)
            Ttel.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1105L)
            Tbank.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1106L)
            Tbank_branch.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1107L)
            Tbank_name.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1109L)
            Tbank_no.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1110L)
            Tbank_province.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1111L)
            Tbank_type.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1112L)

            Tpay_sp.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1113L)
            Tpay_debt.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1116L)

            ' The assignments to these two boxes further down replace these values, so only the
            ' later values reach the screen.
            T2UP_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1127L)
            T3UP_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1128L)

            T2DOwn.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1117L)
            T2UP.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1118L)
            T3Down.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1133L)
            T3UP.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1121L)
            Ttod.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1122L)

            TrunDown.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1131L)
            TrunUP.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1132L)

            Ttod2.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1141L)

            Tlink.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1135L)
            T2DOwn_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1123L).ToString
            T2UP_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1124L).ToString

            T3Down_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1125L).ToString
            T3UP_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1126L).ToString
            Ttod_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1129L).ToString
            TrunDown_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1138L).ToString
            TrunUP_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1130L).ToString
            Ttod2_PER.Text = ds1.Tables(0).Rows(ds1.Tables(0).Rows.Count - 1)(My.Resources.C1134L).ToString

            ' Clears the first green item only, because CHECKROW and this method each leave at
            ' most one item highlighted.
            For i As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).BackColor = Color.LightGreen Then

                    ListView1.Items(i).BackColor = Nothing
                    Exit For
                End If
            Next

            ' Finds the first item whose first column equals Tcode and highlights it; for example,
            ' a match at index 4 shows 5 in Labelof1, the 1-based position.
            For i As Integer = 0 To ListView1.Items.Count - 1

                If ListView1.Items(i).SubItems(0).Text = Tcode.Text Then

                    ListView1.Items(i).BackColor = Color.LightGreen


                    Labelof1.Text = i + 1
                    Exit For
                End If
            Next
            Button3.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Set lastrow to True after adding a record, so the new last record becomes current and
    ''' highlighted.
    ''' </summary>
    Public Sub CHECKROW(Optional ByVal lastrow As Boolean = False)


        Dim ds1 As DataSet = connect(My.Resources.C1136L & Branch_ID & My.Resources.C1108L)


        ListView1.Items.Clear()
        For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1

            ' Each code goes through CDec before formatting so it looks the same as the text in
            ' Tcode, which SearchRow matches against; a blank third column is added to every item.
            ListView1.Items.Add(Format(CDec(ds1.Tables(0).Rows(i)(My.Resources.C1093L)), My.Resources.C1086L))
            ListView1.Items(i).SubItems.Add(ds1.Tables(0).Rows(i)(My.Resources.C1094L).ToString())

            ListView1.Items(i).SubItems.Add("")

        Next
        If ds1.Tables(0).Rows.Count = 0 Then

            Labelof1.Text = 0
            Labelof2.Text = 0
        Else

            ' A CurrentRows of 0 is raised to 1 so the index below is never -1 when records exist.
            If CurrentRows = 0 Then
                CurrentRows = 1
            End If
            If lastrow = True Then

                ' For example, with 12 records this sets CurrentRows to 12, both labels show 12,
                ' and item index 11 is highlighted.
                CurrentRows = ds1.Tables(0).Rows.Count

                Labelof1.Text = CurrentRows
                Labelof2.Text = ds1.Tables(0).Rows.Count
            Else

                Labelof1.Text = CurrentRows

                Labelof2.Text = ds1.Tables(0).Rows.Count
            End If
            ' If CurrentRows is larger than the rebuilt list, the exception is swallowed and the
            ' list neither scrolls nor highlights.
            Try
                ListView1.EnsureVisible(CurrentRows - 1)
            Catch ex As Exception
            End Try
            Try

                ListView1.Items(CurrentRows - 1).BackColor = Color.LightGreen
            Catch ex As Exception

            End Try

        End If
    End Sub
    ''' <summary>
    ''' Returns the numeric text converted to Decimal; for text that is not numeric, the function
    ''' ends without Return, so Visual Basic gives the Decimal default of 0.
    ''' </summary>
    Function NUMR(ByVal SS As String) As Decimal
        If IsNumeric(SS) = True Then
            Return SS
        End If

    End Function
End Class
