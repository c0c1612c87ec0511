' Totals an amount per two-digit number into two list views: one for rows whose digit tag matches
' the up digit, one for the down digit. Each method walks every row of data_local's table and
' skips rows whose value is one character long or whose tag differs. It adds the row's status
' amount to the matching item's second column, then sorts that list view. Items must already exist
' at every index the values reach, with numeric text in column 1.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports ADODB
Imports Microsoft.Office.Interop.Excel

Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf makes each field hold its own name, so the table key and column names are literally
    ''' "field_digit", "field_value", "status" and "table_name".
    ''' </summary>
    Private ReadOnly field_digit As String = NameOf(field_digit)
    Private ReadOnly field_value As String = NameOf(field_value)
    Private ReadOnly status As String = NameOf(status)
    Private ReadOnly table_name As String = NameOf(table_name)

    Sub LoadRunUp()
        PanelEx1.Text = "เลขยอดลืม"
        With data_local
            For index As Integer = 0 To .Tables(table_name).Rows.Count - 1 Step 1

                Dim FindStr As String
                Dim tempStr As String = ""
                FindStr = .Tables(table_name).Rows(index).Item(field_value)
                Dim LastAmount As Decimal = 0
                Dim tempsum As Decimal = 0

                ' An empty status leaves the amount at 0, so that row adds nothing.
                If .Tables(table_name).Rows(index).Item(status).ToString <> "" Then
                    LastAmount = .Tables(table_name).Rows(index).Item(status)
                End If

                If .Tables(table_name).Rows(index).Item(field_value).ToString.Length = 1 Then
                    GoTo next1
                End If


                If .Tables(table_name).Rows(index).Item(field_digit).ToString <> lotto.two_Up_digit Then
                    GoTo next1
                End If

                If IsNumeric(FindStr) = True Then
                    ' The value itself is the item index: value "25" with status 40 and column
                    ' text "100" sets item 25 to "140".
                    LrunUp.Items(CInt(FindStr)).SubItems(1).Text = CDec(LrunUp.Items(CInt(FindStr)).SubItems(1).Text) + LastAmount
                End If

next1:
            Next
            ' Sorting runs once, after every row has been summed.
            Sort(LrunUp)
        End With
    End Sub
    Sub LoadRunDown()
        PanelEx1.Text = "เลขวิ่งลง"
        With data_local
            For index As Integer = 0 To .Tables(table_name).Rows.Count - 1 Step 1
                Dim FindStr As String
                Dim tempStr As String = ""
                FindStr = .Tables(table_name).Rows(index).Item(field_value)
                Dim LastAmount As Decimal = 0
                Dim tempsum As Decimal = 0

                If .Tables(table_name).Rows(index).Item(status).ToString <> "" Then
                    LastAmount = .Tables(table_name).Rows(index).Item(status)
                End If
                If .Tables(table_name).Rows(index).Item(field_value).ToString.Length = 1 Then
                    GoTo next1
                End If

                ' Same filtering as LoadRunUp, but rows must carry two_Down_digit.
                If .Tables(table_name).Rows(index).Item(field_digit).ToString <> lotto.two_Down_digit Then
                    GoTo next1
                End If


                If IsNumeric(FindStr) = True Then
                    LrunDown.Items(CInt(FindStr)).SubItems(1).Text = CDec(LrunDown.Items(CInt(FindStr)).SubItems(1).Text) + LastAmount
                End If
next1:
            Next
            Sort(LrunDown)

        End With
    End Sub

End Class
