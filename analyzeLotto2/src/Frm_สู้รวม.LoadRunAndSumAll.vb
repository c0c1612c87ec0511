' Adds the rates from the shared tb_result_rate table onto per-number rows of the run-top and
' run-bottom list views, and totals the second column of eight list views into summary text boxes.
' LoadRunUp and LoadRunDown share one pattern: each row's rate is added to whatever the matching
' list item already shows. Those items must therefore start with numeric text, and a second call
' adds the same rates again. SumALL reads LrunUp and LrunDown among its lists, so its run totals
' include the loaded rates only when the load methods have run first. Each of the three methods
' retitles PanelEx1 to show which view is active.
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rows are matched to list items by position: the numeric res_type is used directly as the
    ''' item index, so res_type "07" adds its rate to LrunUp item 7. Sort runs once, after every row
    ''' has been added.
    ''' </summary>
    Sub LoadRunUp()
        PanelEx1.Text = "เด็ด สู้บน"
        With LottoModule.data_local
            For i As Integer = 0 To .Tables("tb_result_rate").Rows.Count - 1
                Dim ch As String = .Tables("tb_result_rate").Rows(i).Item("res_type")

                Dim ch2 As String = ""
                Dim rate As Decimal = 0
                Dim total As Decimal = 0

                ' A blank rate, whether empty text or DBNull (whose ToString is empty), leaves
                ' rate at 0, so that row adds nothing to its item.
                If .Tables("tb_result_rate").Rows(i).Item("rate").ToString <> "" Then
                    rate = .Tables("tb_result_rate").Rows(i).Item("rate")
                End If

                ' Single-character result types are skipped, so only codes of two or more
                ' characters can reach a list item.
                If .Tables("tb_result_rate").Rows(i).Item("res_type").ToString.Length = 1 Then Continue For

                ' Rows whose name equals the module's keepRatewin_T setting are left out of the
                ' top total entirely.
                If .Tables("tb_result_rate").Rows(i).Item("res_name").ToString = LottoModule.keepRatewin_T Then Continue For  'ถ้าอัตรา
                ' Non-numeric codes are ignored. Numeric ones are converted with CInt, so a code
                ' of "12" indexes item 12 and must not exceed the list's last index.
                If (IsNumeric(ch)) Then

                    ' The cell's current text is parsed with CDec and the rate is added to it. For
                    ' example, a cell of "150" plus a rate of 25.5 becomes "175.5". A non-numeric
                    ' cell makes CDec throw.
                    LrunUp.Items.Item(CInt(ch)).SubItems(1).Text = (CDec(LrunUp.Items.Item(CInt(ch)).SubItems(1).Text) + rate)
                End If
            Next
            Sort(LrunUp)
        End With
    End Sub

    ''' <summary>
    ''' Works the same way as LoadRunUp but fills LrunDown, and excludes rows named by keepRatewin_B
    ''' instead of keepRatewin_T.
    ''' </summary>
    Sub LoadRunDown()
        PanelEx1.Text = "เด็ด สู้ล่าง"
        With LottoModule.data_local
            For i As Integer = 0 To .Tables("tb_result_rate").Rows.Count - 1
                Dim ch As String = .Tables("tb_result_rate").Rows(i).Item("res_type")

                Dim ch2 As String = ""
                Dim rate As Decimal = 0
                Dim total As Decimal = 0

                If .Tables("tb_result_rate").Rows(i).Item("rate").ToString <> "" Then
                    rate = .Tables("tb_result_rate").Rows(i).Item("rate")
                End If
                ' As in the top version, one-character result types never reach a list item.
                If .Tables("tb_result_rate").Rows(i).Item("res_type").ToString.Length = 1 Then Continue For

                If .Tables("tb_result_rate").Rows(i).Item("res_name").ToString = LottoModule.keepRatewin_B Then Continue For 'ถ้าอัตรา

                If (IsNumeric(ch)) Then

                    LrunDown.Items.Item(CInt(ch)).SubItems(1).Text = (CDec(LrunDown.Items.Item(CInt(ch)).SubItems(1).Text) + rate)
                End If
            Next
            ' The bottom list is sorted only after all rates are added, matching LoadRunUp.
            Sort(LrunDown)
        End With
    End Sub

    ''' <summary>
    ''' Each list contributes only items whose first column is non-empty. Their second column is
    ''' converted with CInt and summed into one Decimal per list, so a named row with a blank or
    ''' non-numeric second column throws.
    ''' </summary>
    Sub SumALL()
        PanelEx1.Text = "เด็ด สรุป"
        Dim sumRunDown, sum3Down, sum3Up, sum2Tod, sum2Down, sum2Up, sum3Tod, sumRunUp As Decimal
        Dim price_set As Decimal


        For i As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(0).Text <> "" Then
                ' CInt rounds each value to the nearest integer, with halves going to even: 12.5
                ' adds 12 and 13.5 adds 14. Any fractional rate is therefore rounded per item
                ' before it is summed.
                sum2Up += CInt(L2up.Items(i).SubItems(1).Text)
                price_set = CDec(Keep2Up.Text)
                For ii As Integer = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_amount") = "10" Then
                        If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_type_name") & " บน" = L2up.Items(i).SubItems(0).Text Then
                            price_set = LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_price")
                            Exit For
                        End If
                    End If
                Next


            End If
        Next
        ' The bottom two-digit list follows the same rule as L2up: skip unnamed rows and add the
        ' rounded second column.
        For i As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(0).Text <> "" Then
                sum2Down += CInt(L2down.Items(i).SubItems(1).Text)
                price_set = CDec(Keep2Down.Text)
                For ii As Integer = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_amount") = "10" Then
                        If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_type_name") & " ล่าง" = L2down.Items(i).SubItems(0).Text Then
                            price_set = LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_price")
                            Exit For
                        End If
                    End If
                Next

            End If
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(0).Text <> "" Then
                sum3Up += CInt(L3up.Items(i).SubItems(1).Text)
                price_set = CDec(Keep3Up.Text)


                For ii As Integer = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_amount") = "10" Then
                        If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_type_name") & " บน" = L3up.Items(i).SubItems(0).Text Then
                            price_set = LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_price")
                            Exit For
                        End If
                    End If
                Next

            End If
        Next
        For i As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(0).Text <> "" Then
                sum3Down += CInt(L3down.Items(i).SubItems(1).Text)
                price_set = CDec(Keep3Down.Text)

                For ii As Integer = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_amount") = "10" Then
                        If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_type_name") & " ล่าง" = L3down.Items(i).SubItems(0).Text Then
                            price_set = LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_price")
                            Exit For
                        End If
                    End If
                Next


            End If
        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(0).Text <> "" Then
                sum2Tod += CInt(L2tod.Items(i).SubItems(1).Text)
                price_set = CDec(Keep2tod.Text)

                For ii As Integer = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_amount") = "10" Then
                        If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_type_name") & " โต๊ด" = L2tod.Items(i).SubItems(0).Text Then
                            price_set = LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_price")
                            Exit For
                        End If
                    End If
                Next


            End If
        Next
        For i As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(0).Text <> "" Then
                sum3Tod += CInt(L3tod.Items(i).SubItems(1).Text)
                price_set = CDec(Keep3tod.Text)


                For ii As Integer = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_amount") = "10" Then
                        If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_type_name") & " โต๊ด" = L3tod.Items(i).SubItems(0).Text Then
                            price_set = LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_price")
                            Exit For
                        End If
                    End If
                Next

            End If
        Next
        ' LrunUp and LrunDown hold the values added by LoadRunUp and LoadRunDown. Their totals
        ' include those rates only after the load methods have run.
        For i As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(0).Text <> "" Then
                sumRunUp += CInt(LrunUp.Items(i).SubItems(1).Text)
                price_set = CDec(KeepRunUp.Text)


                For ii As Integer = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_amount") = "10" Then
                        If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_type_name") & " บน" = LrunUp.Items(i).SubItems(0).Text Then
                            price_set = LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_price")
                            Exit For
                        End If
                    End If
                Next

            End If
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(0).Text <> "" Then
                sumRunDown += CInt(LrunDown.Items(i).SubItems(1).Text)
                price_set = CDec(KeepRunDown.Text)


                For ii As Integer = 0 To LottoModule.data_local.DataKEEP2.Rows.Count - 1
                    If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_amount") = "10" Then
                        If LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_type_name") & " ล่าง" = LrunDown.Items(i).SubItems(0).Text Then
                            price_set = LottoModule.data_local.DataKEEP2.Rows(ii).Item("ke_price")
                            Exit For
                        End If
                    End If
                Next

            End If
        Next
        ' Totals are written back through implicit Decimal-to-String conversion, so a total of 340
        ' shows as "340". A list with no named rows shows "0".
        T2Up.Text = sum2Up
        T2Down.Text = sum2Down
        T3Up.Text = sum3Up
        T3Down.Text = sum3Down
        T2tod.Text = sum2Tod
        T3tod.Text = sum3Tod
        TrunUp.Text = sumRunUp
        TrunDown.Text = sumRunDown
    End Sub

End Class
