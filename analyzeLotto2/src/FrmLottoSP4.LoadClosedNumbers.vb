' Fills two lists from two datasets and updates the count labels and the buttons that show them.
' loadเลขปิด fetches both through connect and stores them in the form fields Dataปิด and Dataอั้น.
' It rebuilds L1 and L2 with the same row-matching rules. LabelX14's text only decides which list
' is visible, since both are filled on every call. It then writes the two record counts into
' labels, applying the lang check, and turns each label and button red when its table has any
' rows.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Keyboard
Imports System.Net.Mail
Imports System.IO.File
Imports System.DateTime
Imports System.ServiceProcess
Imports System.Management
Imports Microsoft.Win32
Imports System.Security.Cryptography

Imports ADODB
Imports System.Data.OleDb


Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' No value is ever assigned to the function name, so a caller always gets Nothing; its effects
    ''' are on the form's controls and the two dataset fields.
    ''' </summary>
    Function loadเลขปิด()
        ' bc is never assigned, so it keeps the default Color value, Color.Empty; the branches
        ' that reset the buttons pass that back as the background.
        Dim bc As Color
        ' Both lists are cleared before refilling so that calling this again does not append
        ' duplicate items.
        L1.Items.Clear()
        L2.Items.Clear()
        ' These are form fields, not locals, so the datasets loaded here remain available to the
        ' rest of the partial class after the call; only Tables(0) of each is read below.
        Dataปิด = connect(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(407528))
        Dataอั้น = connect(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342600))

        ' Only visibility and the LabelX16 count depend on this test. Both lists are populated
        ' below whichever branch runs, so switching the visible list later shows current data.
        If LabelX14.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(403802) Then

            L1.Visible = True
            L2.Visible = False
            ' LabelX16 shows the row count of the whole table, which can exceed the number of
            ' items added to L1, because rows matching no branch below are skipped.
            LabelX16.Text = Dataปิด.Tables(0).Rows.Count & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(354430)

        Else
            L1.Visible = False
            L2.Visible = True
            LabelX16.Text = Dataอั้น.Tables(0).Rows.Count & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(354430)

        End If

        ' The item text is i + 1, the row's 1-based position in the table, not a running count of
        ' matches. If rows 0 and 2 match but row 1 does not, the items read 1 and 3.
        For i As Integer = 0 To Dataปิด.Tables(0).Rows.Count - 1
            ' The column keyed 342662 is compared with eight looked-up strings, and the first
            ' equal one wins. Each match adds the column keyed 11634 plus one of three fixed
            ' strings. Keys 342678, 342702 and 342750 give 12306; 342688, 342712 and 342764 give
            ' 12314; 342726 and 342738 give 7286.
            If Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342678) Then

                L1.Items.Add(i + 1)
                ' Count - 1 addresses the item just added, so its sub-items attach to the current
                ' row rather than an earlier one.
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                ' The second sub-item is a fixed looked-up string chosen by the branch, not a
                ' value read from the row.
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12306))

            ElseIf Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342688) Then

                L1.Items.Add(i + 1)
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12314))

            ElseIf Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342702) Then

                L1.Items.Add(i + 1)
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12306))
            ElseIf Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342712) Then

                L1.Items.Add(i + 1)
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12314))

            ElseIf Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342726) Then

                L1.Items.Add(i + 1)
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7286))

            ElseIf Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342738) Then

                L1.Items.Add(i + 1)
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7286))

            ElseIf Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342750) Then

                L1.Items.Add(i + 1)
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12306))

            ElseIf Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342764) Then

                L1.Items.Add(i + 1)
                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(Dataปิด.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L1.Items.Item(L1.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12314))

            End If


        Next
        ' Same eight-way matching and numbering as the loop above, applied to Dataอั้น and written
        ' into L2; a change to the mapping has to be made in both loops to keep the lists
        ' consistent.
        For i As Integer = 0 To Dataอั้น.Tables(0).Rows.Count - 1
            If Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342678) Then

                L2.Items.Add(i + 1)
                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12306))

            ElseIf Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342688) Then

                L2.Items.Add(i + 1)
                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12314))

            ElseIf Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342702) Then

                L2.Items.Add(i + 1)
                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12306))

            ElseIf Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342712) Then

                L2.Items.Add(i + 1)
                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12314))

            ElseIf Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342726) Then

                L2.Items.Add(i + 1)
                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7286))

            ElseIf Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342738) Then

                L2.Items.Add(i + 1)
                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(7286))

            ElseIf Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342750) Then

                L2.Items.Add(i + 1)
                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12306))

            ElseIf Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342662)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(342764) Then

                L2.Items.Add(i + 1)
                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(Dataอั้น.Tables(0).Rows(i)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(11634)))

                L2.Items.Item(L2.Items.Count - 1).SubItems.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(12314))

            End If

        Next

        ' Label text is prefix, row count and the suffix also used for LabelX16. With 5 rows the
        ' text is the 407596 string, then 5, then the 354430 string.
        Labelshowkey.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(407596) & Dataปิด.Tables(0).Rows.Count & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(354430)
        Labelshowun.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(407622) & Dataอั้น.Tables(0).Rows.Count & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(354430)

        ' When lang equals this looked-up string, both labels are overwritten with different
        ' prefixes and no trailing suffix, so this check must stay after the default assignments.
        If lang = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(107750) Then
            Labelshowkey.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(407650) & Dataปิด.Tables(0).Rows.Count
            Labelshowun.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(407678) & Dataอั้น.Tables(0).Rows.Count

        End If
        ' Any row at all, matched or not, turns the label and button red with white button text;
        ' an empty table restores black text.
        If Dataปิด.Tables(0).Rows.Count > 0 Then

            Labelshowkey.ForeColor = Color.Red
            ButtonShowkey.BackColor = Color.Red
            ButtonShowkey.ForeColor = Color.White
        Else
            Labelshowkey.ForeColor = Color.Black
            ' Assigning the unset bc here returns the button background to its default rather than
            ' leaving it red from an earlier call.
            ButtonShowkey.BackColor = bc
            ButtonShowkey.ForeColor = Color.Black

        End If
        ' Same highlighting rule for the second table, driven by its total row count.
        If Dataอั้น.Tables(0).Rows.Count > 0 Then

            Labelshowun.ForeColor = Color.Red
            ButtonShowUn.BackColor = Color.Red
            ButtonShowUn.ForeColor = Color.White
        Else
            Labelshowun.ForeColor = Color.Black
            ButtonShowUn.BackColor = bc
            ButtonShowUn.ForeColor = Color.Black

        End If
    End Function

End Class
