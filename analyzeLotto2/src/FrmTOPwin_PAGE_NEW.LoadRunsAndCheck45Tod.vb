' Sums per-digit amounts from the rows of a DataSet table into two list views, and tests whether
' three characters can be matched between two strings. LoadRunUp and LoadRunDown read data_local's
' table named by table_name. They keep only rows whose num_win is one character and whose
' num_prize equals a fixed label, add the row's numeric amount onto that digit's list item, and
' then call Sort on the list. check45tod checks whether three characters of one string can each be
' matched once in another, and check45todtest does the same while showing what is left in a
' message box.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf returns the identifier itself, so the table looked up is literally named
    ''' "table_name".
    ''' </summary>
    Private ReadOnly table_name As String = NameOf(table_name)

    Sub LoadRunUp()
        PanelEx1.Text = "เลขขึ้น (เลขที่ถูกรูดมากที่สุด)"
        With (data_local)
            Dim i As Integer
            For i = 0 To .Tables(table_name).Rows.Count - 1
                Dim num As String = .Tables(table_name).Rows(i)("num_win")
                Dim num_prize As String = ""
                Dim num_sell_prize As Decimal = 0
                Dim num_prize_price As Decimal = 0
                ' A non-numeric num_prize leaves the amount at zero, so that row adds nothing to
                ' the item's total.
                If IsNumeric(.Tables(table_name).Rows(i)("num_prize")) Then
                    num_sell_prize = .Tables(table_name).Rows(i)("num_prize")
                End If
                If (.Tables(table_name).Rows(i)("num_win").ToString.Length = 1) Then
                    If .Tables(table_name).Rows(i)("num_prize").ToString = "สามตัวโต๊ด" Then
                        If IsNumeric(num) Then
                            ' The single digit doubles as the item index, so LrunUp must hold
                            ' items 0 through 9 and subitem 1 must already parse as a decimal.
                            LrunUp.Items.Item(CInt(num)).SubItems(1).Text = CDec(LrunUp.Items.Item(CInt(num)).SubItems(1).Text) + num_sell_prize
                        End If
                    End If
                End If
            Next
            Sort(LrunUp)
        End With
    End Sub
    Sub LoadRunDown()
        PanelEx1.Text = "เลขลง (เลขที่ถูกรูดน้อยที่สุด)"
        With (data_local)
            Dim i As Integer
            For i = 0 To .Tables(table_name).Rows.Count - 1
                Dim num As String = .Tables(table_name).Rows(i)("num_win")
                Dim num_prize As String = ""
                Dim num_sell_prize As Decimal = 0
                Dim num_prize_price As Decimal = 0
                If IsNumeric(.Tables(table_name).Rows(i)("num_prize")) Then
                    num_sell_prize = .Tables(table_name).Rows(i)("num_prize")
                End If
                If (.Tables(table_name).Rows(i)("num_win").ToString.Length = 1) Then
                    If .Tables(table_name).Rows(i)("num_prize").ToString = "สามตัวบน" Then
                        If IsNumeric(num) Then
                            ' The same digit-as-index rule applies here to LrunDown.
                            LrunDown.Items.Item(CInt(num)).SubItems(1).Text = CDec(LrunDown.Items.Item(CInt(num)).SubItems(1).Text) + num_sell_prize
                        End If
                    End If
                End If
            Next
            Sort(LrunDown)
        End With
    End Sub

    Function check45tod(ByVal numWin As String, ByVal n1 As String) As Boolean
        Dim count As Integer = 0
        For i As Integer = 0 To numWin.Length - 1
            ' n1.Length is read once when this loop starts, and leaving right after Remove keeps
            ' the index in range.
            For ii As Integer = 0 To n1.Length - 1
                If numWin(i) = n1(ii) Then
                    ' Removing the matched character stops it from being counted twice: numWin
                    ' "112" against "12" reaches only 2 and fails, while "123" against "3214"
                    ' reaches 3 and succeeds.
                    n1 = n1.Remove(ii, 1)
                    count = count + 1
                    Exit For
                End If
            Next
            ' Stopping at three means any characters of numWin after the third match are never
            ' checked.
            If count = 3 Then
                Exit For
            End If
        Next
        If (count <> 3) Then
            Return False
        Else
            Return True
        End If
    End Function
    Function check45todtest(ByVal numWin As String, ByVal n1 As String) As Boolean
        Dim count As Integer = 0
        ' Strings are immutable, so num_tmp keeps the original n1 for the message while n1
        ' shrinks.
        Dim num_tmp As Object = n1
        For i As Integer = 0 To numWin.Length - 1
            For ii As Integer = 0 To n1.Length - 1
                If numWin(i) = n1(ii) Then
                    n1 = n1.Remove(ii, 1)
                    count = count + 1
                    Exit For
                End If
            Next
            If count = 3 Then
                Exit For
            End If
        Next
        MessageBox.Show(numWin & " - " & ": " & num_tmp & " - " & "-" & n1)
        If (count <> 3) Then
            Return False
        Else
            Return True
        End If
    End Function
End Class
