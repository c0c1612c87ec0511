' Adds up amounts from the rows of the mTopwin table in data_local into the L2down list. Each list
' item is found by its position, which is taken as a two-digit number, and the running total is
' kept as text in SubItems(1). For each row that passes the filters, the ch2 amount (upData) goes
' to one number or a group of numbers chosen by the mNumber text. The ch1 amount (OneDown) goes to
' the number with its two digits swapped. Sort(L2down) runs once, after every row has been added
' in.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Math
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each field holds its own name as text through NameOf. The names are used both as the table
    ''' and column keys in data_local and as the exact values that the Pass, SBet022 and Number
    ''' cells are compared against.
    ''' </summary>
    Private ReadOnly ch1 As String = NameOf(ch1)
    Private ReadOnly ch2 As String = NameOf(ch2)
    Private ReadOnly mBet02 As String = NameOf(mBet02)
    Private ReadOnly mBet022 As String = NameOf(mBet022)
    Private ReadOnly mNumber As String = NameOf(mNumber)
    Private ReadOnly mPass As String = NameOf(mPass)
    Private ReadOnly mRepeat As String = NameOf(mRepeat)
    Private ReadOnly mSBet022 As String = NameOf(mSBet022)
    Private ReadOnly mStrow As String = NameOf(mStrow)
    Private ReadOnly mTopwin As String = NameOf(mTopwin)

    Public Sub Load2Down()
        PanelEx1.Text = mRepeat
        ' Totals are only ever added to, never reset, so items in L2down keep any value they held
        ' before this call.
        For I As Integer = 0 To data_local.Tables(mTopwin).Rows.Count - 1

            Dim NumberData As String = data_local.Tables(mTopwin).Rows(I)(mNumber)
            Dim mShow As String = ""
            Dim upData As Decimal = 0
            Dim OneDown As Decimal = 0

            ' A DBNull cell gives an empty string from ToString, so a blank or null ch2 leaves
            ' upData at 0 and is never converted.
            If data_local.Tables(mTopwin).Rows(I)(ch2).ToString <> "" Then
                upData = data_local.Tables(mTopwin).Rows(I)(ch2)
            End If
            If data_local.Tables(mTopwin).Rows(I)(ch1).ToString <> "" Then
                OneDown = data_local.Tables(mTopwin).Rows(I)(ch1)
            End If
            ' Only mNumber text of exactly two characters is processed. Any other length leaves
            ' mShow empty, so that row adds nothing at all.
            If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString.Length <> 2 Then
            Else
                ' Rows whose Pass is neither mBet02 nor mBet022 are skipped before mShow is set,
                ' so they add nothing.
                If data_local.Tables(mTopwin).Rows(I)(mPass).ToString <> mBet02 _
                And data_local.Tables(mTopwin).Rows(I)(mPass).ToString <> mBet022 Then
                    Continue For
                End If
                ' An mBet022 row is kept only when its SBet022 cell equals mStrow.
                If data_local.Tables(mTopwin).Rows(I)(mPass).ToString = mBet022 And data_local.Tables(mTopwin).Rows(I)(mSBet022).ToString <> mStrow Then
                    Continue For
                End If
                ' For a kept mBet022 row, the ch1 amount replaces upData and OneDown becomes 0.
                ' The ch2 value is dropped, and the reversed-number step below adds 0.
                If data_local.Tables(mTopwin).Rows(I)(mPass).ToString = mBet022 And data_local.Tables(mTopwin).Rows(I)(mSBet022).ToString = mStrow Then
                    upData = OneDown
                    OneDown = 0
                End If
                ' The swap is built only when ch1 has a value and neither marker text appears. For
                ' example, "25" gives mShow "52".
                If data_local.Tables(mTopwin).Rows(I)(ch1).ToString <> "" And data_local.Tables(mTopwin).Rows(I)(mNumber).ToString.IndexOf("ลูด") = -1 And data_local.Tables(mTopwin).Rows(I)(mNumber).ToString.IndexOf("รูด") = -1 Then
                    mShow = data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1) & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0)
                End If
                ' Number text equal to mStrow adds upData to each of the ten items 70 to 79. The
                ' list order 70, 79, 71…78 still covers every one of them once.
                If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString = mStrow Then

                    Dim ArrtopUp2Down As New ArrayList
                    ArrtopUp2Down.Add(7 & 0)
                    ArrtopUp2Down.Add(7 & 9)
                    ArrtopUp2Down.Add(7 & 1)
                    ArrtopUp2Down.Add(7 & 2)
                    ArrtopUp2Down.Add(7 & 3)
                    ArrtopUp2Down.Add(7 & 4)
                    ArrtopUp2Down.Add(7 & 5)
                    ArrtopUp2Down.Add(7 & 6)
                    ArrtopUp2Down.Add(7 & 7)
                    ArrtopUp2Down.Add(7 & 8)
                    For J As Integer = 0 To ArrtopUp2Down.Count - 1

                        ' The item text is read as Decimal, upData is added, and the sum is
                        ' written back as text. The item's position is its number, so L2down must
                        ' hold at least 80 items here.
                        L2down.Items(CInt(ArrtopUp2Down(J))).SubItems(1).Text = CDec(L2down.Items(CInt(ArrtopUp2Down(J))).SubItems(1).Text) + upData
                    Next
                ElseIf data_local.Tables(mTopwin).Rows(I)(mNumber).ToString.IndexOf("ลูด") = 0 Then
                    Dim ArrtopUp2Down As New ArrayList

                    ArrtopUp2Down.Add("0" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("1" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("2" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("3" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("4" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("5" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("6" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("7" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("8" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    ArrtopUp2Down.Add("9" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(1))
                    For J As Integer = 0 To ArrtopUp2Down.Count - 1

                        L2down.Items(CInt(ArrtopUp2Down(J))).SubItems(1).Text = CDec(L2down.Items(CInt(ArrtopUp2Down(J))).SubItems(1).Text) + upData
                    Next
                ElseIf data_local.Tables(mTopwin).Rows(I)(mNumber).ToString.IndexOf("ลูด") = 1 Then
                    Dim ArrtopUp2Down As New ArrayList
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "0")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "1")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "2")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "3")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "4")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "5")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "6")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "7")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "8")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "9")
                    For J As Integer = 0 To ArrtopUp2Down.Count - 1

                        L2down.Items(CInt(ArrtopUp2Down(J))).SubItems(1).Text = CDec(L2down.Items(CInt(ArrtopUp2Down(J))).SubItems(1).Text) + upData
                    Next
                ElseIf data_local.Tables(mTopwin).Rows(I)(mNumber).ToString.IndexOf("รูด") <> -1 Then

                    Dim ArrtopUp2Down As New ArrayList
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "0")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "1")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "2")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "3")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "4")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "5")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "6")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "7")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "8")
                    ArrtopUp2Down.Add(data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) & "9")

                    ' Each check leaves out the doubled number, which the first ten already hold.
                    ' For example, first digit "3" gives 30–39 plus 03, 13, 23, 43…93, so 33 is
                    ' counted once.
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "0" Then
                        ArrtopUp2Down.Add("0" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "1" Then
                        ArrtopUp2Down.Add("1" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "2" Then
                        ArrtopUp2Down.Add("2" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "3" Then
                        ArrtopUp2Down.Add("3" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "4" Then
                        ArrtopUp2Down.Add("4" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "5" Then
                        ArrtopUp2Down.Add("5" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "6" Then
                        ArrtopUp2Down.Add("6" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "7" Then
                        ArrtopUp2Down.Add("7" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "8" Then
                        ArrtopUp2Down.Add("8" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    If data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0) <> "9" Then
                        ArrtopUp2Down.Add("9" & data_local.Tables(mTopwin).Rows(I)(mNumber).ToString(0))
                    End If
                    ' Every number in the list receives the same full upData; the amount is not
                    ' split among them.
                    For J As Integer = 0 To ArrtopUp2Down.Count - 1

                        L2down.Items(CInt(ArrtopUp2Down(J))).SubItems(1).Text = CDec(L2down.Items(CInt(ArrtopUp2Down(J))).SubItems(1).Text) + upData
                    Next


                Else

                    ' A plain two-character number like "07" adds upData to item 7. Text that is
                    ' not numeric adds nothing here.
                    If IsNumeric(NumberData) Then
                        L2down.Items(CInt(NumberData)).SubItems(1).Text = CDec(L2down.Items(CInt(NumberData)).SubItems(1).Text) + upData
                    End If



                End If

            End If
            ' mShow is non-empty only for rows that passed every filter above. A row skipped with
            ' Continue For never reaches this step.
            If mShow <> "" Then
                If IsNumeric(mShow) Then
                    ' The swapped number gets the ch1 amount. For example, "25" with ch1 = 10 adds
                    ' 10 to item 52, while item 25 got the ch2 amount. A number with equal digits,
                    ' such as "33", sends both amounts to the same item.
                    L2down.Items(CInt(mShow)).SubItems(1).Text = CDec(L2down.Items(CInt(mShow)).SubItems(1).Text) + OneDown
                End If

            End If

        Next


        ' Sort is called only after the loop, so every index-based addition above is finished
        ' before it runs.
        Call Sort(L2down)
    End Sub

End Class
