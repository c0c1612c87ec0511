' Totals each qualifying bet row's L2_Before amount from data_local's LottoBetTable into column 1
' of a list view, LrunUp or LrunDown, one method per list. Each pass visits every row, steps
' ProgressBarX1 once per row, and uses the row's number as the list item index.
Imports DevComponents.DotNetBar
Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each name equals the field name itself through NameOf.
    ''' </summary>
    Private ReadOnly L2_Before As String = NameOf(L2_Before)
    Private ReadOnly L2_Cut As String = NameOf(L2_Cut)
    Private ReadOnly L2_Num As String = NameOf(L2_Num)
    Private ReadOnly LottoBetTable As String = NameOf(LottoBetTable)

    Sub LoadRunUp()

        Dim i As Integer
        Dim sNumber, Type_play As String
        Dim price, winner As Decimal
        Dim data As DataSet

        PanelEx1.Text = "กำลังโหลดข้อมูลรายการเดินหน้า..."

        data = data_local
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = data.Tables(LottoBetTable).Rows.Count

        For i = 0 To data.Tables(LottoBetTable).Rows.Count - 1
            ProgressBarX1.Value += 1
            sNumber = data.Tables(LottoBetTable).Rows(i)(L2_Num)
            Type_play = ""
            price = 0 : winner = 0

            ' A blank or DBNull L2_Before becomes "" here, so that row adds 0.
            If data.Tables(LottoBetTable).Rows(i)(L2_Before).ToString <> "" Then price = data.Tables(LottoBetTable).Rows(i)(L2_Before)

            ' Single-character numbers and rows whose L2_Cut text is exactly "true" add nothing;
            ' only the remaining numeric values are totalled.
            If data.Tables(LottoBetTable).Rows(i)(L2_Num).ToString.Length = 1 Then
            ElseIf data.Tables(LottoBetTable).Rows(i)(L2_Cut).ToString = "true" Then
            ElseIf IsNumeric(sNumber) Then
                ' The number picks the item: "07" becomes CInt 7, so item 7 gains the price.
                ' LrunUp must already hold that item, with numeric text in subitem 1.
                LrunUp.Items(CInt(sNumber)).SubItems(1).Text = CDec(LrunUp.Items(CInt(sNumber)).SubItems(1).Text) + price
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same pass as LoadRunUp, totalling into LrunDown instead.
    ''' </summary>
    Sub LoadRunDown()

        Dim i As Integer
        Dim sNumber, Type_play As String
        Dim price, winner As Decimal
        Dim data As DataSet

        PanelEx1.Text = "กำลังโหลดข้อมูลรายการเดินหลัง..."

        data = data_local
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = data.Tables(LottoBetTable).Rows.Count

        For i = 0 To data.Tables(LottoBetTable).Rows.Count - 1
            ProgressBarX1.Value += 1
            sNumber = data.Tables(LottoBetTable).Rows(i)(L2_Num)
            Type_play = ""
            price = 0 : winner = 0

            If data.Tables(LottoBetTable).Rows(i)(L2_Before).ToString <> "" Then price = data.Tables(LottoBetTable).Rows(i)(L2_Before)

            If data.Tables(LottoBetTable).Rows(i)(L2_Num).ToString.Length = 1 Then
            ElseIf data.Tables(LottoBetTable).Rows(i)(L2_Cut).ToString = "true" Then
            ElseIf IsNumeric(sNumber) Then
                ' LrunDown needs the same items and numeric subitem 1 text.
                LrunDown.Items(CInt(sNumber)).SubItems(1).Text = CDec(LrunDown.Items(CInt(sNumber)).SubItems(1).Text) + price
            End If

        Next


    End Sub

End Class
