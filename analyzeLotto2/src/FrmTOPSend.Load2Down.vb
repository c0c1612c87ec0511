' Adds up the amounts sent for each two-digit number in the LOTTO table of data_local into the
' L2down list, using each number as an item position. Load2Down reads each row's Number, SendNum1
' and SendNum2. It keeps two-character numbers from the 2Up column, and from Top rows marked
' Delete. It adds SendNum1 to the number's item and SendNum2 to its reversed form, while numbers
' containing X or R spread the amount over a set of computed keys. Totals are added onto the
' existing text in sub-item 1, which must parse as a decimal, and Sort is called once after all
' rows.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Sets the panel heading, then scans the table once; nothing is cleared first, so each call
    ''' adds onto whatever totals L2down already shows.
    ''' </summary>
    Public Sub Load2Down()
        PanelEx1.Text = "2บน"

        With data_local
            For R As Integer = 0 To .Tables("LOTTO").Rows.Count - 1
                Dim NoShow As String = .Tables("LOTTO").Rows(R).Item("Number")
                Dim No_2 As String = ""
                Dim Num1 As Decimal = 0
                Dim Num2 As Decimal = 0

                ' A blank or DBNull cell gives an empty string here, so the amount stays 0 instead
                ' of going through the conversion.
                If .Tables("LOTTO").Rows(R).Item("SendNum1").ToString <> "" Then _
                    Num1 = .Tables("LOTTO").Rows(R).Item("SendNum1")
                If .Tables("LOTTO").Rows(R).Item("SendNum2").ToString <> "" Then _
                    Num2 = .Tables("LOTTO").Rows(R).Item("SendNum2")

                ' Rows whose Number is not exactly two characters fall into the empty branch and
                ' add nothing; patterns such as "X5" are two characters long and still pass.
                If Not (.Tables("LOTTO").Rows(R).Item("Number").ToString.Length = 2) Then
                    'ตัดหัวเลขสองตัวที่ไม่ต้องการ
                Else
                    ' Rows from any column other than 2Up or Top are skipped.
                    If .Tables("LOTTO").Rows(R).Item("ColName").ToString <> "2Up" And .Tables("LOTTO").Rows(R).Item("ColName").ToString <> "Top" Then Continue For
                    ' A Top row counts here only when Other is Delete; other Top rows are skipped.
                    If (.Tables("LOTTO").Rows(R).Item("ColName").ToString = "Top") And .Tables("LOTTO").Rows(R).Item("Other").ToString <> "Delete" Then Continue For
                    ' For a deleted Top row the second amount moves onto the number itself and the
                    ' reverse gets nothing: with SendNum1 50 and SendNum2 20 on "34", item 34
                    ' gains 20 and item 43 gains 0.
                    If (.Tables("LOTTO").Rows(R).Item("ColName").ToString = "Top") And .Tables("LOTTO").Rows(R).Item("Other").ToString = "Delete" Then
                        Num1 = Num2
                        Num2 = 0
                    End If
                    ' The reversed number is set only for plain numbers with a SendNum2 value;
                    ' pattern rows and rows with a blank SendNum2 leave No_2 empty, so no reverse
                    ' is credited.
                    If (.Tables("LOTTO").Rows(R).Item("SendNum2").ToString <> "" And .Tables("LOTTO").Rows(R).Item("Number").ToString.IndexOf("X") = -1 And .Tables("LOTTO").Rows(R).Item("Number").ToString.IndexOf("R") = -1) Then
                        ' Swaps the two characters, so "34" becomes "43"; for a double such as
                        ' "55" the reverse is the same number, so item 55 receives both Num1 and
                        ' Num2.
                        No_2 = .Tables("LOTTO").Rows(R).Item("Number").ToString(1) & .Tables("LOTTO").Rows(R).Item("Number").ToString(0)
                    End If
                    ' Each branch below builds a list of keys, converts each key with CInt to an
                    ' item position in L2down and adds Num1 to sub-item 1; the branches are tried
                    ' in order, so the X tests are checked before the R test.
                    If .Tables("LOTTO").Rows(R).Item("Number").ToString = "Rev2Up" Then 'กลับ2ตัว
                        Dim Num As New ArrayList
                        Num.Add("Rev2Up01")
                        Num.Add("Rev2Up02")
                        Num.Add("Rev2Up03")
                        Num.Add("Rev2Up04")
                        Num.Add("Rev2Up05")
                        Num.Add("Rev2Up06")
                        Num.Add("Rev2Up07")
                        Num.Add("Rev2Up08")
                        Num.Add("Rev2Up09")
                        Num.Add("Rev2Up10")
                        For i As Integer = 0 To Num.Count - 1
                            L2down.Items(CInt(Num.Item(i))).SubItems(1).Text = CDec(L2down.Items(CInt(Num.Item(i))).SubItems(1).Text) + Num1
                        Next
                    ' X in first position: each fixed prefix is followed by the row's second
                    ' character, giving ten keys that all end with that character.
                    ElseIf .Tables("LOTTO").Rows(R).Item("Number").ToString.IndexOf("X") = 0 Then
                        'กลับสิบตัวหน้า
                        Dim Num As New ArrayList
                        Num.Add("10s01" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s02" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s03" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s04" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s05" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s06" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s07" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s08" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s09" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        Num.Add("10s10" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(1))
                        For i As Integer = 0 To Num.Count - 1
                            L2down.Items(CInt(Num.Item(i))).SubItems(1).Text = CDec(L2down.Items(CInt(Num.Item(i))).SubItems(1).Text) + Num1
                        Next
                    ' X in second position: the mirror case, with the row's first character placed
                    ' before each fixed prefix.
                    ElseIf .Tables("LOTTO").Rows(R).Item("Number").ToString.IndexOf("X") = 1 Then
                        'กลับสิบตัวหลัง
                        Dim Num As New ArrayList
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s01")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s02")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s03")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s04")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s05")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s06")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s07")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s08")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s09")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s10")

                        For i As Integer = 0 To Num.Count - 1
                            L2down.Items(CInt(Num.Item(i))).SubItems(1).Text = CDec(L2down.Items(CInt(Num.Item(i))).SubItems(1).Text) + Num1
                        Next
                    ElseIf Not .Tables("LOTTO").Rows(R).Item("Number").ToString.IndexOf("R") = -1 Then
                        ' Any remaining number containing R: builds ten keys with the first
                        ' character in front, then up to ten more with it at the end, so both
                        ' orders receive Num1.
                        Dim Num As New ArrayList

                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s01")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s02")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s03")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s04")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s05")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s06")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s07")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s08")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s09")
                        Num.Add(.Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) & "10s10")

                        ' Each mirrored key is added only if the row's first character compares
                        ' unequal to the prefix text it is joined with.
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s01" Then Num.Add("10s01" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s02" Then Num.Add("10s02" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s03" Then Num.Add("10s03" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s04" Then Num.Add("10s04" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s05" Then Num.Add("10s05" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s06" Then Num.Add("10s06" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s07" Then Num.Add("10s07" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s08" Then Num.Add("10s08" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s09" Then Num.Add("10s09" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))
                        If .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0) <> "10s10" Then Num.Add("10s10" & .Tables("LOTTO").Rows(R).Item("Number").ToString.Chars(0))

                        ' Every collected key gets the same Num1, so a key that appears twice in
                        ' the list is credited twice.
                        For i As Integer = 0 To Num.Count - 1
                            L2down.Items(CInt(Num.Item(i))).SubItems(1).Text = CDec(L2down.Items(CInt(Num.Item(i))).SubItems(1).Text) + Num1
                        Next
                    ElseIf IsNumeric(NoShow) Then
                        ' A plain number is its own item position: "07" converts to 7, so Num1 is
                        ' added to the eighth item of L2down.
                        L2down.Items(CInt(NoShow)).SubItems(1).Text = CDec(L2down.Items(CInt(NoShow)).SubItems(1).Text) + Num1
                    End If
                    ' Runs after whichever branch was taken, so a plain number also credits its
                    ' reverse with Num2; IsNumeric keeps a non-numeric reversed string from being
                    ' used as a position.
                    If Not No_2 = "" Then
                        If IsNumeric(No_2) Then L2down.Items(CInt(No_2)).SubItems(1).Text = CDec(L2down.Items(CInt(No_2)).SubItems(1).Text) + Num2
                    End If
                End If
            Next
            ' Sort receives the list once, after every row has been added, so it sees the final
            ' totals.
            Sort(L2down)
        End With
    End Sub

End Class
