' Sums bet amounts from the shared dataset into the list view L2up, whose item at each position n
' stands for the two-digit number n and whose second column holds a running total as text. LOAD2UP
' walks the rows of table tbHIT and reads each row's top and bottom amounts. It expands the
' wildcard codes "xx", "8" and "v" into the concrete numbers they cover and adds the top amount to
' each of them. It adds the bottom amount to the reversed pair, and finally calls Sort on the
' list.
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Math
Imports System.Threading.Thread


Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Adds onto whatever L2up already shows rather than resetting it, so every second-column cell
    ''' must already hold text that CDec can parse before this runs.
    ''' </summary>
    Sub LOAD2UP()
        PanelEx1.Text = "ชุด 2 ตัว บน ล่าง"

        Dim ds As DataSet = data_local

        For i As Integer = 0 To ds.Tables("tbHIT").Rows.Count - 1
            Dim HIT As String = ds.Tables("tbHIT").Rows(i).Item("Lotto")
            Dim HIT2 As String = ""
            Dim money As Decimal = 0
            Dim money2 As Decimal = 0
            ' An empty or DBNull cell converts to "" and leaves the amount at 0, so such a row
            ' still goes through the branches but adds nothing on that side.
            If ds.Tables("tbHIT").Rows(i).Item("G_HITUP").ToString <> "" Then money = ds.Tables("tbHIT").Rows(i).Item("G_HITUP")
            If ds.Tables("tbHIT").Rows(i).Item("G_HITDOWN").ToString <> "" Then money2 = ds.Tables("tbHIT").Rows(i).Item("G_HITDOWN")
            ' Only rows with a two-character Lotto add anything: G_TYPE "ANAL2UP" adds the top
            ' amount only, G_TYPE exactly "ANAL2" reaches the expansion below; every other row adds nothing.
            If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString.Length <> 2 Then

            ElseIf ds.Tables("tbHIT").Rows(i).Item("G_TYPE").ToString <> "ANAL2" And ds.Tables("tbHIT").Rows(i).Item("G_TYPE").ToString <> "ANAL2UP" Then
            ElseIf ds.Tables("tbHIT").Rows(i).Item("G_TYPE").ToString = "ANAL2UP" Then
                ' CInt turns the code into the item position: "07" becomes 7, so item 7 gains the
                ' top amount. A two-character code that is not numeric is skipped.
                If IsNumeric(HIT) Then L2up.Items(CInt(HIT)).SubItems(1).Text = CDec(L2up.Items(CInt(HIT)).SubItems(1).Text) + money
            Else
                ' The reversed pair is only credited when a bottom amount exists and the code has
                ' neither "8" nor "v". "xx" passes this test and yields HIT2 "xx", which the
                ' IsNumeric check further down then drops.
                If ds.Tables("tbHIT").Rows(i).Item("G_HITDOWN").ToString <> "" And ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString.IndexOf("8") = -1 And ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString.IndexOf("v") = -1 Then
                    HIT2 = ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1) & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0)
                End If
                ' "xx" spreads the same top amount over the ten doubled numbers 00, 11, …, 99, so
                ' a top of 20 adds 20 to each of them.
                If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString = "xx" Then
                    Dim L As New ArrayList
                    L.Add("00")
                    L.Add("11")
                    L.Add("22")
                    L.Add("33")
                    L.Add("44")
                    L.Add("55")
                    L.Add("66")
                    L.Add("77")
                    L.Add("88")
                    L.Add("99")
                    For q As Integer = 0 To L.Count - 1
                        L2up.Items(CInt(L.Item(q))).SubItems(1).Text = CDec(L2up.Items(CInt(L.Item(q))).SubItems(1).Text) + money
                    Next
                ElseIf ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString.IndexOf("8") = 0 Then
                    ' "8" in the first position stands for any digit there while the second
                    ' character is kept, so "85" credits 05, 15, …, 95. "88" also lands here and
                    ' credits 08 through 98.
                    Dim L As New ArrayList
                    L.Add("0" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("1" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("2" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("3" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("4" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("5" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("6" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("7" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("8" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    L.Add("9" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(1))
                    For q As Integer = 0 To L.Count - 1
                        L2up.Items(CInt(L.Item(q))).SubItems(1).Text = CDec(L2up.Items(CInt(L.Item(q))).SubItems(1).Text) + money
                    Next
                ElseIf ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString.IndexOf("8") = 1 Then
                    ' "8" only in the second position keeps the first character, so "38" credits
                    ' 30 through 39.
                    Dim L As New ArrayList
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "0")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "1")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "2")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "3")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "4")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "5")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "6")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "7")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "8")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "9")
                    For q As Integer = 0 To L.Count - 1
                        L2up.Items(CInt(L.Item(q))).SubItems(1).Text = CDec(L2up.Items(CInt(L.Item(q))).SubItems(1).Text) + money
                    Next
                ElseIf ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString.IndexOf("v") <> -1 Then
                    ' "v" covers both directions around the first character: "3v" credits 30 to 39
                    ' here.
                    Dim L As New ArrayList
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "0")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "1")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "2")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "3")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "4")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "5")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "6")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "7")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "8")
                    L.Add(ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) & "9")
                    ' Each line adds the pair with the first character moved to the right,
                    ' skipping the doubled one. For "3v" that adds 03, 13, 23, 43, …, 93 but not
                    ' 33, which was already counted above, giving 19 numbers in all.
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "0" Then L.Add("0" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "1" Then L.Add("1" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "2" Then L.Add("2" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "3" Then L.Add("3" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "4" Then L.Add("4" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "5" Then L.Add("5" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "6" Then L.Add("6" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "7" Then L.Add("7" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "8" Then L.Add("8" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    If ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0) <> "9" Then L.Add("9" & ds.Tables("tbHIT").Rows(i).Item("Lotto").ToString(0))
                    For q As Integer = 0 To L.Count - 1
                        L2up.Items(CInt(L.Item(q))).SubItems(1).Text = CDec(L2up.Items(CInt(L.Item(q))).SubItems(1).Text) + money
                    Next
                Else
                    ' A plain numeric pair credits only itself with the top amount; its reverse is
                    ' handled through HIT2 below.
                    If IsNumeric(HIT) Then L2up.Items(CInt(HIT)).SubItems(1).Text = CDec(L2up.Items(CInt(HIT)).SubItems(1).Text) + money
                End If
                If HIT2 <> "" Then
                    ' The bottom amount goes to the reversed pair. For "12" with top 50 and bottom
                    ' 30, item 12 gains 50 and item 21 gains 30. For "11" both amounts land on
                    ' item 11.
                    If IsNumeric(HIT2) Then L2up.Items(CInt(HIT2)).SubItems(1).Text = CDec(L2up.Items(CInt(HIT2)).SubItems(1).Text) + money2
                End If
            End If

        Next
        ' The loop finds each number by its item position, so any reordering of L2up must wait
        ' until every row has been added.
        Sort(L2up)
    End Sub
End Class
