' Fills this customer balance form's payout-rate text boxes and the WIN_ALL list of rate labels,
' taking the rates from one of three sources. setArry first looks for the customer's own row in
' mas_cust. If there is none, it uses the values typed into FrmSettingsLaos2 when that form's
' PRICE box is non-empty, and otherwise the first row of config_laos. Each non-zero rate becomes a
' zero-padded "rate-label" string in WIN_ALL, and the list is then sorted so the highest rate
' comes first. Values taken from FrmSettingsLaos2 are used once: that form's boxes are emptied
' afterwards, so the next call falls back to the database.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Rebuilds WIN_ALL from scratch on every call. CUST_ID must be set before the call, since it
    ''' is concatenated into the WHERE clause of the customer query.
    ''' </summary>
    Public Sub setArry()
        ' Clearing first keeps entries left by an earlier customer or an earlier call out of the
        ' list.
        WIN_ALL.Clear()

        Dim DS_CUST_PER = LottoModule.connect("SELECT * FROM mas_cust WHERE cust_id=" & Me.CUST_ID)
        ' Only the first matching row is read, and with no row the method falls back to the shared
        ' settings. Every rate column read below must hold a number, because CDec raises on DBNull
        ' or non-numeric values.
        If DS_CUST_PER.Tables(0).Rows.Count <> 0 Then
            '======4ตัว=========================
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_4")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_4")), "0000") & "-ตรง")
            ' A rate is added only when it is non-zero. The "0000" format pads it to four digits
            ' so that text order matches numeric order: 900 gives "0900-" plus its label, and 90
            ' gives "0090-" plus its label.
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_4_TOD")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_4_TOD")), "0000") & "-โต๊ด")

            '========3ตัว=========================
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_F")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_F")), "0000") & "-หน้า")
            ' The 3-digit and 2-digit front and back entries use the same label text, so those
            ' entries differ only in their rate digits.
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_B")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_B")), "0000") & "-หลัง")
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_TOD")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_TOD")), "0000") & "-โต๊ด")

            '========2ตัว=========================
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_FRONT")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_FRONT")), "0000") & "-หน้า")
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_BACK")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_BACK")), "0000") & "-หลัง")

            ' ===กลับ
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_TOD_F")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_TOD_F")), "0000") & "-โต๊ดหน้า")
            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_KAB_F")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_KAB_F")), "0000") & "-หน้ากลับ")

            If CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_KAB_B")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_KAB_B")), "0000") & "-หลังกลับ")

            ' An ascending sort of the padded strings followed by Reverse puts the highest rate
            ' first, so "0900-…" comes before "0090-…". This matches numeric order only while a
            ' rate fits in four digits, and a tie on rate is ordered by the label text.
            WIN_ALL.Sort()
            WIN_ALL.Reverse()


            ' The boxes are filled for every rate, zero included, unlike WIN_ALL, which skips
            ' zeros. Format "0" shows the rate as a whole number, and removing "-" drops a minus
            ' sign, so -5 shows as 5.
            PRICE_4ตรง.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_4")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            PRICE_4โต๊ด.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_4_TOD")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            PRICE_3หน้า.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_F")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            PRICE_3หลัง.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_B")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            PRICE_3โต๊ด.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_3_TOD")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            PRICE_2หน้า.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_FRONT")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            PRICE_2หลัง.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_BACK")), "0").Replace("-", "").Replace("ตัวเดียว", "")

            ' PRICE_3โต๊ดหน้า is filled from the PRICE_2_TOD_F column here, while the config_laos
            ' branch fills it from PRICE_3_TOD_F.
            PRICE_3โต๊ดหน้า.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_TOD_F")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            PRICE_2หน้ากลับ.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_KAB_F")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            PRICE_2หลังกลับ.Text = Format(CDec(DS_CUST_PER.Tables(0).Rows(0)("PRICE_2_KAB_B")), "0").Replace("-", "").Replace("ตัวเดียว", "")
        Else
            ' An empty PRICE box on FrmSettingsLaos2 means no typed values are waiting there, so
            ' the defaults in config_laos are used instead.
            If FrmSettingsLaos2.PRICE.Text = "" Then
                Dim DS_PER As DataSet
                ' Only the first row of config_laos is read, so the table needs at least one row
                ' or Rows(0) raises. Its column names differ from mas_cust (PRICE_4_FRONT,
                ' PRICE_3_FRONT, PRICE_3_BACK, PRICE_3_TOD_F), so this branch repeats the same
                ' steps using those names.
                DS_PER = LottoModule.connect("SELECT * FROM config_laos")
                '======4ตัว=========================
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_4_FRONT")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_4_FRONT")), "0000") & "-ตรง")
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_4_TOD")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_4_TOD")), "0000") & "-โต๊ด")

                '========3ตัว=========================
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_FRONT")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_FRONT")), "0000") & "-หน้า")
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_BACK")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_BACK")), "0000") & "-หลัง")
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_TOD")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_TOD")), "0000") & "-โต๊ด")

                '========2ตัว=========================
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_FRONT")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_FRONT")), "0000") & "-หน้า")
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_BACK")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_BACK")), "0000") & "-หลัง")

                ' ===กลับ
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_TOD_F")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_TOD_F")), "0000") & "-โต๊ดหน้า")
                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_KAB_F")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_KAB_F")), "0000") & "-หน้ากลับ")

                If CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_KAB_B")) <> 0 Then WIN_ALL.Add(Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_KAB_B")), "0000") & "-หลังกลับ")

                ' This gives the same highest-first ordering as the customer branch.
                WIN_ALL.Sort()
                WIN_ALL.Reverse()


                ' The display rules match the customer branch: whole-number text with any minus
                ' sign removed, shown even when the rate is zero.
                PRICE_4ตรง.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_4_FRONT")), "0").Replace("-", "").Replace("ตัวเดียว", "")
                PRICE_4โต๊ด.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_4_TOD")), "0").Replace("-", "").Replace("ตัวเดียว", "")
                PRICE_3หน้า.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_FRONT")), "0").Replace("-", "").Replace("ตัวเดียว", "")
                PRICE_3หลัง.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_BACK")), "0").Replace("-", "").Replace("ตัวเดียว", "")
                PRICE_3โต๊ด.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_TOD")), "0").Replace("-", "").Replace("ตัวเดียว", "")
                PRICE_2หน้า.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_FRONT")), "0").Replace("-", "").Replace("ตัวเดียว", "")
                PRICE_2หลัง.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_BACK")), "0").Replace("-", "").Replace("ตัวเดียว", "")

                PRICE_3โต๊ดหน้า.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_3_TOD_F")), "0").Replace("-", "").Replace("ตัวเดียว", "")
                PRICE_2หน้ากลับ.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_KAB_F")), "0").Replace("-", "").Replace("ตัวเดียว", "")
                PRICE_2หลังกลับ.Text = Format(CDec(DS_PER.Tables(0).Rows(0)("PRICE_2_KAB_B")), "0").Replace("-", "").Replace("ตัวเดียว", "")
            Else
                ราคา.Text = FrmSettingsLaos2.PRICE.Text
                ส่วนลด.Text = FrmSettingsLaos2.PER.Text
                ' Here the boxes take the settings text exactly as typed, with no formatting. This
                ' includes ราคา and ส่วนลด, which the database branches leave unchanged.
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

                Dim DS_PER As DataSet
                DS_PER = LottoModule.connect("SELECT * FROM config_laos")
                '======4ตัว=========================
                If CDec(FrmSettingsLaos2.PRICE_4_FRONT.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_4_FRONT.Text), "0000") & "-ตรง")
                ' Each CDec here parses the typed text. An empty or non-numeric box makes it
                ' raise, which stops the method before the settings boxes are cleared below.
                If CDec(FrmSettingsLaos2.PRICE_4_TOD.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_4_TOD.Text), "0000") & "-โต๊ด")

                '========3ตัว=========================
                If CDec(FrmSettingsLaos2.PRICE_3_FRONT.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_3_FRONT.Text), "0000") & "-หน้า")
                If CDec(FrmSettingsLaos2.PRICE_3_BACK.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_3_BACK.Text), "0000") & "-หลัง")
                If CDec(FrmSettingsLaos2.PRICE_3_TOD.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_3_TOD.Text), "0000") & "-โต๊ด")

                '========2ตัว=========================
                If CDec(FrmSettingsLaos2.PRICE_2_FRONT.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_2_FRONT.Text), "0000") & "-หน้า")
                If CDec(FrmSettingsLaos2.PRICE_2_BACK.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_2_BACK.Text), "0000") & "-หลัง")

                ' ===กลับ
                If CDec(FrmSettingsLaos2.PRICE_3_TOD_F.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_3_TOD_F.Text), "0000") & "-โต๊ดหน้า")
                If CDec(FrmSettingsLaos2.PRICE_2_KAB_F.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_2_KAB_F.Text), "0000") & "-หน้ากลับ")

                If CDec(FrmSettingsLaos2.PRICE_2_KAB_B.Text) <> 0 Then WIN_ALL.Add(Format(CDec(FrmSettingsLaos2.PRICE_2_KAB_B.Text), "0000") & "-หลังกลับ")

                ' The same sort-then-reverse gives highest-first order for the typed rates.
                WIN_ALL.Sort()
                WIN_ALL.Reverse()

                ' The boxes are cleared only after every value has been read. The emptied PRICE
                ' box makes the next call take the config_laos path, so typed settings apply to
                ' one load only.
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
