' Totals prize amounts from the low-frequency-number table into the L2up list view, keeping one
' running sum for each two-digit number. LOAD2UP walks every row of data_local's table. It keeps
' only rows whose winning-number text is two characters long and whose 號碼 column equals the 主獎
' text. For each kept row it adds 獎金2 to the list item whose index is that number and, for plain
' numbers, adds 獎金3 to the item at the reversed number. The list items must already exist with
' numeric text in sub-item 1, and L2up is passed to Sort once every row has been added.
Imports System.Windows.Forms.DialogResult
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPSend
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf yields the field's own name, so the table is looked up in data_local.Tables by the
    ''' literal text "TABLE低頻號碼"; renaming the field changes which table is looked up.
    ''' </summary>
    Private ReadOnly TABLE低頻號碼 As String = NameOf(TABLE低頻號碼)
    ''' <summary>
    ''' Likewise holds the text "主獎", which is compared against each row's 號碼 column to pick which
    ''' rows count.
    ''' </summary>
    Private ReadOnly 主獎 As String = NameOf(主獎)

#Region "進行分析"

    ''' <summary>
    ''' Accumulates rather than resets: each credited item's sub-item 1 is parsed with CDec,
    ''' increased, and written back as text, so calling this twice without reloading the list
    ''' doubles the totals. Numbers double as item positions, e.g. winning number "07" becomes CInt
    ''' 7 and credits L2up.Items(7).
    ''' </summary>
    Sub LOAD2UP()
        PanelEx1.Text = "LOADING 上期號碼..."
        With data_local
            ' Holds the last row index, not a count; an empty table gives -1 and the loop body
            ' never runs.
            Dim colCount As Integer = .Tables(TABLE低頻號碼).Rows.Count - 1
            For i As Integer = 0 To colCount
                Dim n As String = CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼"))
                Dim t As String = ""
                Dim bonus2 As Decimal = 0
                Dim bonus3 As Decimal = 0
                ' A DBNull cell's ToString is empty, so a missing bonus amount stays 0 instead of
                ' failing the implicit Decimal conversion.
                If .Tables(TABLE低頻號碼).Rows(i)("獎金2").ToString <> "" Then
                    bonus2 = .Tables(TABLE低頻號碼).Rows(i)("獎金2")
                End If

                If .Tables(TABLE低頻號碼).Rows(i)("獎金3").ToString <> "" Then
                    bonus3 = .Tables(TABLE低頻號碼).Rows(i)("獎金3")
                End If

                ' Only two-character winning numbers are considered; a row with any other length
                ' contributes nothing.
                If .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Length = 2 Then

                    If .Tables(TABLE低頻號碼).Rows(i)("號碼").ToString = 主獎 Then

                        ' Rows marked 總合 credit only bonus2, and only to the number itself; the
                        ' reversed form and bonus3 are never applied to them.
                        If .Tables(TABLE低頻號碼).Rows(i)("星碼").ToString = "總合" Then
                            If IsNumeric(n) Then
                                L2up.Items(CInt(n)).SubItems(1).Text = CDec(L2up.Items(CInt(n)).SubItems(1).Text) + bonus2
                            End If
                        Else
                            ' The reversed number is prepared only when a 獎金3 exists and the text
                            ' has no 合, e.g. "37" with 獎金3 of 500 sets t to "73", which later
                            ' receives 500.
                            If .Tables(TABLE低頻號碼).Rows(i)("獎金3").ToString <> "" And _
                            .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.IndexOf("合") = -1 And _
                             .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.IndexOf("頭尾總合") = -1 Then
                                t = .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1) & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)
                            End If

                            ' Adds bonus2 to each of the ten fixed indexes listed below.
                            If .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString = "頭獎號碼" Then
                                Dim ar As New ArrayList
                                ar.Add("12")
                                ar.Add("13")
                                ar.Add("14")
                                ar.Add("15")
                                ar.Add("16")
                                ar.Add("17")
                                ar.Add("18")
                                ar.Add("19")
                                ar.Add("23")
                                ar.Add("24")
                                For iar As Integer = 0 To ar.Count - 1
                                    L2up.Items(CInt(ar(iar))).SubItems(1).Text = CDec(L2up.Items(CInt(ar(iar))).SubItems(1).Text) + bonus2
                                Next
                            ' Handles 合 in the first position, e.g. "合5": candidate keys join a
                            ' label with the second character, and only entries that IsNumeric
                            ' accepts are credited.
                            ElseIf .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.IndexOf("合") = 0 Then
                                Dim ar As New ArrayList
                                ar.Add("頭尾" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("婰尾" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(1))
                                For iar As Integer = 0 To ar.Count - 1
                                    If IsNumeric(ar(iar)) Then
                                        L2up.Items(CInt(ar(iar))).SubItems(1).Text = CDec(L2up.Items(CInt(ar(iar))).SubItems(1).Text) + bonus2
                                    End If
                                Next
                            ' Mirror of the previous branch for 合 in the second position, e.g.
                            ' "5合", building keys from the first character instead.
                            ElseIf .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.IndexOf("合") = 1 Then
                                Dim ar As New ArrayList
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭尾")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "婰尾")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                For iar As Integer = 0 To ar.Count - 1
                                    If IsNumeric(ar(iar)) Then
                                        L2up.Items(CInt(ar(iar))).SubItems(1).Text = CDec(L2up.Items(CInt(ar(iar))).SubItems(1).Text) + bonus2
                                    End If
                                Next
                            ElseIf .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.IndexOf("頭尾總合") <> -1 Then
                                Dim ar As New ArrayList
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭尾")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "婰尾")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")
                                ar.Add(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0) & "頭獎")

                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭尾" Then
                                    ar.Add("頭尾" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "婰尾" Then
                                    ar.Add("婰尾" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭獎" Then
                                    ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭獎" Then
                                    ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭獎" Then
                                    ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭獎" Then
                                    ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭獎" Then
                                    ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭獎" Then
                                    ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭獎" Then
                                    ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If
                                If CStr(.Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0)) <> "頭獎" Then
                                    ar.Add("頭獎" & .Tables(TABLE低頻號碼).Rows(i)("中獎號碼").ToString.Chars(0))
                                End If

                                For iar As Integer = 0 To ar.Count - 1
                                    L2up.Items(CInt(ar(iar))).SubItems(1).Text = CDec(L2up.Items(CInt(ar(iar))).SubItems(1).Text) + bonus2
                                Next
                            Else
                                ' Fallback for ordinary numbers; non-numeric text is skipped, so
                                ' such a value adds nothing instead of throwing in CInt.
                                If IsNumeric(n) Then
                                    ' CDec requires the existing sub-item text to be numeric, so
                                    ' the list must be filled with starting totals such as 0
                                    ' before this runs.
                                    L2up.Items(CInt(n)).SubItems(1).Text = CDec(L2up.Items(CInt(n)).SubItems(1).Text) + bonus2
                                End If
                            End If

                            ' Runs after whichever branch above was taken, so a plain number like
                            ' "37" credits bonus2 to item 37 and bonus3 to item 73, while "44"
                            ' credits item 44 with both amounts.
                            If t <> "" Then
                                If IsNumeric(t) Then
                                    L2up.Items(CInt(t)).SubItems(1).Text = CDec(L2up.Items(CInt(t)).SubItems(1).Text) + bonus3
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        End With
        ' Called once, after the loop, so it works on the final accumulated totals rather than on
        ' partial sums.
        Sort(L2up)
    End Sub

#End Region

End Class
