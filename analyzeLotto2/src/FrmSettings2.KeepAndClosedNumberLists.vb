' Fills two groups of eight labels on the settings form from rows of the lotto table.
' List_เก็บรายตัว handles the B_ labels from status 2 rows, and List_เลขปิด handles the C_ labels
' from status 3 rows. Each method first resets its labels to "__" in the default text colour. It
' then queries the rows through connect. For each row whose list value names one of eight bet
' types, it writes that type's caption, the row's num and "</>" into the matching label and
' colours it red. The two methods touch separate labels, so they can run in either order, and each
' call fully redraws its own group.
Partial Public Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Resetting first means a bet type with no status 2 row left goes back to "__", rather than
    ''' keeping text from an earlier call.
    ''' </summary>
    Sub List_เก็บรายตัว()
        B_2UP.Text = "__"
        B_2DOWN.Text = "__"
        B_3UP.Text = "__"
        B_3DOWN.Text = "__"
        B_3TOD.Text = "__"
        B_2TOD.Text = "__"
        B_RUNUP.Text = "__"
        B_RUNDOWN.Text = "__"
        B_2UP.ForeColor = SystemColors.ControlText
        B_2DOWN.ForeColor = SystemColors.ControlText
        B_3UP.ForeColor = SystemColors.ControlText
        B_3DOWN.ForeColor = SystemColors.ControlText
        B_3TOD.ForeColor = SystemColors.ControlText
        B_2TOD.ForeColor = SystemColors.ControlText
        B_RUNUP.ForeColor = SystemColors.ControlText
        B_RUNDOWN.ForeColor = SystemColors.ControlText

        ' The first table of the returned DataSet must hold num and list columns; with zero rows,
        ' all eight labels stay in their reset state.
        Dim ds As DataSet = connect("SELECT num,list FROM lotto WHERE status=2")
        Dim i As Integer = 0
        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' Matching is exact on the list text, and a value outside the eight cases is skipped.
            ' If two rows share a list value, the later row overwrites the label: rows "บน" 12
            ' then "บน" 34 leave B_2UP showing "2 บน 34</>".
            If ds.Tables(0).Rows(i).Item("list") = "บน" Then
                B_2UP.Text = "2 บน " & ds.Tables(0).Rows(i).Item("num") & "</>"
                B_2UP.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "ล่าง" Then
                B_2DOWN.Text = "2 ล่าง " & ds.Tables(0).Rows(i).Item("num") & "</>"
                B_2DOWN.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "3บน" Then
                B_3UP.Text = "3 บน " & ds.Tables(0).Rows(i).Item("num") & "</>"
                B_3UP.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "3ล่าง" Then
                B_3DOWN.Text = "3 ล่าง " & ds.Tables(0).Rows(i).Item("num") & "</>"
                B_3DOWN.ForeColor = Color.Red

            ElseIf ds.Tables(0).Rows(i).Item("list") = "3โต๊ด" Then
                B_3TOD.Text = "3 โต๊ด " & ds.Tables(0).Rows(i).Item("num") & "</>"
                B_3TOD.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "2โต๊ด" Then
                B_2TOD.Text = "2 โต๊ด " & ds.Tables(0).Rows(i).Item("num") & "</>"
                B_2TOD.ForeColor = Color.Red


            ElseIf ds.Tables(0).Rows(i).Item("list") = "วิ่งบน" Then
                B_RUNUP.Text = "วิ่งบน " & ds.Tables(0).Rows(i).Item("num") & "</>"
                B_RUNUP.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "วิ่งล่าง" Then
                B_RUNDOWN.Text = "วิ่งล่าง " & ds.Tables(0).Rows(i).Item("num") & "</>"
                B_RUNDOWN.ForeColor = Color.Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same reset, match and last-row-wins rules as List_เก็บรายตัว, applied to status 3 rows and
    ''' the C_ labels.
    ''' </summary>
    Sub List_เลขปิด()

        C_2UP.Text = "__"
        C_2DOWN.Text = "__"
        C_3UP.Text = "__"
        C_3DOWN.Text = "__"
        C_3TOD.Text = "__"
        C_2TOD.Text = "__"
        C_RUNUP.Text = "__"
        C_RUNDOWN.Text = "__"
        C_2UP.ForeColor = SystemColors.ControlText
        C_2DOWN.ForeColor = SystemColors.ControlText
        C_3UP.ForeColor = SystemColors.ControlText
        C_3DOWN.ForeColor = SystemColors.ControlText
        C_3TOD.ForeColor = SystemColors.ControlText
        C_2TOD.ForeColor = SystemColors.ControlText
        C_RUNUP.ForeColor = SystemColors.ControlText
        C_RUNDOWN.ForeColor = SystemColors.ControlText

        ' Reads the same num and list columns as the status 2 query, so both methods share one
        ' branch layout keyed on the list text.
        Dim ds As DataSet = connect("SELECT num,list FROM lotto WHERE status=3")
        Dim i As Integer = 0
        For i = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i).Item("list") = "บน" Then
                C_2UP.Text = "2 บน " & ds.Tables(0).Rows(i).Item("num") & "</>"
                C_2UP.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "ล่าง" Then
                C_2DOWN.Text = "2 ล่าง " & ds.Tables(0).Rows(i).Item("num") & "</>"
                C_2DOWN.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "3บน" Then
                C_3UP.Text = "3 บน " & ds.Tables(0).Rows(i).Item("num") & "</>"
                C_3UP.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "3ล่าง" Then
                C_3DOWN.Text = "3 ล่าง " & ds.Tables(0).Rows(i).Item("num") & "</>"
                C_3DOWN.ForeColor = Color.Red

            ElseIf ds.Tables(0).Rows(i).Item("list") = "3โต๊ด" Then
                C_3TOD.Text = "3 โต๊ด " & ds.Tables(0).Rows(i).Item("num") & "</>"
                C_3TOD.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "2โต๊ด" Then
                C_2TOD.Text = "2 โต๊ด " & ds.Tables(0).Rows(i).Item("num") & "</>"
                C_2TOD.ForeColor = Color.Red


            ElseIf ds.Tables(0).Rows(i).Item("list") = "วิ่งบน" Then
                ' Each caption is built from a fixed prefix, the num value and the literal "</>";
                ' for example, num 5 gives "2 วิ่งบน 5</>".
                C_RUNUP.Text = "2 วิ่งบน " & ds.Tables(0).Rows(i).Item("num") & "</>"
                C_RUNUP.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("list") = "วิ่งล่าง" Then
                C_RUNDOWN.Text = "2 วิ่งล่าง " & ds.Tables(0).Rows(i).Item("num") & "</>"
                C_RUNDOWN.ForeColor = Color.Red
            End If
        Next
    End Sub

End Class
