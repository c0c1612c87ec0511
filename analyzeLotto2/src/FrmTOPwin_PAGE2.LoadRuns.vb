' Adds up the BH amounts from the rows of table "D" in data_local into two list views, then sorts
' each one: LoadRunUp takes rows whose g is "BB" and LoadRunDown takes "BN". Each row's numeric
' LOT is used as the item index, so items must already exist there with numeric text in their
' second column.
Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LoadRunUp()
        PanelEx1.Text = "กำลังขึ้น"

        With data_local
            For i As Integer = 0 To .Tables("D").Rows.Count - 1

                Dim g As String = .Tables("D").Rows(i).Item("LOT")
                Dim aSTR As String = ""
                Dim bINT As Decimal = 0 'BH
                Dim [cINT] As Decimal = 0

                ' A blank BH counts as zero. Any other value must convert to Decimal.
                If .Tables("D").Rows(i).Item("BH").ToString <> "" Then
                    bINT = .Tables("D").Rows(i).Item("BH")
                End If

                ' Single-character LOT values are skipped.
                If .Tables("D").Rows(i).Item("LOT").ToString.Length = 1 Then Continue For

                If .Tables("D").Rows(i).Item("g").ToString <> "BB" Then Continue For

                If IsNumeric(g) Then
                    ' Repeated lots accumulate, e.g. item 12 showing 100 plus a BH of 50 becomes
                    ' 150.
                    LrunUp.Items(CInt(g)).SubItems(1).Text = CDec(LrunUp.Items(CInt(g)).SubItems(1).Text) + bINT
                End If

            Next
        End With
        Sort(LrunUp)
    End Sub

    Public Sub LoadRunDown()
        PanelEx1.Text = "กำลังลง"

        With data_local
            For i As Integer = 0 To .Tables("D").Rows.Count - 1

                Dim g As String = .Tables("D").Rows(i).Item("LOT")
                Dim aSTR As String = ""
                Dim bINT As Decimal = 0 'BH
                Dim [cINT] As Decimal = 0

                If .Tables("D").Rows(i).Item("BH").ToString <> "" Then
                    bINT = .Tables("D").Rows(i).Item("BH")
                End If

                If .Tables("D").Rows(i).Item("LOT").ToString.Length = 1 Then Continue For

                ' This is the same pass as LoadRunUp, but it takes "BN" rows.
                If .Tables("D").Rows(i).Item("g").ToString <> "BN" Then Continue For

                If IsNumeric(g) Then
                    LrunDown.Items(CInt(g)).SubItems(1).Text = CDec(LrunDown.Items(CInt(g)).SubItems(1).Text) + bINT
                End If

            Next
        End With
        Sort(LrunDown)
    End Sub

End Class
