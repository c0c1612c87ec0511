' Builds per-pair totals for the L2up list from the rows of the strSQLtmp table in data_local,
' under the caption set on PanelEx1. LOAD2UP reads each row's MB key and its F2PM and T3PM
' amounts. It picks a branch from the F1P label and the shape of MB, then adds the F2PM amount to
' the second column of every L2up item that the key expands to. A reversed pair can also receive
' the T3PM amount. The list must already hold an item for each index reached, with numeric text in
' its second column, and Sort is applied once all rows have been added.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each Diameter field holds its own name as text through NameOf. LOAD2UP searches MB for
    ''' DiameterAny and DiameterFull, and joins the other ten fields with characters of MB to form
    ''' the keys it expands a row into.
    ''' </summary>
    Private ReadOnly DiameterAny As String = NameOf(DiameterAny)
    Private ReadOnly DiameterEight As String = NameOf(DiameterEight)
    Private ReadOnly DiameterFive As String = NameOf(DiameterFive)
    Private ReadOnly DiameterFour As String = NameOf(DiameterFour)
    Private ReadOnly DiameterFull As String = NameOf(DiameterFull)
    Private ReadOnly DiameterNary As String = NameOf(DiameterNary)
    Private ReadOnly DiameterOne As String = NameOf(DiameterOne)
    Private ReadOnly DiameterSeven As String = NameOf(DiameterSeven)
    Private ReadOnly DiameterSix As String = NameOf(DiameterSix)
    Private ReadOnly DiameterThree As String = NameOf(DiameterThree)
    Private ReadOnly DiameterTwo As String = NameOf(DiameterTwo)
    Private ReadOnly DiameterZero As String = NameOf(DiameterZero)
    ''' <summary>
    ''' Names the table inside data_local whose rows LOAD2UP walks.
    ''' </summary>
    Private ReadOnly strSQLtmp As String = NameOf(strSQLtmp)

    ''' <summary>
    ''' Totals are accumulated rather than assigned: each matching row adds to the current value in
    ''' SubItems(1), so calling this twice without resetting the list doubles the totals.
    ''' </summary>
    Public Sub LOAD2UP()
        PanelEx1.Text = "สถิติ แม่เหลียว"
        With data_local
            ' Every branch only adds to a total, so the order in which rows are read does not
            ' change the final values.
            For i As Integer = 0 To .Tables(strSQLtmp).Rows.Count - 1
                '##### ค่าเหลียว
                Dim Lid As String = .Tables(strSQLtmp).Rows(i).Item("MB") 'lid คู่ เหลียว เรียงลำดับ
                Dim Lid02 As String = ""


                ' Decimal Nothing is zero, so an empty F2PM or T3PM keeps its amount at 0 and the
                ' row adds nothing to its targets, though the target text must still parse with
                ' CDec.
                Dim num_MB01 As Decimal = Nothing
                Dim num_MB02 As Decimal = Nothing
                ' DBNull converts to an empty string, so this test skips null cells as well as
                ' blank ones before the implicit conversion to Decimal.
                If .Tables(strSQLtmp).Rows(i).Item("F2PM").ToString <> "" Then
                    num_MB01 = .Tables(strSQLtmp).Rows(i).Item("F2PM")
                End If
                If .Tables(strSQLtmp).Rows(i).Item("T3PM").ToString <> "" Then
                    num_MB02 = .Tables(strSQLtmp).Rows(i).Item("T3PM")
                End If
                '-----เลขคู่---------
                If .Tables(strSQLtmp).Rows(i).Item("MB").ToString.Length <> 2 Then
                Else
                    ' Rows whose F1P is neither of the two recognised labels fall into this empty
                    ' branch and are ignored.
                    If .Tables(strSQLtmp).Rows(i).Item("F1P").ToString <> "ฐานสิบ" And .Tables(strSQLtmp).Rows(i).Item("F1P").ToString <> "เลขคู่" Then

                    ' For this label MB is used directly as the pair number: "07" becomes index 7
                    ' and gets the F2PM amount, while non-numeric keys are skipped by IsNumeric.
                    ElseIf .Tables(strSQLtmp).Rows(i).Item("F1P").ToString = "เลขคู่" Then
                        If IsNumeric(Lid) = True Then L2up.Items(CInt(Lid)).SubItems(1).Text = CDec(L2up.Items(CInt(Lid)).SubItems(1).Text) + num_MB01
                    Else
                        ' The reversed pair is prepared only when a T3PM amount exists and MB
                        ' contains neither pattern field; for MB "12", Lid02 becomes "21", which
                        ' later receives the T3PM amount at index 21.
                        If (.Tables(strSQLtmp).Rows(i).Item("T3PM").ToString <> "" And .Tables(strSQLtmp).Rows(i).Item("MB").ToString.IndexOf(DiameterAny) = -1 And .Tables(strSQLtmp).Rows(i).Item("MB").ToString.IndexOf(DiameterFull) = -1) Then
                            Lid02 = .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1) & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0)
                        End If

                        ' The branches are tested in this order and the first match wins, so "OO"
                        ' is caught before the pattern checks, and a key with DiameterAny at
                        ' position 0 never reaches the position 1 or DiameterFull tests.
                        If .Tables(strSQLtmp).Rows(i).Item("MB").ToString = "OO" Then
                            'ดับเบิ้ล
                            Dim arrlid As New ArrayList
                            ' The ten doubles are listed explicitly; "00" through "99" convert to
                            ' indexes 0, 11, 22 and so on up to 99, and each receives the same
                            ' F2PM amount.
                            arrlid.Add("00")
                            arrlid.Add("11")
                            arrlid.Add("22")
                            arrlid.Add("33")
                            arrlid.Add("44")
                            arrlid.Add("55")
                            arrlid.Add("66")
                            arrlid.Add("77")
                            arrlid.Add("88")
                            arrlid.Add("99")
                            For ia As Integer = 0 To arrlid.Count - 1
                                L2up.Items(CInt(arrlid(ia))).SubItems(1).Text = CDec(L2up.Items(CInt(arrlid(ia))).SubItems(1).Text) + num_MB01
                            Next
                        ElseIf .Tables(strSQLtmp).Rows(i).Item("MB").ToString.IndexOf(DiameterAny) = 0 Then
                            'หน่วย
                            Dim arrlid As New ArrayList
                            ' With the pattern at the start, the second character of MB stays
                            ' fixed and each of the ten digit fields is placed in front of it.
                            arrlid.Add(DiameterZero & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterOne & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterTwo & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterThree & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterFour & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterFive & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterSix & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterSeven & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterEight & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))
                            arrlid.Add(DiameterNary & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(1))

                            For ia As Integer = 0 To arrlid.Count - 1
                                L2up.Items(CInt(arrlid(ia))).SubItems(1).Text = CDec(L2up.Items(CInt(arrlid(ia))).SubItems(1).Text) + num_MB01
                            Next
                        ElseIf .Tables(strSQLtmp).Rows(i).Item("MB").ToString.IndexOf(DiameterAny) = 1 Then
                            'สิบ
                            Dim arrlid As New ArrayList
                            ' With the pattern in second place, the first character of MB stays
                            ' fixed and each of the ten digit fields follows it.
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterZero)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterOne)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterTwo)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterThree)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterFour)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterFive)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterSix)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterSeven)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterEight)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterNary)

                            For ia As Integer = 0 To arrlid.Count - 1
                                L2up.Items(CInt(arrlid(ia))).SubItems(1).Text = CDec(L2up.Items(CInt(arrlid(ia))).SubItems(1).Text) + num_MB01
                            Next
                        ElseIf .Tables(strSQLtmp).Rows(i).Item("MB").ToString.IndexOf(DiameterFull) <> -1 Then
                            'เต็มดิ้ง
                            Dim arrlid As New ArrayList
                            ' First, MB's first character is kept in front and followed by each of
                            ' the ten digit fields.
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterZero)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterOne)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterTwo)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterThree)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterFour)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterFive)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterSix)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterSeven)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterEight)
                            arrlid.Add(.Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) & DiameterNary)

                            ' Next, each digit field is placed in front of that same character.
                            ' The check skips the field equal to it, because that combination, the
                            ' double, was already added above and would otherwise receive the
                            ' amount twice.
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterZero Then arrlid.Add(DiameterZero & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterOne Then arrlid.Add(DiameterOne & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterTwo Then arrlid.Add(DiameterTwo & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterThree Then arrlid.Add(DiameterThree & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterFour Then arrlid.Add(DiameterFour & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterFive Then arrlid.Add(DiameterFive & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterSix Then arrlid.Add(DiameterSix & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterSeven Then arrlid.Add(DiameterSeven & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterEight Then arrlid.Add(DiameterEight & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))
                            If .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0) <> DiameterNary Then arrlid.Add(DiameterNary & .Tables(strSQLtmp).Rows(i).Item("MB").ToString().Chars(0))

                            For ia As Integer = 0 To arrlid.Count - 1
                                ' The expanded list holds up to twenty keys, and each one gets the
                                ' full F2PM amount rather than a share of it.
                                L2up.Items(CInt(arrlid(ia))).SubItems(1).Text = CDec(L2up.Items(CInt(arrlid(ia))).SubItems(1).Text) + num_MB01
                            Next
                        Else
                            ' Any other two-character key is treated as a single pair and updated
                            ' the same way as rows with the other label.
                            If IsNumeric(Lid) = True Then L2up.Items(CInt(Lid)).SubItems(1).Text = CDec(L2up.Items(CInt(Lid)).SubItems(1).Text) + num_MB01
                        End If

                        ' This runs after whichever expansion above was taken, so a plain pair row
                        ' can update its own item with F2PM and its reverse with T3PM; for a
                        ' double such as "33" the reverse is the same item, which then receives
                        ' both amounts.
                        If Lid02 <> "" Then
                            If IsNumeric(Lid02) = True Then L2up.Items(CInt(Lid02)).SubItems(1).Text = CDec(L2up.Items(CInt(Lid02)).SubItems(1).Text) + num_MB02
                        End If
                    End If
                End If
            Next
        End With
        ' Sort runs once, after every row has been added, so it works on the finished totals.
        Sort(L2up)
    End Sub

End Class
