' Adds up amounts from the rows of the "ketqua" table into the second column of the L2down list,
' where each item's index is a two-digit number taken from the row's two-character db code. A row
' counts only if GIAI_6 is "681", or if GIAI_6 is "649" and GIAI_5 is "8649"; in the second case
' the GIAI_TAM_THUONG amount becomes the main amount. A code with X or * in it spreads the main
' amount over every numeric pair it expands to. A plain code also gives the GIAI_TAM_THUONG amount
' to its reversed pair. Totals are added to whatever text the list already holds, and Sort is
' called on L2down once every row is done.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LOAD_SEMI_2Down()

        PanelEx1.Text = "EXCLUDE CHẠM CÁI ĐẾN - SEMI" 'không được sủa ở dưới

        ' Every table read below goes through this With block, so all reads use the shared
        ' data_local dataset of LottoModule.
        With LottoModule.data_local

            For i As Integer = 0 To .Tables("ketqua").Rows.Count - 1
                ' The raw db code is kept separately so that the final plain-code branch can use
                ' it directly as the item index.
                Dim chams As String = CStr(.Tables("ketqua").Rows(i)("db"))
                Dim nhay_chams As String = ""
                Dim nhay_chams_chia_5_du_0 As Decimal = 0

                ' Both amounts are read before any filter runs, so a row that is skipped later can
                ' still throw here if giai_de or GIAI_TAM_THUONG holds text that won't convert to
                ' Decimal.
                If .Tables("ketqua").Rows(i)("giai_de").ToString <> "" Then
                    nhay_chams_chia_5_du_0 = .Tables("ketqua").Rows(i)("giai_de")
                End If

                Dim nhay_chams_chia_5_du_5 As Decimal = 0
                If .Tables("ketqua").Rows(i)("GIAI_TAM_THUONG").ToString <> "" Then
                    nhay_chams_chia_5_du_5 = .Tables("ketqua").Rows(i)("GIAI_TAM_THUONG")
                End If

                ' Only two-character codes go on; every later Chars(0) and Chars(1) call depends
                ' on this check.
                If (.Tables("ketqua").Rows(i)("db").ToString.Length <> 2) Then
                    Continue For
                End If
                If (Not .Tables("ketqua").Rows(i)("GIAI_6").ToString = "681") And (Not .Tables("ketqua").Rows(i)("GIAI_6").ToString = "649") Then
                    Continue For
                End If

                ' After this check, GIAI_6 being "649" means GIAI_5 is "8649", so the next
                ' condition reduces to GIAI_6 = "649".
                If (.Tables("ketqua").Rows(i)("GIAI_6").ToString = "649") And (Not .Tables("ketqua").Rows(i)("GIAI_5").ToString = "8649") Then
                    Continue For
                End If
                If (.Tables("ketqua").Rows(i)("GIAI_6").ToString = "649") And (.Tables("ketqua").Rows(i)("GIAI_5").ToString = "8649") Then

                    ' For these rows the GIAI_TAM_THUONG amount is moved into the main amount and
                    ' the reversed amount is zeroed, so the reversed pair below receives 0.
                    nhay_chams_chia_5_du_0 = nhay_chams_chia_5_du_5
                    nhay_chams_chia_5_du_5 = 0
                End If
                ' The reversal tests the GIAI_TAM_THUONG text, not the amount, so it still happens
                ' after the swap above, adding 0. For example, db "37" gives "73". A doubled code
                ' such as "33" reverses to itself, so item 33 gets both amounts.
                If (Not .Tables("ketqua").Rows(i)("GIAI_TAM_THUONG").ToString = "") _
                    And (.Tables("ketqua").Rows(i)("db").ToString.IndexOf("X") = -1) _
                    And (.Tables("ketqua").Rows(i)("db").ToString.IndexOf("*") = -1) Then
                    nhay_chams = .Tables("ketqua").Rows(i)("db").ToString.Chars(1) _
                        & .Tables("ketqua").Rows(i)("db").ToString.Chars(0)
                End If
                If (.Tables("ketqua").Rows(i)("db").ToString = "19000 00") Then
                    Dim ArrayChams As New ArrayList
                    ArrayChams.Add("00")
                    ArrayChams.Add("50")
                    ArrayChams.Add("25")
                    ArrayChams.Add("75")
                    ArrayChams.Add("10")
                    ArrayChams.Add("60")
                    ArrayChams.Add("85")
                    ArrayChams.Add("27")
                    ArrayChams.Add("93")
                    ArrayChams.Add("44")

                    ' CInt turns each code into a list index ("05" becomes 5), and CDec needs the
                    ' SubItems(1) text to already hold a number.
                    For i1 As Integer = 0 To ArrayChams.Count - 1
                        L2down.Items(CInt(ArrayChams(i1))).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(ArrayChams(i1))).SubItems(1).Text) + nhay_chams_chia_5_du_0)
                    Next
                Else

                    ' X in front stands for a set of first characters; each is joined to the real
                    ' second digit. Only candidates that IsNumeric accepts are counted, such as
                    ' 03, 43, 63, 23 and 83 for db "X3".
                    If .Tables("ketqua").Rows(i)("db").ToString.IndexOf("X") = 0 Then
                        Dim ArrayChams As New ArrayList

                        ArrayChams.Add("X" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("*" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("0" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("4" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("6" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("A" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("2" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("8" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("E" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))
                        ArrayChams.Add("Q" & .Tables("ketqua").Rows(i)("db").ToString.Chars(1))


                        For i1 As Integer = 0 To ArrayChams.Count - 1
                            If IsNumeric(ArrayChams(i1)) Then L2down.Items(CInt(ArrayChams(i1))).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(ArrayChams(i1))).SubItems(1).Text) + nhay_chams_chia_5_du_0)
                        Next

                    ' The mirror case: the real first digit is joined to each character of the
                    ' same set, so db "3X" can count 30, 34, 36, 32 and 38.
                    ElseIf .Tables("ketqua").Rows(i)("db").ToString.IndexOf("X") = 1 Then
                        Dim ArrayChams As New ArrayList

                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "X")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "*")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "0")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "4")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "6")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "A")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "2")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "8")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "E")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "Q")

                        For i1 As Integer = 0 To ArrayChams.Count - 1
                            If IsNumeric(ArrayChams(i1)) Then L2down.Items(CInt(ArrayChams(i1))).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(ArrayChams(i1))).SubItems(1).Text) + nhay_chams_chia_5_du_0)
                        Next

                    ' Reached when * is present and X is not; the real first character is expanded
                    ' in both positions. For db "3*" the numeric results are 30, 34, 36, 32, 38
                    ' and then 03, 43, 63, 23, 83.
                    ElseIf .Tables("ketqua").Rows(i)("db").ToString.IndexOf("*") <> -1 Then
                        Dim ArrayChams As New ArrayList

                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "X")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "*")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "0")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "4")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "6")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "A")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "2")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "8")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "E")
                        ArrayChams.Add(.Tables("ketqua").Rows(i)("db").ToString.Chars(0) & "Q")
                        ' Each guard skips the second-position pair when the set character equals
                        ' the first character. For db "4*" this keeps "44" from being added twice,
                        ' since the first list already holds it.
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "X" Then ArrayChams.Add("X" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "*" Then ArrayChams.Add("*" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "0" Then ArrayChams.Add("0" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "4" Then ArrayChams.Add("4" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "6" Then ArrayChams.Add("6" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "A" Then ArrayChams.Add("A" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "2" Then ArrayChams.Add("2" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "8" Then ArrayChams.Add("8" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "E" Then ArrayChams.Add("E" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))
                        If .Tables("ketqua").Rows(i)("db").ToString.Chars(0) <> "Q" Then ArrayChams.Add("Q" & .Tables("ketqua").Rows(i)("db").ToString.Chars(0))

                        For i1 As Integer = 0 To ArrayChams.Count - 1
                            If IsNumeric(ArrayChams(i1)) Then L2down.Items(CInt(ArrayChams(i1))).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(ArrayChams(i1))).SubItems(1).Text) + nhay_chams_chia_5_du_0)
                        Next
                    Else
                        ' An ordinary two-digit code goes straight to its own item; a code that
                        ' fails IsNumeric adds nothing.
                        If IsNumeric(chams) Then L2down.Items(CInt(chams)).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(chams)).SubItems(1).Text) + nhay_chams_chia_5_du_0)
                    End If
                End If
                ' nhay_chams is set only for codes without X or *, so wildcard codes never credit
                ' a reversed pair.
                If nhay_chams <> "" Then
                    If IsNumeric(nhay_chams) Then L2down.Items(CInt(nhay_chams)).SubItems(1).Text = CStr(CDec(L2down.Items(CInt(nhay_chams)).SubItems(1).Text) + nhay_chams_chia_5_du_5)
                End If
            Next

            ' Called once, after every row has been added in, so it sees the final totals instead
            ' of partial ones.
            Sort(L2down)

        End With

    End Sub

End Class
