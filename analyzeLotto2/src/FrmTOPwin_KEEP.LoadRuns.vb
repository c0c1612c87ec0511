' Sums each numbered row's "wsH" amount from the first table of data_local into list rows, so
' every number carries a running total, then sorts the list. LoadRunUp skips rows whose qType is
' "ลง" and fills LrunUp; LoadRunDown skips "ขึ้น" and fills LrunDown.
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LoadRunUp()
        PanelEx1.Text = "รวมตัวเลขขึ้น"
        With data_local
            For i As Integer = 0 To .Tables(0).Rows.Count - 1
                Dim Num As String = .Tables(0).Rows(i)("qNum")
                Dim No As String = ""
                Dim temp1 As Decimal = 0
                Dim temp2 As Decimal = 0

                ' A blank wsH leaves temp1 at 0, so that row adds nothing.
                If .Tables(0).Rows(i)("wsH").ToString <> "" Then temp1 = .Tables(0).Rows(i)("wsH")
                ' One-character numbers are skipped, so only numbers of two or more characters are
                ' totalled.
                If .Tables(0).Rows(i)("qNum").ToString.Length = 1 Then Continue For
                If .Tables(0).Rows(i)("qType").ToString = "ลง" Then Continue For
                If IsNumeric(Num) Then
                    ' The item index is the number's value, so "07" adds to item 7; column 1 is
                    ' parsed back to Decimal before adding.
                    LrunUp.Items.Item(CInt(Num)).SubItems.Item(1).Text = CDec(LrunUp.Items.Item(CInt(Num)).SubItems.Item(1).Text) + temp1
                End If

            Next
            Sort(LrunUp)
        End With

    End Sub
    Public Sub LoadRunDown()
        PanelEx1.Text = "รวมตัวเลขลง"
        With data_local
            For i As Integer = 0 To .Tables(0).Rows.Count - 1
                Dim Num As String = .Tables(0).Rows(i)("qNum")
                Dim No As String = ""
                Dim temp1 As Decimal = 0
                Dim temp2 As Decimal = 0

                If .Tables(0).Rows(i)("wsH").ToString <> "" Then temp1 = .Tables(0).Rows(i)("wsH")

                If .Tables(0).Rows(i)("qNum").ToString.Length = 1 Then Continue For
                ' This mirrors LoadRunUp, excluding the opposite qType.
                If .Tables(0).Rows(i)("qType").ToString = "ขึ้น" Then Continue For

                If IsNumeric(Num) Then
                    LrunDown.Items.Item(CInt(Num)).SubItems.Item(1).Text = CDec(LrunDown.Items.Item(CInt(Num)).SubItems.Item(1).Text) + temp1
                End If

            Next
            Sort(LrunDown)
        End With

    End Sub
End Class
