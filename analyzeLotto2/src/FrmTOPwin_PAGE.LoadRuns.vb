' Sums the up and down amounts from data_local's game table into column two of two list views,
' then sorts each list. Values add onto what the column already holds, so a repeated call without
' resetting doubles the totals.
Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LoadRunUp()
        PanelEx1.Text = "สรุป หน้าพิเศษ ऽระบบบิน บน"

        With data_local
            Dim Ti As String
            Dim G1 As String
            For it As Integer = 0 To .Tables("game").Rows.Count - 1

                Ti = .Tables("game").Rows(it)("id")

                G1 = ""
                Dim D1 As Decimal = 0
                Dim W1 As Decimal = 0
                If .Tables("game").Rows(it)("up").ToString <> "" Then D1 = .Tables("game").Rows(it)("up")
                ' Only one-character, numeric ids at the fixed levels value are added; other rows
                ' fall into the empty branches.
                If .Tables("game").Rows(it)("id").ToString.Length <> 1 Then

                ElseIf .Tables("game").Rows(it)("levels").ToString <> "2ตัว" Then


                ElseIf IsNumeric(Ti) = True Then

                    ' The id digit is the item index: id 3 adds D1 to item 3, so that item must
                    ' exist with numeric text.
                    LrunUp.Items(CInt(Ti)).SubItems(1).Text = CDec(LrunUp.Items(CInt(Ti)).SubItems(1).Text) + D1
                End If

            Next

            Sort(LrunUp)
        End With
    End Sub

    Public Sub LoadRunDown()
        PanelEx1.Text = "สรุป หน้าพิเศษ ऽระบบบิน ล่าง"


        With data_local
            Dim Ti As String
            Dim G1 As String
            For it As Integer = 0 To .Tables("game").Rows.Count - 1

                Ti = .Tables("game").Rows(it)("id")

                G1 = ""
                Dim D1 As Decimal = 0
                Dim W1 As Decimal = 0
                ' Blank down cells count as zero.
                If .Tables("game").Rows(it)("down").ToString <> "" Then D1 = .Tables("game").Rows(it)("down")
                If .Tables("game").Rows(it)("id").ToString.Length <> 1 Then

                ElseIf .Tables("game").Rows(it)("levels").ToString <> "2ตัว" Then


                ElseIf IsNumeric(Ti) = True Then

                    LrunDown.Items(CInt(Ti)).SubItems(1).Text = CDec(LrunDown.Items(CInt(Ti)).SubItems(1).Text) + D1

                End If

            Next

            ' Sorting happens once, after every row is summed.
            Sort(LrunDown)
        End With
    End Sub
End Class
