' Adds up amounts from every row of one table in data_local into the second subitem of the L2up
' list items, then calls Sort(L2up) once at the end. Every table name, column name and comparison
' string comes from RKjsGMCY9 by number, and the comments below refer to them by that number. Each
' row's two-character value in column 4792 decides which items get the row's amount from column
' 4800: one item, a fixed set of ten, ten items that share one character, or up to nineteen items
' that contain one character. A second amount from column 4828 goes to the item whose index is
' that value with its two characters reversed. L2up must already hold an item at every index the
' keys can produce, and each item's second subitem must hold numeric text, because every update
' parses that text, adds to it and writes the sum back.
Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form
    
    Sub LOAD2UP()
        ' The panel caption is set once before the loop, so it is replaced even when the table has
        ' no rows.
        PanelEx1.Text = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(374646)
        With data_local
            ' Rows are handled in table order, and each row adds to the running totals already in
            ' L2up. If the list is not reset before LOAD2UP runs, calling it twice doubles every
            ' total.
            For c As Integer = 0 To .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows.Count - 1
                ' v keeps the raw key so the single-item branches can test it with IsNumeric
                ' before CInt. A key such as "ab" is then skipped instead of throwing.
                Dim v As String = .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792))
                ' b_start stays empty unless the row qualifies for the reversed-key update. The
                ' check after the branches uses that empty value to decide whether to apply l_prc.
                Dim b_start As String = ""
                ' Both amounts start at zero for each row. A row with an empty cell therefore adds
                ' nothing for that amount, but it still goes through the branch logic.
                Dim n_prc As Decimal = 0
                Dim l_prc As Decimal = 0
                ' A DBNull cell gives "" from ToString, so a null amount is treated the same as an
                ' empty one and n_prc stays 0. A non-empty, non-numeric cell fails in the implicit
                ' conversion to Decimal.
                If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString <> "" Then n_prc = .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800))
                ' l_prc is read the same way from column 4828. The same column is checked again
                ' when b_start is built, so a row with an empty 4828 never gets a reversed-key
                ' update.
                If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString <> "" Then l_prc = .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828))
                ' Only keys exactly two characters long go any further. Every later Chars(0) and
                ' Chars(1) call depends on this, so removing the check would let a one-character
                ' key throw.
                If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Length <> 2 Then

                ' Rows whose column 311168 does not equal string 158676 are skipped with no change
                ' to any item.
                ElseIf .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Then
                ' When column 345980 equals string 345992, only the item for the key itself gets
                ' n_prc, and the reversed-key step is never reached because b_start stays empty.
                ElseIf .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345980)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345992) Then
                    ' Example: v = "12", n_prc = 50, and item 12 shows "100". CDec gives 100, the
                    ' sum is 150, and the text becomes "150".
                    If IsNumeric(v) Then L2up.Items(CInt(v)).SubItems(1).Text = CDec(L2up.Items(CInt(v)).SubItems(1).Text) + n_prc
                Else
                    ' The reversed key is built only when the 4828 amount is present and the key
                    ' contains neither string 118380 nor string 115112. Keys containing either of
                    ' those strings are handled by the multi-item branches below.
                    If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString <> "" And .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118380)) = -1 And .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(115112)) = -1 Then
                        ' The characters are swapped, so a key "12" gives b_start "21". l_prc is
                        ' added to that item after the branch below has applied n_prc.
                        b_start = .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)
                    End If
                    ' A key equal to string 345998 adds n_prc to each of the ten fixed keys listed
                    ' next, not to the key itself.
                    If .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345998) Then
                        ' The fixed keys go through CInt, so each must convert to a valid index in
                        ' L2up.Items. A non-numeric entry or one past the item count throws, and
                        ' the rest of the rows are not processed.
                        Dim ary2up As New ArrayList
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345448))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(180154))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346006))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346014))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346022))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346030))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346038))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346046))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346054))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346062))
                        ' Each of the ten items gets the same n_prc. The amount is not divided
                        ' among them, so a 50 amount adds 50 to each of the ten items.
                        For n As Integer = 0 To ary2up.Count - 1
                            L2up.Items(CInt(ary2up(n))).SubItems(1).Text = CDec(L2up.Items(CInt(ary2up(n))).SubItems(1).Text) + n_prc
                        Next
                    ' When string 118380 is found at position 0, the key's second character is
                    ' kept. Each of the ten strings 118374 through 118368 is put in front of it,
                    ' giving ten keys that share that second character.
                    ElseIf .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118380)) = 0 Then
                        Dim ary2up As New ArrayList
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                        ' As with the fixed set, each composed key gets the full n_prc, and each
                        ' one must convert with CInt to an existing item index.
                        For n As Integer = 0 To ary2up.Count - 1
                            L2up.Items(CInt(ary2up(n))).SubItems(1).Text = CDec(L2up.Items(CInt(ary2up(n))).SubItems(1).Text) + n_prc
                        Next
                    ' When string 118380 is found at position 1 instead, the first character is
                    ' kept and each of the same ten strings is appended after it. This mirrors the
                    ' branch above.
                    ElseIf .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118380)) = 1 Then
                        Dim ary2up As New ArrayList
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368))
                        For n As Integer = 0 To ary2up.Count - 1
                            L2up.Items(CInt(ary2up(n))).SubItems(1).Text = CDec(L2up.Items(CInt(ary2up(n))).SubItems(1).Text) + n_prc
                        Next
                    ' When the key contains string 115112, items are updated both with the first
                    ' character in front and with it at the end.
                    ElseIf .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(115112)) <> -1 Then
                        Dim ary2up As New ArrayList
                        ' The first ten keys are the first character followed by each of the ten
                        ' strings.
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362))
                        ary2up.Add(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368))

                        ' Each check skips the string that equals the first character. Without the
                        ' skip, that string placed in front of the character would repeat a key
                        ' already added above, and that item would get n_prc twice. Example: if
                        ' the first character matches one of the ten strings, 10 + 9 = 19 distinct
                        ' keys result; otherwise 20 keys are added.
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If
                        If CStr(.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368) Then
                            ary2up.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368) & .Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(c)(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                        End If

                        ' Every collected key gets the full n_prc once. The skip checks above keep
                        ' any key from appearing twice in ary2up.
                        For n As Integer = 0 To ary2up.Count - 1
                            L2up.Items(CInt(ary2up(n))).SubItems(1).Text = CDec(L2up.Items(CInt(ary2up(n))).SubItems(1).Text) + n_prc
                        Next
                    Else
                        ' Any other qualifying row updates only its own item, and only when v is
                        ' numeric. The reversed key may still add l_prc below.
                        If IsNumeric(v) Then L2up.Items(CInt(v)).SubItems(1).Text = CDec(L2up.Items(CInt(v)).SubItems(1).Text) + n_prc
                    End If
                End If
                ' This check runs for every row, but b_start is non-empty only when the Else
                ' branch built it. So l_prc is applied only to rows that passed the checks on
                ' columns 311168 and 345980.
                If b_start <> "" Then
                    ' Example: key "12" with l_prc = 30 adds 30 to item 21. For a key like "33",
                    ' the reversed key is the same item, so that item receives both n_prc and
                    ' l_prc.
                    If IsNumeric(b_start) Then L2up.Items(CInt(b_start)).SubItems(1).Text = CDec(L2up.Items(CInt(b_start)).SubItems(1).Text) + l_prc
                End If

            Next
            ' Sort runs once, after every row's amounts have been added, so it sees the final
            ' totals.
            Sort(L2up)
        End With
    End Sub
   
    
End Class
