' Two routines total the "third" column of data_local's lotto_main table into list views:
' LoadRunUp fills LrunUp from rows marked "รวม", and LoadRunDown fills LrunDown from rows marked
' "ซ้ำ". Each qualifying row adds its third value to the list item whose index is the row's date.
' The list is then sorted. Neither routine adds items, so each list must already hold items with
' numeric text in their second column.
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub LoadRunUp()

        PanelEx1.Text = "20 อันดับเลขมาแรง 3 ตัว ณ ปัจจุบัน"

        With data_local
            Dim i As Integer
            Dim n, xtext As String
            Dim xnum, xdigit As Decimal
            For i = 0 To .Tables("lotto_main").Rows.Count - 1

                n = .Tables("lotto_main").Rows(i).Item("date")

                xtext = ""
                xnum = 0
                xdigit = 0
                ' An empty third value leaves xnum at 0, so a matching row adds nothing.
                If .Tables("lotto_main").Rows(i).Item("third").ToString <> "" Then
                    xnum = .Tables("lotto_main").Rows(i).Item("third")

                End If

                ' Only one-character dates pass; with the IsNumeric check below, the index is
                ' limited to 0 through 9, e.g. date "7" adds to item 7.
                If .Tables("lotto_main").Rows(i).Item("date").ToString.Length <> 1 Then
                    Continue For
                End If

                If .Tables("lotto_main").Rows(i).Item("mynumber").ToString <> "รวม" Then
                    Continue For
                End If

                If IsNumeric(n) Then
                    LrunUp.Items(CInt(n)).SubItems(1).Text = CDec(LrunUp.Items(CInt(n)).SubItems(1).Text) + xnum

                End If

            Next
            ' Sort runs even when no row matched.
            Sort(LrunUp)
        End With
    End Sub
    Sub LoadRunDown()

        PanelEx1.Text = "20 อันดับเลขตกซ้ำ 3 ตัว ณ ปัจจุบัน"

        With data_local

            Dim i As Integer
            Dim n, xtext As String
            Dim xnum, xdigit As Decimal
            For i = 0 To .Tables("lotto_main").Rows.Count - 1

                n = .Tables("lotto_main").Rows(i).Item("date")

                xtext = ""
                xnum = 0
                xdigit = 0
                If .Tables("lotto_main").Rows(i).Item("third").ToString <> "" Then
                    xnum = .Tables("lotto_main").Rows(i).Item("third")

                End If

                If .Tables("lotto_main").Rows(i).Item("date").ToString.Length <> 1 Then
                    Continue For
                End If

                If .Tables("lotto_main").Rows(i).Item("mynumber").ToString <> "ซ้ำ" Then
                    Continue For
                End If

                If IsNumeric(n) Then
                    ' CDec fails here if the item's existing text is not numeric.
                    LrunDown.Items(CInt(n)).SubItems(1).Text = CDec(LrunDown.Items(CInt(n)).SubItems(1).Text) + xnum

                End If

            Next
            Sort(LrunDown)
        End With
    End Sub

End Class
