Partial Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Loads the semi run up list.
    ''' </summary>
    Sub LOAD_SEMI_RunUp()
        PanelEx1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(374948)

        Dim dd As DataSet = data_local
        For i As Integer = 0 To dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows.Count - 1
            Dim Number As String = dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))
            Dim Ticket As String = ""
            Dim aaa As Decimal = 0
            Dim bbb As Decimal = 0

            ' An empty amount cell counts as zero, so the row still passes the checks below but
            ' adds nothing.
            If dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString() <> "" Then
                aaa = dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800))
            End If
            ' Single-character numbers are skipped, so only two-digit and longer entries reach
            ' this list.
            If dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString().Length = 1 Then
            Else
                ' Only rows whose type column equals this looked-up value are added, which
                ' separates run up rows from run down rows.
                If dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString() = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Then

                    If IsNumeric(Number) Then
                        ' Number is the row index, so LrunUp must hold one item per number in
                        ' numeric order, and "07" adds to item 7. A value past the last item
                        ' throws, and subitem 1 must already hold numeric text such as "0".
                        LrunUp.Items(CInt(Number)).SubItems(1).Text = CDec(LrunUp.Items(CInt(Number)).SubItems(1).Text) + aaa
                    End If

                End If
            End If
        Next
        ' Sorting happens after every row is added, so the order reflects the final totals.
        Sort(LrunUp)
    End Sub
    ''' <summary>
    ''' Loads the semi run down list.
    ''' </summary>
    Sub LOAD_SEMI_RunDown()

        PanelEx1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(375002)
        Dim dd As DataSet = data_local
        For i As Integer = 0 To dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows.Count - 1
            Dim Number As String = dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))
            Dim Ticket As String = ""
            Dim aaa As Decimal = 0
            Dim bbb As Decimal = 0

            If dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString() <> "" Then
                aaa = dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800))
            End If
            If dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString().Length = 1 Then
            Else
                ' Same filter as the run up list, but it matches a different looked-up type value.
                If dd.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2810)).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString() = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158684) Then
                    If IsNumeric(Number) Then
                        ' Amounts are added to the text already in subitem 1, so each call adds on
                        ' top of the totals already shown.
                        LrunDown.Items(CInt(Number)).SubItems(1).Text = CDec(LrunDown.Items(CInt(Number)).SubItems(1).Text) + aaa
                    End If
                End If
            End If
        Next
        Sort(LrunDown)
    End Sub
    ''' <summary>
    ''' Handles the SelectedIndexChanged event of the ComboBox1 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Selection changes before IS_LOADed is set are ignored, so the lists are not sorted while
        ' they are still empty or half built.
        If IS_LOADed Then
            ' Index 0 sorts every list by number, and any other index sorts them by amount. All
            ' eight lists are always sorted the same way.
            If ComboBox1.SelectedIndex = 0 Then

                SortNUM(L2up)
                SortNUM(L3up)
                SortNUM(L2down)
                SortNUM(L3down)
                SortNUM(L2tod)
                SortNUM(L3tod)
                SortNUM(LrunUp)
                SortNUM(LrunDown)
            Else
                Sort(L2up)
                Sort(L3up)
                Sort(L2down)
                Sort(L3down)
                Sort(L2tod)
                Sort(L3tod)
                Sort(LrunUp)
                Sort(LrunDown)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles the MouseClick event of the TextBoxX18 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="MouseEventArgs"/> instance containing the event data.</param>
    Private Sub TextBoxX18_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX18.MouseClick
        ' This sends the looked-up key sequence to the focused control, which is the text box just
        ' clicked.
        SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483314))
    End Sub
    ''' <summary>
    ''' Handles the TextChanged event of the TextBoxX18 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>

    Private Sub TextBoxX18_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxX18.TextChanged

    End Sub
    ''' <summary>
    ''' Handles the MouseClick event of the TextBoxX19 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="MouseEventArgs"/> instance containing the event data.</param>
    Private Sub TextBoxX19_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX19.MouseClick
        SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(419060))
    End Sub
    ''' <summary>
    ''' Handles the TextChanged event of the TextBoxX19 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>

    Private Sub TextBoxX19_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxX19.TextChanged

    End Sub
    ''' <summary>
    ''' Handles the MouseClick event of the TextBoxX1 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="MouseEventArgs"/> instance containing the event data.</param>
    Private Sub TextBoxX1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX1.MouseClick
        SendKeys.Send(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(483326))
    End Sub
    ''' <summary>
    ''' Handles the TextChanged event of the TextBoxX1 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>

    Private Sub TextBoxX1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub
    ''' <summary>
    ''' Keeps PanelEx2 centred when the form's size changes.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>

    Private Sub FrmREEE_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Resize events that arrive before the form has finished loading are ignored.
        If IS_LOADed Then
            ' When the form is no wider than หน้าต่าง_W, the panel is moved to X = 1 instead of
            ' being centred.
            Dim ooo As Integer = 1
            Dim YYY As Integer = PanelEx2.Location.Y

            If Me.Width > หน้าต่าง_W Then
                ' Half of the extra width is added to the base X of 1. With หน้าต่าง_W 800 and
                ' a width of 1000, the new X is 101. CInt rounds 100.5 to 100.
                ooo = ooo + CInt((Me.Width - หน้าต่าง_W) / 2)
            End If
            ' Only X changes, so the panel keeps its vertical position.
            PanelEx2.Location = New Point(ooo, YYY)
        End If
    End Sub
    ''' <summary>
    ''' Handles the CheckedChanged event of the CheckBox1 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Timer1.Enabled = True
    End Sub

End Class
