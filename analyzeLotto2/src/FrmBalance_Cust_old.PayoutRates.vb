' Loads a customer's payout rates into the form's ten rate text boxes and rebuilds the WIN_ALL
' list of rate-and-tag strings. setArry takes its rates from one of three places: the customer's
' own row in win_price; failing that, the first row of win_price_main when the PRICE box on
' FrmSettingsLaos2 is empty; otherwise, the values typed on FrmSettingsLaos2. Each non-zero rate
' becomes an entry made of the rate as a whole number followed by a fixed tag, and the list is
' then sorted and reversed. The settings-form path also fills ราคา and ส่วนลด and then empties the
' settings boxes, so those typed values serve one call only.
Imports System

Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid


Partial Public Class FrmBalance_Cust_old
    Inherits Office2007Form

    ''' <summary>
    ''' Rebuilds WIN_ALL and refreshes the rate boxes on each call. CUST_ID must already hold the
    ''' wanted customer. In both database paths, columns 12 through 21 of the first row are read as
    ''' the ten rates in a fixed order.
    ''' </summary>
    Sub setArry()
        Dim sqlquery As String

        ' Every branch below only appends, so clearing first keeps entries from an earlier
        ' customer or call out of the new list.
        WIN_ALL.Clear()

        '*** ค้นหาพิกัดราคา
        sqlquery = "SELECT * FROM win_price where CUST_ID = '" & Replace(Replace(CStr(CUST_ID), "\", "\\"), "'", "''") & "'"
        ' The customer id is placed inside the SQL text after doubling backslashes and single
        ' quotes, so an id containing either character still forms a well-formed string literal.
        Dim ds As DataSet = connect(sqlquery)
        ' Any matching row means the customer has its own rates, and only the first row is used if
        ' there are several.
        If ds.Tables(0).Rows.Count <> 0 Then
            ' A zero rate adds no entry, so a bet type with no payout is absent from WIN_ALL.
            ' Format with "0" writes the rate with no decimals; for example, a column value of 750
            ' followed by the tag -3 gives the entry 750-3.
            If CType(ds.Tables(0).Rows(0).Item(12), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(12), Decimal), "0") + ("-3"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(13), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(13), Decimal), "0") + ("-3T"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(14), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(14), Decimal), "0") + ("3-"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(15), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(15), Decimal), "0") + ("3T-"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(16), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(16), Decimal), "0") + ("2-"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(17), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(17), Decimal), "0") + ("-2"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(18), Decimal) <> 0 Then
                ' This tag is the same one used for column 15, so two entries may carry the same
                ' tag and differ only in their number.
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(18), Decimal), "0") + ("3T-"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(19), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(19), Decimal), "0") + ("2--"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(20), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(20), Decimal), "0") + ("2---"))
            End If
            If CType(ds.Tables(0).Rows(0).Item(21), Decimal) <> 0 Then
                WIN_ALL.Add(Format(CType(ds.Tables(0).Rows(0).Item(21), Decimal), "0") + ("2----"))
            End If

            ' Sort followed by Reverse leaves the entries in descending order under the list's
            ' default comparison of these strings.
            WIN_ALL.Sort()
            WIN_ALL.Reverse()

            ' The boxes show every rate, zero included, with two decimals, so 750 shows as 750.00.
            PRICE_4ตรง.Text = Format(CType(ds.Tables(0).Rows(0).Item(12), Decimal), "0.00")
            PRICE_4โต๊ด.Text = Format(CType(ds.Tables(0).Rows(0).Item(13), Decimal), "0.00")
            PRICE_3หลัง.Text = Format(CType(ds.Tables(0).Rows(0).Item(14), Decimal), "0.00")
            PRICE_3หน้า.Text = Format(CType(ds.Tables(0).Rows(0).Item(15), Decimal), "0.00")
            PRICE_3โต๊ด.Text = Format(CType(ds.Tables(0).Rows(0).Item(16), Decimal), "0.00")
            PRICE_2หน้า.Text = Format(CType(ds.Tables(0).Rows(0).Item(17), Decimal), "0.00")
            PRICE_2หลัง.Text = Format(CType(ds.Tables(0).Rows(0).Item(18), Decimal), "0.00")
            PRICE_3โต๊ดหน้า.Text = Format(CType(ds.Tables(0).Rows(0).Item(19), Decimal), "0.00")
            PRICE_2หน้ากลับ.Text = Format(CType(ds.Tables(0).Rows(0).Item(20), Decimal), "0.00")
            PRICE_2หลังกลับ.Text = Format(CType(ds.Tables(0).Rows(0).Item(21), Decimal), "0.00")
        Else
            ' With no customer row, an empty PRICE box on the settings form selects the shared
            ' rates in win_price_main; otherwise the values typed on that form are used.
            If FrmSettingsLaos2.PRICE.Text = "" Then
                ' The code reads Rows(0) directly, so win_price_main is expected to hold at least
                ' one row, and only that first row is used.
                Dim ds2 As DataSet = connect("SELECT * FROM win_price_main")
                ' Uses the same column-to-tag mapping and zero check as the customer branch, so
                ' both sources produce entries in the same form.
                If CType(ds2.Tables(0).Rows(0).Item(12), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(12), Decimal), "0") + ("-3"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(13), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(13), Decimal), "0") + ("-3T"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(14), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(14), Decimal), "0") + ("3-"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(15), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(15), Decimal), "0") + ("3T-"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(16), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(16), Decimal), "0") + ("2-"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(17), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(17), Decimal), "0") + ("-2"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(18), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(18), Decimal), "0") + ("3T-"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(19), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(19), Decimal), "0") + ("2--"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(20), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(20), Decimal), "0") + ("2---"))
                End If
                If CType(ds2.Tables(0).Rows(0).Item(21), Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(ds2.Tables(0).Rows(0).Item(21), Decimal), "0") + ("2----"))
                End If

                ' Sorted and reversed the same way as in the customer branch.
                WIN_ALL.Sort()
                WIN_ALL.Reverse()


                PRICE_4ตรง.Text = Format(CType(ds2.Tables(0).Rows(0).Item(12), Decimal), "0.00")
                PRICE_4โต๊ด.Text = Format(CType(ds2.Tables(0).Rows(0).Item(13), Decimal), "0.00")
                ' Here the 3หลัง box takes column 15 and the 3หน้า box takes column 14, the
                ' opposite pairing from the customer branch.
                PRICE_3หลัง.Text = Format(CType(ds2.Tables(0).Rows(0).Item(15), Decimal), "0.00")
                PRICE_3หน้า.Text = Format(CType(ds2.Tables(0).Rows(0).Item(14), Decimal), "0.00")
                PRICE_3โต๊ด.Text = Format(CType(ds2.Tables(0).Rows(0).Item(16), Decimal), "0.00")
                PRICE_2หน้า.Text = Format(CType(ds2.Tables(0).Rows(0).Item(17), Decimal), "0.00")
                PRICE_2หลัง.Text = Format(CType(ds2.Tables(0).Rows(0).Item(18), Decimal), "0.00")
                PRICE_3โต๊ดหน้า.Text = Format(CType(ds2.Tables(0).Rows(0).Item(19), Decimal), "0.00")
                PRICE_2หน้ากลับ.Text = Format(CType(ds2.Tables(0).Rows(0).Item(20), Decimal), "0.00")
                PRICE_2หลังกลับ.Text = Format(CType(ds2.Tables(0).Rows(0).Item(21), Decimal), "0.00")
            Else
                ราคา.Text = FrmSettingsLaos2.PRICE.Text
                ส่วนลด.Text = FrmSettingsLaos2.PER.Text

                ' The settings form's texts are copied as typed, without the two-decimal
                ' formatting that the database paths apply.
                PRICE_4ตรง.Text = FrmSettingsLaos2.PRICE_4_FRONT.Text
                PRICE_4โต๊ด.Text = FrmSettingsLaos2.PRICE_4_TOD.Text
                PRICE_3หน้า.Text = FrmSettingsLaos2.PRICE_3_FRONT.Text
                PRICE_3หลัง.Text = FrmSettingsLaos2.PRICE_3_BACK.Text
                PRICE_3โต๊ด.Text = FrmSettingsLaos2.PRICE_3_TOD.Text
                PRICE_2หน้า.Text = FrmSettingsLaos2.PRICE_2_FRONT.Text
                PRICE_2หลัง.Text = FrmSettingsLaos2.PRICE_2_BACK.Text
                PRICE_3โต๊ดหน้า.Text = FrmSettingsLaos2.PRICE_3_TOD_F.Text
                PRICE_2หน้ากลับ.Text = FrmSettingsLaos2.PRICE_2_KAB_F.Text
                PRICE_2หลังกลับ.Text = FrmSettingsLaos2.PRICE_2_KAB_B.Text

                Dim ds3 As DataSet = connect("SELECT * FROM win_price_main")

                ' Each of the ten settings boxes must hold text that converts to Decimal, because
                ' CType is applied to it directly. The tags follow the database column order, with
                ' PRICE_3_FRONT taking 3- and PRICE_3_BACK taking 3T-.
                If CType(FrmSettingsLaos2.PRICE_4_FRONT.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_4_FRONT.Text, Decimal), "0") + ("-3"))
                End If
                If CType(FrmSettingsLaos2.PRICE_4_TOD.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_4_TOD.Text, Decimal), "0") + ("-3T"))
                End If
                If CType(FrmSettingsLaos2.PRICE_3_FRONT.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_3_FRONT.Text, Decimal), "0") + ("3-"))
                End If
                If CType(FrmSettingsLaos2.PRICE_3_BACK.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_3_BACK.Text, Decimal), "0") + ("3T-"))
                End If
                If CType(FrmSettingsLaos2.PRICE_3_TOD.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_3_TOD.Text, Decimal), "0") + ("2-"))
                End If
                If CType(FrmSettingsLaos2.PRICE_2_FRONT.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_2_FRONT.Text, Decimal), "0") + ("-2"))
                End If
                If CType(FrmSettingsLaos2.PRICE_2_BACK.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_2_BACK.Text, Decimal), "0") + ("3T-"))
                End If
                If CType(FrmSettingsLaos2.PRICE_3_TOD_F.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_3_TOD_F.Text, Decimal), "0") + ("2--"))
                End If
                If CType(FrmSettingsLaos2.PRICE_2_KAB_F.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_2_KAB_F.Text, Decimal), "0") + ("2---"))
                End If
                If CType(FrmSettingsLaos2.PRICE_2_KAB_B.Text, Decimal) <> 0 Then
                    WIN_ALL.Add(Format(CType(FrmSettingsLaos2.PRICE_2_KAB_B.Text, Decimal), "0") + ("2----"))
                End If

                ' Sorted and reversed as in the other two branches, giving the same descending
                ' order.
                WIN_ALL.Sort()
                WIN_ALL.Reverse()

                ' Emptying the settings boxes after use means the next call without a customer row
                ' finds PRICE empty and falls back to win_price_main, so typed values apply to a
                ' single load.
                FrmSettingsLaos2.PRICE.Text = ""
                FrmSettingsLaos2.PER.Text = ""

                FrmSettingsLaos2.PRICE_4_FRONT.Text = ""
                FrmSettingsLaos2.PRICE_4_TOD.Text = ""
                FrmSettingsLaos2.PRICE_3_FRONT.Text = ""
                FrmSettingsLaos2.PRICE_3_BACK.Text = ""
                FrmSettingsLaos2.PRICE_3_TOD.Text = ""
                FrmSettingsLaos2.PRICE_2_FRONT.Text = ""
                FrmSettingsLaos2.PRICE_2_BACK.Text = ""
                FrmSettingsLaos2.PRICE_3_TOD_F.Text = ""
                FrmSettingsLaos2.PRICE_2_KAB_F.Text = ""
                FrmSettingsLaos2.PRICE_2_KAB_B.Text = ""
            End If

        End If

    End Sub

End Class
