' Builds per-number totals for two-digit entries. LOAD2UP walks the TXT_DATA table of
' LottoModule.data_local and adds each row's AVG_2U_VON value to the L2up list item whose index is
' the row's number. It adds the row's AVG_2U_LANG value to the item for the same digits reversed.
' Rows whose digit text holds marker letters are spread over a set of derived keys instead of one
' item. Totals build up in each item's second-column text, which is read with CDec, increased and
' written back, so L2up must already hold items in numeric order with numeric text; Sort is
' applied once at the end.
Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form
    ' Column names; the routines' locals of the same letters would take them, so they are read through Me.
    Private ReadOnly AVG_2U_LANG As String = NameOf(AVG_2U_LANG)
    Private ReadOnly AVG_2U_VON As String = NameOf(AVG_2U_VON)

    ''' <summary>
    ''' Each field holds exactly its own name as text. NUMDIGIT, TWOUP, TWOU_TD and the AVG fields
    ''' are used as column names, while TWOUP_NO, TWOU_TD_NO and TWOU_KLU are compared with cell
    ''' contents, so a row matches only when the cell holds that same name text.
    ''' </summary>
    Private ReadOnly NUMDIGIT As String = NameOf(NUMDIGIT)
    Private ReadOnly TWOU_KLU As String = NameOf(TWOU_KLU)
    Private ReadOnly TWOU_TD As String = NameOf(TWOU_TD)
    Private ReadOnly TWOU_TD_NO As String = NameOf(TWOU_TD_NO)
    Private ReadOnly TWOUP As String = NameOf(TWOUP)
    Private ReadOnly TWOUP_NO As String = NameOf(TWOUP_NO)
    Private ReadOnly TXT_DATA As String = NameOf(TXT_DATA)

    Sub LOAD2UP()
        ' Status text shown in the panel while the totals are built; nothing later in this routine
        ' changes it.
        PanelEx1.Text = "<<< กำลังจัดข้อมูล 2U (บน ล่าง) >>>"
        With LottoModule.data_local
            ' Rows are processed in table order and each adds to totals already in L2up, so the
            ' result is the sum over all rows plus whatever the list held on entry.
            For i = 0 To .Tables(TXT_DATA).Rows.Count - 1
                Dim numberchk As String = .Tables(TXT_DATA).Rows(i)(NUMDIGIT)
                Dim numkeep1 As String = ""
                Dim avg_2u_von As Decimal = Decimal.Zero
                Dim avg_2u_lang As Decimal = Decimal.Zero
                ' A blank cell leaves the average at zero, so the row adds nothing; a non-blank
                ' value that cannot convert to Decimal throws here.
                If .Tables(TXT_DATA).Rows(i)(Me.AVG_2U_VON).ToString <> "" Then avg_2u_von = .Tables(TXT_DATA).Rows(i)(Me.AVG_2U_VON)
                If .Tables(TXT_DATA).Rows(i)(Me.AVG_2U_LANG).ToString <> "" Then avg_2u_lang = .Tables(TXT_DATA).Rows(i)(Me.AVG_2U_LANG)
                ' The empty branches skip the row: its digit text must be exactly two characters
                ' and its TWOUP cell must hold the TWOUP_NO text before the branches below are
                ' reached.
                If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString.Length <> 2 Then

                ElseIf .Tables(TXT_DATA).Rows(i)(TWOUP).ToString <> TWOUP_NO Then

                ' When TWOU_TD holds the TWOU_TD_NO text, only the straight number is credited;
                ' numkeep1 stays empty, so no reversed total is added for this row.
                ElseIf .Tables(TXT_DATA).Rows(i)(TWOU_TD).ToString = TWOU_TD_NO Then
                    If IsNumeric(numberchk) Then
                        '------------ sum avg --------------
                        L2up.Items(CInt(numberchk)).SubItems(1).Text = CDec(L2up.Items(CInt(numberchk)).SubItems(1).Text) + avg_2u_von
                    End If
                Else
                    ' The reversed number is prepared only when an AVG_2U_LANG value exists and
                    ' the digit text has neither marker letter; And evaluates both sides, so every
                    ' test is read even when the first fails.
                    If (.Tables(TXT_DATA).Rows(i)(Me.AVG_2U_LANG).ToString <> "") And (.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString.IndexOf("ม") = -1 And .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString.IndexOf("เ") = -1) Then
                        ' Swaps the two characters, e.g. "37" gives "73", which is credited with
                        ' avg_2u_lang after the branch chain.
                        numkeep1 = .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1) & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0)
                    End If
                    If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString = TWOU_KLU Then
                        'กลับ[ห] ----
                        Dim arr_p As New ArrayList
                        arr_p.Add("กลับ01") 'กลับม0-9
                        arr_p.Add("กลับ12")
                        arr_p.Add("กลับ23")
                        arr_p.Add("กลับ34")
                        arr_p.Add("กลับ45")
                        arr_p.Add("กลับ56")
                        arr_p.Add("กลับ67")
                        arr_p.Add("กลับ78")
                        arr_p.Add("กลับ89")
                        arr_p.Add("กลับ90")

                        ' Each listed text is converted with CInt and used as the item index,
                        ' adding avg_2u_von once per entry.
                        For p As Integer = 0 To arr_p.Count - 1
                            L2up.Items(CInt(arr_p(p))).SubItems(1).Text = CDec(L2up.Items(CInt(arr_p(p))).SubItems(1).Text) + avg_2u_von
                        Next p
                    ElseIf .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString.IndexOf("ม") = 0 Then
                        '[ด]บน
                        Dim arr_t As New ArrayList
                        ' With "ม" at position 0 the second character is kept and joined to each
                        ' of the ten prefixes below, and every key credits avg_2u_von.
                        arr_t.Add("ด" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("บ" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("[ด]" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("[บ]" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("{ด}" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("{บ}" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("(ด)" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("(บ)" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("<ด>" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        arr_t.Add("<บ>" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(1))
                        For t As Integer = 0 To arr_t.Count - 1
                            L2up.Items(CInt(arr_t(t))).SubItems(1).Text = CDec(L2up.Items(CInt(arr_t(t))).SubItems(1).Text) + avg_2u_von
                        Next t
                    ElseIf .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString.IndexOf("ม") = 1 Then
                        '[0-9][ด] ด
                        Dim arr_d As New ArrayList
                        ' With the marker at position 1 the first character is kept and joined to
                        ' each of ten suffixes instead.
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "ด")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "บ")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "[ด]")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "[บ]")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "{ด}")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "{บ}")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "(ด)")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "(บ)")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "<ด>")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "<บ>")
                        For d As Integer = 0 To arr_d.Count - 1
                            L2up.Items(CInt(arr_d(d))).SubItems(1).Text = CDec(L2up.Items(CInt(arr_d(d))).SubItems(1).Text) + avg_2u_von
                        Next d
                    ElseIf .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString.IndexOf("เ") <> -1 Then
                        'กลับมี เ ม

                        Dim arr_d As New ArrayList
                        ' For a row containing "เ" the first character is paired with ten suffixes
                        ' here and, below, with up to ten prefixes.
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "ด")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "บ")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "[ด]")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "[บ]")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "{ด}")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "{บ}")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "(ด)")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "(บ)")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "<ด>")
                        arr_d.Add(.Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) & "<บ>")

                        ' ToString(0) is a single Char, so it can only equal the one-letter
                        ' markers; the tests against the three-character bracketed markers are
                        ' always true, and those keys are always added.
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("ด") Then
                            arr_d.Add("ด" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("บ") Then
                            arr_d.Add("บ" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("[ด]") Then
                            arr_d.Add("[ด]" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("[บ]") Then
                            arr_d.Add("[บ]" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("{ด}") Then
                            arr_d.Add("{ด}" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("{บ}") Then
                            arr_d.Add("{บ}" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("(ด)") Then
                            arr_d.Add("(ด)" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("(บ)") Then
                            arr_d.Add("(บ)" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("<ด>") Then
                            arr_d.Add("<ด>" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        If .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0) <> ("<บ>") Then
                            arr_d.Add("<บ>" & .Tables(TXT_DATA).Rows(i)(NUMDIGIT).ToString(0))
                        End If
                        For d As Integer = 0 To arr_d.Count - 1
                            L2up.Items(CInt(arr_d(d))).SubItems(1).Text = CDec(L2up.Items(CInt(arr_d(d))).SubItems(1).Text) + avg_2u_von
                        Next d
                    Else
                        ' A plain row with no marker credits only its own item; non-numeric text
                        ' is passed over.
                        If IsNumeric(numberchk) Then
                            L2up.Items(CInt(numberchk)).SubItems(1).Text = CDec(L2up.Items(CInt(numberchk)).SubItems(1).Text) + avg_2u_von
                        End If
                    End If

                End If
                ' Runs after every branch, so a row that set numkeep1 adds avg_2u_lang to the
                ' reversed item; for "33" the reversal is the same item, which gets both averages,
                ' e.g. von 5 and lang 2 add 7.
                If numkeep1 <> "" Then
                    If IsNumeric(numkeep1) Then 'numeric
                        L2up.Items(CInt(numkeep1)).SubItems(1).Text = CDec(L2up.Items(CInt(numkeep1)).SubItems(1).Text) + avg_2u_lang
                    End If
                End If
            Next
        End With
        ' Sort receives L2up once, after every row has been added, so it works on the final totals
        ' only.
        Sort(L2up)
    End Sub


End Class
