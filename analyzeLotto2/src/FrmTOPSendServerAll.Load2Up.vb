' Adds up per-number sale amounts from the locally held TMSaleMaster table into the L2up list,
' where an item's index is the two-digit number it totals and sub-item 1 holds the running sum as
' text. LOAD2UP walks every row and acts only on rows with a two-character TM_AMPHUR code and a
' TM_TYPE equal to the text TYPE_TOP2. It expands wildcard codes into the set of numbers they
' cover and adds TM_UP to each of them. The digit-swapped form of a plain code receives TM_DN.
' Amounts are added to what the list already shows, so a second call without resetting the list
' counts every row again.
Imports System.Drawing.Color
Imports System.Data.SqlClient
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf yields the identifier text itself, so this field holds "TMSaleMaster" and names the
    ''' table read from LottoModule.data_local.
    ''' </summary>
    Private ReadOnly TMSaleMaster As String = NameOf(TMSaleMaster)
    Private ReadOnly TYPE_AMPHUR As String = NameOf(TYPE_AMPHUR)
    ''' <summary>
    ''' TM_TYPE is compared with the literal text "TYPE_TOP2", and only rows carrying that text go
    ''' on to the totalling code.
    ''' </summary>
    Private ReadOnly TYPE_TOP2 As String = NameOf(TYPE_TOP2)
    Private ReadOnly TYPE_XX As String = NameOf(TYPE_XX)

    ''' <summary>
    ''' Needs L2up to hold an item at every index a code can produce, up to 99, with decimal text in
    ''' sub-item 1. Each update parses that text with CDec and writes the sum back. A missing item
    ''' or non-numeric text raises an exception and stops the pass partway, and rows handled before
    ''' it stay added.
    ''' </summary>
    Sub LOAD2UP()
        ' The label is set once here and not changed again within this method.
        PanelEx1.Text = "Loading..."
        Dim i As Integer
        For i = 0 To LottoModule.data_local.Tables(TMSaleMaster).Rows.Count - 1

            ' The raw two-character code, used directly as the list index when it is a plain
            ' number.
            Dim top2 As String = LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR")
            Dim top22 As String = ""
            Dim top2_up As Decimal = 0
            Dim top2_down As Decimal = 0
            ' A blank TM_UP or TM_DN leaves that amount at 0, so the row still runs through the
            ' branches but adds nothing for that side.
            If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_UP").ToString <> "" Then top2_up = CDec(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_UP"))
            If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_DN").ToString <> "" Then top2_down = CDec(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_DN"))

            ' Codes of any other length are skipped entirely. Every index built below relies on
            ' character positions 0 and 1 existing.
            If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString.Length <> 2 Then

            Else
                ' Rows whose TM_TYPE is not TYPE_TOP2 fall into this empty branch and add nothing.
                If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_TYPE").ToString <> TYPE_TOP2 Then
                ElseIf LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_TYPE").ToString = TYPE_AMPHUR Then
                    If IsNumeric(top2) Then
                        L2up.Items(CInt(top2)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(top2)).SubItems(1).Text) + top2_up)
                    End If
                Else
                    ' The reversed code is built only when TM_DN has a value and the code carries
                    ' neither marker. For "12" it is "21", which later receives TM_DN. "33"
                    ' reverses to itself, so that row's own item gets both TM_UP and TM_DN.
                    If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_DN").ToString <> "" And LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString.IndexOf("д") = -1 And LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString.IndexOf("З") = -1 Then top22 = LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1) & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0)
                    If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString = TYPE_XX Then '------------>XX-
                        Dim arr As New ArrayList
                        arr.Add("00")
                        arr.Add("11")
                        arr.Add("22")
                        arr.Add("33")
                        arr.Add("44")
                        arr.Add("55")
                        arr.Add("66")
                        arr.Add("77")
                        arr.Add("88")
                        arr.Add("99")
                        For index As Integer = 0 To arr.Count - 1
                            L2up.Items(CInt(arr(index))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(arr(index))).SubItems(1).Text) + top2_up)
                        Next
                    ElseIf LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString.IndexOf("д") = 0 Then '------------>X-
                        ' A leading "д" leaves the first digit free. "д5" expands to 05, 15, ...
                        ' 95, and each of those ten items gets TM_UP.
                        Dim arr As New ArrayList
                        arr.Add("0" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("1" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("2" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("3" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("4" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("5" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("6" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("7" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("8" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        arr.Add("9" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(1))
                        For index As Integer = 0 To arr.Count - 1
                            L2up.Items(CInt(arr(index))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(arr(index))).SubItems(1).Text) + top2_up)
                        Next
                    ElseIf LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString.IndexOf("д") = 1 Then '------------>-X
                        ' A "д" in second place leaves the last digit free. "3д" expands to 30
                        ' through 39, and each of them gets TM_UP.
                        Dim arr As New ArrayList
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "0")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "1")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "2")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "3")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "4")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "5")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "6")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "7")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "8")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "9")
                        For index As Integer = 0 To arr.Count - 1
                            L2up.Items(CInt(arr(index))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(arr(index))).SubItems(1).Text) + top2_up)
                        Next
                    ElseIf LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString.IndexOf("З") <> -1 Then '--X-
                        ' A "З" spreads TM_UP over every number that contains the first character
                        ' in either place. These are first built with that character as the tens
                        ' digit.
                        Dim arr As New ArrayList
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "0")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "1")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "2")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "3")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "4")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "5")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "6")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "7")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "8")
                        arr.Add(LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) & "9")
                        ' The swapped pairs skip the character itself, so the double is not listed
                        ' twice. For "7З" the list holds 70 to 79 plus 07, 17, ... 67, 87 and 97,
                        ' which is 19 items, and 77 gets TM_UP once.
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "0" Then arr.Add("0" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "1" Then arr.Add("1" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "2" Then arr.Add("2" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "3" Then arr.Add("3" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "4" Then arr.Add("4" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "5" Then arr.Add("5" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "6" Then arr.Add("6" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "7" Then arr.Add("7" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "8" Then arr.Add("8" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))
                        If LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0) <> "9" Then arr.Add("9" & LottoModule.data_local.Tables(TMSaleMaster).Rows(i)("TM_AMPHUR").ToString(0))

                        ' CInt turns each two-character string into its list index, so "05"
                        ' addresses item 5.
                        For index As Integer = 0 To arr.Count - 1
                            L2up.Items(CInt(arr(index))).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(arr(index))).SubItems(1).Text) + top2_up)
                        Next
                    Else
                        ' A plain code adds TM_UP to its own item. IsNumeric keeps text that CInt
                        ' could not turn into an index away from the list.
                        If IsNumeric(top2) Then
                            L2up.Items(CInt(top2)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(top2)).SubItems(1).Text) + top2_up)
                        End If
                    End If
                    ' top22 is empty when the row had no TM_DN or carried a marker, so wildcard
                    ' rows never add TM_DN anywhere.
                    If top22 <> "" Then
                        If IsNumeric(top22) Then
                            ' The down amount goes to the swapped number, not the code itself. A
                            ' row "45" with TM_DN 20 raises item 54 by 20.
                            L2up.Items(CInt(top22)).SubItems(1).Text = CStr(CDec(L2up.Items(CInt(top22)).SubItems(1).Text) + top2_down)
                        End If
                    End If
                End If
            End If
        Next
    End Sub

End Class
