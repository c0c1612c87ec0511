' Adds the amounts from the rows of the cn_tblAtom table in data_local to the second column of
' L2down, for two-character numbers whose typeTo marks them for this list. Load2Down visits each
' row, filters it by length, typeTo and colTo, and then chooses which items receive the row's
' amount from the shape of numTop. That shape can be the literal type2D value, a '*' in the first
' or second place, a '/', or a plain number. A plain number also credits its reversed digits with
' a second amount.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each of these fields holds its own name as text, because NameOf yields the identifier. So
    ''' the table is looked up as "cn_tblAtom", and typeTo and numTop are compared with the strings
    ''' "type2D", "type2Total" and "type2TotalHhk".
    ''' </summary>
    Private ReadOnly cn_tblAtom As String = NameOf(cn_tblAtom)
    Private ReadOnly type2D As String = NameOf(type2D)
    Private ReadOnly type2Total As String = NameOf(type2Total)
    Private ReadOnly type2TotalHhk As String = NameOf(type2TotalHhk)

    ''' <summary>
    ''' The method adds to the values already in L2down instead of assigning them. Every item it
    ''' touches must already hold numeric text, and calling it twice counts the rows twice.
    ''' </summary>
    Sub Load2Down()
        PanelEx1.Text = "ล่าง"
        With data_local
            For i As Integer = 0 To .Tables(cn_tblAtom).Rows.Count - 1

                Dim ss As String = .Tables(cn_tblAtom).Rows(i)("numTop")
                Dim ss2 As String = ""
                ' m is added to the row's own number or numbers, and m2 to the reversed number.
                ' Each stays 0 when its column is empty, and a DBNull value also reads as empty
                ' through ToString.
                Dim m As Decimal = 0
                Dim m2 As Decimal = 0

                ' These conversions run before the filter below, so a non-numeric mun0 or mun
                ' raises an exception even on a row that would then be skipped.
                If .Tables(cn_tblAtom).Rows(i)("mun0").ToString <> "" Then m = CDec(.Tables(cn_tblAtom).Rows(i)("mun0")) 'ชื้อ
                If .Tables(cn_tblAtom).Rows(i)("mun").ToString <> "" Then m2 = CDec(.Tables(cn_tblAtom).Rows(i)("mun")) 'ขาย

                ' A row passes only if numTop has two characters and typeTo is type2TotalHhk or
                ' type2Total. A type2Total row also needs colTo to equal "บน".
                If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Length <> 2 Then
                    GoTo nextj
                ElseIf .Tables(cn_tblAtom).Rows(i)("typeTo").ToString <> type2TotalHhk And _
                     .Tables(cn_tblAtom).Rows(i)("typeTo").ToString <> type2Total Then
                    GoTo nextj
                ElseIf .Tables(cn_tblAtom).Rows(i)("typeTo").ToString = type2Total And _
                      .Tables(cn_tblAtom).Rows(i)("colTo").ToString <> "บน" Then
                    GoTo nextj
                ElseIf .Tables(cn_tblAtom).Rows(i)("typeTo").ToString = type2Total And _
                      .Tables(cn_tblAtom).Rows(i)("colTo").ToString = "บน" Then
                    ' For an accepted type2Total row, the mun amount becomes the main amount and
                    ' the reversed number gets nothing. A type2TotalHhk row keeps mun0 for the
                    ' number and mun for its reverse.
                    m = m2
                    m2 = 0
                End If

                ' The reversed key is built only for a row that has a mun value and no '*' or '/'
                ' in numTop. For example, "37" gives ss2 "73".
                If .Tables(cn_tblAtom).Rows(i)("mun").ToString <> "" And _
                    .Tables(cn_tblAtom).Rows(i)("numTop").ToString.IndexOf("*") = -1 And _
                    .Tables(cn_tblAtom).Rows(i)("numTop").ToString.IndexOf("/") = -1 Then

                    '/ทศ-เดี่ยวกระจาย
                    ss2 = .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1) + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0)

                End If

                ' The literal type2D value adds m to the ten keys "08" through "98". CInt turns
                ' these into the item indices 8, 18, and so on up to 98.
                If .Tables(cn_tblAtom).Rows(i)("numTop").ToString = type2D Then
                    Dim lst1 As New ArrayList

                    lst1.Add("0" + "8") 'เลข8
                    lst1.Add("1" + "8") 'ตัว8
                    lst1.Add("2" + "8") 'ตัว8
                    lst1.Add("3" + "8") 'ตัว8
                    lst1.Add("4" + "8") 'ตัว8
                    lst1.Add("5" + "8") 'ตัว8
                    lst1.Add("6" + "8") 'ตัว8
                    lst1.Add("7" + "8") 'ตัว8
                    lst1.Add("8" + "8") 'ตัว8
                    lst1.Add("9" + "8") 'ตัว8
                    For j As Integer = 0 To lst1.Count - 1
                        ' The item text is parsed with CDec, increased by m, and written back as
                        ' text.
                        L2down.Items(CInt(lst1(j))).SubItems(1).Text = CDec(L2down.Items(CInt(lst1(j))).SubItems(1).Text) + m
                    Next
                ' With '*' in first place, ten keys are formed by putting each listed marker
                ' before the second character. m is then added to the item whose index is CInt of
                ' each key.
                ElseIf .Tables(cn_tblAtom).Rows(i)("numTop").ToString.IndexOf("*") = 0 Then
                    Dim lst2 As New ArrayList

                    lst2.Add("*" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข*9
                    lst2.Add("+" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข+9
                    lst2.Add("**" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข**9
                    lst2.Add("*/" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข*/9
                    lst2.Add("*#" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข*#9
                    lst2.Add("*+" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข*+9
                    lst2.Add("*(" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข*(9
                    lst2.Add("*?" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข*?9
                    lst2.Add("*=" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข*=9
                    lst2.Add("*:" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(1)) 'เลข*:9
                    For j As Integer = 0 To lst2.Count - 1
                        L2down.Items(CInt(lst2(j))).SubItems(1).Text = CDec(L2down.Items(CInt(lst2(j))).SubItems(1).Text) + m
                    Next
                ' With '*' in second place, the same ten markers are placed after the first
                ' character instead.
                ElseIf .Tables(cn_tblAtom).Rows(i)("numTop").ToString.IndexOf("*") = 1 Then
                    Dim lst3 As New ArrayList

                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*") 'เลข9*
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "+") 'เลข9+
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "**") 'เลข9**
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*/") 'เลข9*/
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*#") 'เลข9*#
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*+") 'เลข9*+
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*(") 'เลข9*(
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*?") 'เลข9*?
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*=") 'เลข9*=
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*:") 'เลข9*:
                    For j As Integer = 0 To lst3.Count - 1
                        L2down.Items(CInt(lst3(j))).SubItems(1).Text = CDec(L2down.Items(CInt(lst3(j))).SubItems(1).Text) + m
                    Next
                ' For numTop containing '/', the ten keys with the marker after the first
                ' character are always built. Further keys with a marker before the first
                ' character are added only when that character differs from the marker.
                ElseIf .Tables(cn_tblAtom).Rows(i)("numTop").ToString.IndexOf("/") <> -1 Then
                    Dim lst3 As New ArrayList

                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*") 'เลข9*
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "+") 'เลข9+
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "**") 'เลข9**
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*/") 'เลข9*/
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*#") 'เลข9*#
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*+") 'เลข9*+
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*(") 'เลข9*(
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*?") 'เลข9*?
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*=") 'เลข9*=
                    lst3.Add(.Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) + "*:") 'เลข9*:

                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "*" Then
                        lst3.Add("*" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "+" Then
                        lst3.Add("+" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "**" Then
                        lst3.Add("**" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "*/" Then
                        lst3.Add("*/" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "*#" Then
                        lst3.Add("*#" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "*+" Then
                        lst3.Add("*+" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "*(" Then
                        lst3.Add("*(" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "*?" Then
                        lst3.Add("*?" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "*=" Then
                        lst3.Add("*=" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If
                    If .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0) <> "*:" Then
                        lst3.Add("*:" + .Tables(cn_tblAtom).Rows(i)("numTop").ToString.Chars(0))
                    End If

                    ' Every key collected here, up to twenty, gets m added to its item.
                    For j As Integer = 0 To lst3.Count - 1
                        L2down.Items(CInt(lst3(j))).SubItems(1).Text = CDec(L2down.Items(CInt(lst3(j))).SubItems(1).Text) + m
                    Next

                Else
                    ' For a plain number such as "37", m goes to item 37. Text that is not numeric
                    ' adds nothing.
                    If IsNumeric(ss) Then L2down.Items(CInt(ss)).SubItems(1).Text = CDec(L2down.Items(CInt(ss)).SubItems(1).Text) + m
                End If

                ' Worked case: numTop "37", mun0 100, mun 50 and typeTo type2TotalHhk give item 37
                ' +100 and item 73 +50. With typeTo type2Total and colTo "บน", item 37 gets +50
                ' and item 73 gets +0.
                If ss2 <> "" Then
                    If IsNumeric(ss2) Then L2down.Items(CInt(ss2)).SubItems(1).Text = CDec(L2down.Items(CInt(ss2)).SubItems(1).Text) + m2
                End If
' Rows that fail the filter jump here, skipping both the main update and the reversed update.
nextj:
            Next
        End With
    End Sub
End Class
