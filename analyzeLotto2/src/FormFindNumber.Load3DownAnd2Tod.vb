' Two loaders walk every row of the table named by strTableName in data_local and hand qualifying
' rows to AddNumBer, updating ProgressBarX1 and yielding to the UI every 1000 rows. Load3Down
' takes three-character rows. Rows that are not "โต็ด" go in once at "price", and "โต็ด" rows go
' in once per distinct digit arrangement at "price_down". Load2Tod takes two-character "เลข 2 ตัว"
' rows and passes SortString's result at "price". Both send the same descriptive text built from
' the raw row, plus the row index i.
Imports DevComponents.Editors
Imports System.Data.SqlClient

Partial Public Class FormFindNumber
    Inherits System.Windows.Forms.Form
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const strTableName As String = "strTableName"


    Public Sub Load3Down()
        PanelEx1.Text = "โหลดเลข 3 ตัวบน " & TextBox1.Text & " ตัว"
        Dim ds As DataSet = data_local
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = ds.Tables(strTableName).Rows.Count
        Dim aryTextFile As ArrayList
        For i As Integer = 0 To ds.Tables(strTableName).Rows.Count - 1
            ' Application.DoEvents runs only on every 1000th row, starting at row 0, so the form
            ' can repaint during long loads.
            If i Mod 1000 = 0 Then Application.DoEvents()
            ' The value goes from 0 up to Count-1, which stays inside the Maximum set above.
            ProgressBarX1.Value = i
            Dim number As String = ds.Tables(strTableName).Rows(i)("numbers")
            Dim tName As String = ""
            ' A Decimal set to Nothing is 0, so a blank "price" or "price_down" leaves 0 here.
            Dim up As Decimal = Nothing
            Dim low As Decimal = Nothing
            If ds.Tables(strTableName).Rows(i)("price").ToString <> "" Then
                up = ds.Tables(strTableName).Rows(i)("price")
            End If
            If ds.Tables(strTableName).Rows(i)("price_down").ToString <> "" Then
                low = ds.Tables(strTableName).Rows(i)("price_down")
            End If
            ' The price columns are read before this filter, but rows that fail it are skipped, so
            ' those reads have no effect.
            If ds.Tables(strTableName).Rows(i)("numbers").ToString.Length <> 3 Then Continue For
            ' A row passes if its type is "3 ตรง" or its typeExtra is "โต็ด". A "โต็ด" row with
            ' any type still passes.
            If ds.Tables(strTableName).Rows(i)("type").ToString <> "3 ตรง" AndAlso ds.Tables(strTableName).Rows(i)("typeExtra").ToString <> "โต็ด" Then Continue For
            If IsNumeric(ds.Tables(strTableName).Rows(i)("numbers")) And ds.Tables(strTableName).Rows(i)("typeExtra").ToString <> "โต็ด" Then
                ' Format of "000" restores leading zeros lost by CInt, for example "007" gives 7
                ' and then "007".
                AddNumBer(Format(CInt(number), "000"), up, "3 ตรง", ds.Tables(strTableName).Rows(i)("DATE_Time").ToString, ds.Tables(strTableName).Rows(i)("Period").ToString, ds.Tables(strTableName).Rows(i)("number_game").ToString, i, ds.Tables(strTableName).Rows(i)("round").ToString, ds.Tables(strTableName).Rows(i)("typeTime").ToString, ds.Tables(strTableName).Rows(i)("numbers") & " ราคา " & ds.Tables(strTableName).Rows(i)("price").ToString & ds.Tables(strTableName).Rows(i)("typeExtra").ToString & ds.Tables(strTableName).Rows(i)("price_down").ToString)
            End If
            If IsNumeric(number) And ds.Tables(strTableName).Rows(i)("typeExtra").ToString = "โต็ด" And Not low = Nothing Then
                Dim ThreeSum As Decimal = Nothing
                Dim haveSame As Boolean = False
                Dim n1 As String = CStr(number.Chars(0))
                Dim n2 As String = CStr(number.Chars(1))
                Dim n3 As String = CStr(number.Chars(2))
                ' A repeated digit means fewer distinct arrangements: 3 instead of 6.
                If n1 = n2 Or
                    n1 = n3 Or
                    n2 = n3 Then
                    haveSame = True
                End If

                aryTextFile = New ArrayList
                ' hcp puts the odd digit first and the pair after it. The three adds then give
                ' each distinct arrangement once. For "121", n1 = n3, so hcp = "211", and the adds
                ' give "211", "121" and "112". For "111", all three adds are "111".
                If haveSame = True Then
                    Dim hcp As String = ""
                    If n1 = n2 Then
                        hcp = n3 & n1 & n1
                    ElseIf n1 = n3 Then
                        hcp = n2 & n1 & n1
                    ElseIf n2 = n3 Then
                        hcp = n1 & n2 & n2
                    End If
                    aryTextFile.Add(hcp.Chars(0) & hcp.Chars(1) & hcp.Chars(2))
                    aryTextFile.Add(hcp.Chars(1) & hcp.Chars(0) & hcp.Chars(2))
                    aryTextFile.Add(hcp.Chars(2) & hcp.Chars(1) & hcp.Chars(0))
                Else
                    ' All six permutations of three distinct digits. For "123" they are 123, 132,
                    ' 213, 231, 312 and 321.
                    aryTextFile.Add(n1 & n2 & n3)
                    aryTextFile.Add(n1 & n3 & n2)
                    aryTextFile.Add(n2 & n1 & n3)
                    aryTextFile.Add(n2 & n3 & n1)
                    aryTextFile.Add(n3 & n1 & n2)
                    aryTextFile.Add(n3 & n2 & n1)
                End If

                For t = 0 To aryTextFile.Count - 1 Step 1
                    If aryTextFile(t) = number Then
                        Continue For
                    Else
                        AddNumBer(Format(CInt(aryTextFile(t)), "000"), low, "3 ตรง", ds.Tables(strTableName).Rows(i)("DATE_Time").ToString, ds.Tables(strTableName).Rows(i)("Period").ToString, ds.Tables(strTableName).Rows(i)("number_game").ToString, i, ds.Tables(strTableName).Rows(i)("round").ToString, ds.Tables(strTableName).Rows(i)("typeTime").ToString, ds.Tables(strTableName).Rows(i)("numbers") & " ราคา " & ds.Tables(strTableName).Rows(i)("price").ToString & ds.Tables(strTableName).Rows(i)("typeExtra").ToString & ds.Tables(strTableName).Rows(i)("price_down").ToString)
                    End If

                Next

            End If
            If IsNumeric(number) And ds.Tables(strTableName).Rows(i)("typeExtra").ToString = "โต็ด" And Not low = Nothing Then
                AddNumBer(Format(CInt(number), "000"), low, "3 ตรง", ds.Tables(strTableName).Rows(i)("DATE_Time").ToString, ds.Tables(strTableName).Rows(i)("Period").ToString, ds.Tables(strTableName).Rows(i)("number_game").ToString, i, ds.Tables(strTableName).Rows(i)("round").ToString, ds.Tables(strTableName).Rows(i)("typeTime").ToString, ds.Tables(strTableName).Rows(i)("numbers") & " ราคา " & ds.Tables(strTableName).Rows(i)("price").ToString & ds.Tables(strTableName).Rows(i)("typeExtra").ToString & ds.Tables(strTableName).Rows(i)("price_down").ToString)
            End If
        Next
    End Sub
    Public Sub Load2Tod()
        PanelEx1.Text = "โหลดเลข 3 ตัวบน " & TextBox1.Text & " ชุด"
        Dim ds As DataSet = data_local
        ProgressBarX1.Value = 0
        ProgressBarX1.Maximum = ds.Tables(strTableName).Rows.Count
        For i As Integer = 0 To ds.Tables(strTableName).Rows.Count - 1
            If i Mod 1000 = 0 Then Application.DoEvents()
            ' Unlike Load3Down, this counts up by one per row, so the value ends at Count, which
            ' equals Maximum.
            ProgressBarX1.Value += 1
            Dim number As String = ds.Tables(strTableName).Rows(i)("numbers")
            Dim tName As String = ""
            Dim up As Decimal = Nothing
            Dim low As Decimal = Nothing
            If ds.Tables(strTableName).Rows(i)("price").ToString <> "" Then
                up = ds.Tables(strTableName).Rows(i)("price")
            End If
            If ds.Tables(strTableName).Rows(i)("price_down").ToString <> "" Then
                low = ds.Tables(strTableName).Rows(i)("price_down")
            End If
            If ds.Tables(strTableName).Rows(i)("numbers").ToString.Length <> 2 Then Continue For
            If ds.Tables(strTableName).Rows(i)("type").ToString <> "เลข 2 ตัว" Then Continue For
            If IsNumeric(number) Then
                ' number is replaced by SortString's result before formatting. The description
                ' text still uses the raw "numbers" column.
                number = SortString(number)
                ' Format of "00" pads to two digits after CInt, for example "05" gives 5 and then
                ' "05".
                AddNumBer(Format(CInt(number), "00"), up, "เลข 2 ตัว", ds.Tables(strTableName).Rows(i)("DATE_Time").ToString, ds.Tables(strTableName).Rows(i)("Period").ToString, ds.Tables(strTableName).Rows(i)("number_game").ToString, i, ds.Tables(strTableName).Rows(i)("round").ToString, ds.Tables(strTableName).Rows(i)("typeTime").ToString, ds.Tables(strTableName).Rows(i)("numbers") & " ราคา " & ds.Tables(strTableName).Rows(i)("price").ToString & ds.Tables(strTableName).Rows(i)("typeExtra").ToString & ds.Tables(strTableName).Rows(i)("price_down").ToString)
            End If

        Next
    End Sub

End Class
