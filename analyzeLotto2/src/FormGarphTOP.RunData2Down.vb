' Adds amounts from the rows of one table in the shared data set data_local onto running totals
' that are kept as decimal text in the Name property of controls in Panel2. Each row is matched to
' one or more controls by position in Panel2's collection. Its two-character code column decides
' the target: one fixed list of ten positions, ten or more positions built from one character of
' the code and each of ten fixed strings, the code itself as a position, or the code with its two
' characters swapped. Names are never reset here, so every call adds on top of what earlier calls
' left.
Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Panel2 must already hold controls whose Name parses as a decimal at every position a row can
    ''' reach. A Name that does not parse, or a key that is not a whole number, makes CDec or CInt
    ''' throw, and the loop has no handler. Updates already made to earlier rows stay in place when
    ''' that happens.
    ''' </summary>
    Public Sub rundata2Down()
        ' Only reads data_local; the rows are never changed.
        Dim data1 As DataSet = data_local
        ' Every lookup in the loop goes to the same table and row k. The table is looked up again
        ' on each access rather than held in a variable.
        For k As Integer = 0 To data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows.Count - 1
            ' avg1 is the row's code, which acts as the key. It is used directly as a control
            ' position in the last branch of the If chain below.
            Dim avg1 As String = data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString
            Dim avg2 As String = ""
            Dim avgs As Decimal = 0
            Dim avgs1 As Decimal = 0
            ' An empty cell leaves the first amount at 0. DBNull's ToString is empty, so a null
            ' cell is also read as 0 instead of making CDec fail.
            If Not data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)).ToString = "" Then avgs = CDec(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4800)))
            If Not data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString = "" Then avgs1 = CDec(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)))
            ' Rows whose code is not exactly two characters are skipped entirely. This also makes
            ' Chars(0) and Chars(1) below always valid.
            If data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Length = 2 Then
                ' Keeps only rows whose category column matches one of two accepted strings. All
                ' other rows are skipped.
                If data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158684) And data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) Then Continue For
                ' For the second accepted category, the row must also have one specific value in a
                ' further column, or it is skipped.
                If data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) And data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345980)).ToString <> tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345992) Then Continue For
                If data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(311168)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(158676) And data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345980)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345992) Then
                    avgs = avgs1
                    avgs1 = 0
                End If
                If Not data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4828)).ToString = "" And data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118380)) = -1 And data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(115112)) = -1 Then avg2 = data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)
                ' The branches are tried in order and the first match wins. A code equal to this
                ' one fixed string goes to a fixed set of positions, even if it would also match a
                ' later branch.
                If data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345998) Then
                    ' Ten fixed lookup strings, each converted by CInt into a position in
                    ' Panel2.Controls.
                    Dim uu1 As New ArrayList
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(345448))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(180154))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346006))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346014))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346022))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346030))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346038))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346046))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346054))
                    uu1.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(346062))
                    ' Each target's Name is read as a decimal, increased by the first amount, and
                    ' written back as text. Both steps use current-culture number formatting, so
                    ' the stored text parses again on the next addition.
                    For j As Integer = 0 To uu1.Count - 1
                        Panel2.Controls(CInt(uu1(j))).Name = CStr(CDec(Panel2.Controls(CInt(uu1(j))).Name) + avgs)
                    Next
                ElseIf data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118380)) = 0 Then
                    ' Keys are built as fixed string then Chars(1), giving exactly ten positions.
                    Dim uu2 As New ArrayList
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))
                    uu2.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(1))

                    For j As Integer = 0 To uu2.Count - 1
                        Panel2.Controls(CInt(uu2(j))).Name = CStr(CDec(Panel2.Controls(CInt(uu2(j))).Name) + avgs)
                    Next
                ElseIf data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118380)) = 1 Then
                    ' Keys are built as Chars(0) then fixed string, giving ten positions.
                    Dim uu3 As New ArrayList
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362))
                    uu3.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368))
                    ' Adds the first amount to each of these ten positions.
                    For j As Integer = 0 To uu3.Count - 1
                        Panel2.Controls(CInt(uu3(j))).Name = CStr(CDec(Panel2.Controls(CInt(uu3(j))).Name) + avgs)
                    Next
                ElseIf Not data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.IndexOf(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(115112)) = -1 Then
                    ' The first ten keys put Chars(0) in front of each fixed string, as in the
                    ' previous branch.
                    Dim uu4 As New ArrayList
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362))
                    uu4.Add(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0) & tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368))
                    ' The reversed keys, fixed string then Chars(0), are added only where that
                    ' fixed string differs from Chars(0). This leaves out the key with the same
                    ' character twice, which the first ten already hold, so that control gets the
                    ' amount once. The list ends with nineteen keys when Chars(0) equals one of
                    ' the ten strings and twenty otherwise.
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118374) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(109746) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118344) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118350) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118356) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118314) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118308) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118320) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118362) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))
                    If Not CStr(data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0)) = tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368) Then uu4.Add(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(118368) & data1.Tables(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(2554)).Rows(k).Item(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(4792)).ToString.Chars(0))

                    ' Adds the first amount to every collected position. Keys that repeat would
                    ' receive it more than once.
                    For j As Integer = 0 To uu4.Count - 1
                        Panel2.Controls(CInt(uu4(j))).Name = CStr(CDec(Panel2.Controls(CInt(uu4(j))).Name) + avgs)
                    Next
                ElseIf IsNumeric(avg1) Then
                    ' For example, code "07" with a first amount of 2.5 turns the Name of control
                    ' 7 from "10" into "12.5".
                    Panel2.Controls(CInt(avg1)).Name = CStr(CDec(Panel2.Controls(CInt(avg1)).Name) + avgs)
                End If

                ' Runs after the If chain for any row that reached it. The swapped key gets the
                ' second amount, separately from the targets above.
                If avg2 <> "" Then
                    ' IsNumeric guards CInt, so a swapped code that is not numeric adds nothing. A
                    ' swapped key equal to the original, such as "33", makes that control receive
                    ' both amounts.
                    If IsNumeric(avg2) Then Panel2.Controls(CInt(avg2)).Name = CStr(CDec(Panel2.Controls(CInt(avg2)).Name) + avgs1)
                End If
            End If
        Next
    End Sub

End Class
