' Marks a row's amount cells as "ปิด" when its number is closed for the current play mode.
' ตรวจสอบเลขปิด reads the number from column 1 of DG for the given row. It picks a branch by the
' number's length and by which of UP, DOWN, TOD or GROUP matches Label1.Text, builds a lookup key,
' and passes it with a mode to checkเลขปิด_NEW. A non-empty result overwrites column 3, or column
' 5 for the second amount, with "ปิด". Column 4 holds the qualifier that decides how the column 5
' amount is checked.
Imports DevComponents.DotNetBar
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient


Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Cells that are empty or already read "ปิด" are skipped, so calling this again on the same
    ''' row changes nothing further.
    ''' </summary>
    Public Sub ตรวจสอบเลขปิด(ByVal แถว As Integer)

        ' This guard is needed because the Length tests below call a member on CStr of this cell,
        ' which would fail on a missing value.
        If DG(แถว, 1) Is Nothing Then Exit Sub
        ' One-digit numbers are checked as they are in UP and DOWN modes, and with a "กลุ่ม"
        ' prefix in GROUP mode.
        If CStr(DG(แถว, 1)).Length() = 1 Then ' เลขตัวเดียว
            If Label1.Text = UP Then

                ' Only a non-empty amount that is not yet closed is sent for checking.
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    ' Only a non-empty return from checkเลขปิด_NEW closes the cell; an empty
                    ' string leaves it as it was.
                    Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), UP)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If


            ElseIf Label1.Text = DOWN Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If

            ElseIf Label1.Text = TOD Then

            ElseIf Label1.Text = GROUP Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    ' GROUP mode prefixes "กลุ่ม" and checks under UP for every length, so "5"
                    ' becomes the key "กลุ่ม5".
                    Dim str As String = checkเลขปิด_NEW("กลุ่ม" & CStr(DG(แถว, 1)), UP)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If
            End If

        ElseIf CStr(DG(แถว, 1)).Length() = 2 Then ' เลข 2 ตัว

            ' Two-digit numbers can carry a second amount in column 5, which is checked according
            ' to the qualifier in column 4.
            If Label1.Text = UP Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), UP)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If

                If DG(แถว, 5) <> "" And DG(แถว, 5) <> "ปิด" Then
                    ' With "กลับ" in UP mode, the second amount is checked as the same number
                    ' under DOWN.
                    If CStr(DG(แถว, 4)).ToUpper = "กลับ" Then
                        Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                        If str <> "" Then
                            DG(แถว, 5) = "ปิด"
                        End If
                    ElseIf CStr(DG(แถว, 4)).ToUpper = "หลัง" Then
                        ' With "หลัง", the digits are swapped and checked under UP: for "12",
                        ' character 1 then character 0 gives the key "21".
                        Dim str As String = checkเลขปิด_NEW(CStr(DG(แถว, 1))(1) & CStr(DG(แถว, 1))(0), UP)
                        If str <> "" Then
                            DG(แถว, 5) = "ปิด"
                        End If
                    End If
                End If


            ElseIf Label1.Text = DOWN Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If

                If DG(แถว, 5) <> "" And DG(แถว, 5) <> "ปิด" Then
                    If CStr(DG(แถว, 4)).ToUpper = "หลัง" Then
                        ' In DOWN mode, only "หลัง" is handled for the second amount, using the
                        ' same swap; "47" is checked as "74" under DOWN.
                        Dim str As String = checkเลขปิด_NEW(CStr(DG(แถว, 1))(1) & CStr(DG(แถว, 1))(0), DOWN)
                        If str <> "" Then
                            DG(แถว, 5) = "ปิด"
                        End If
                    End If
                End If


            ElseIf Label1.Text = TOD Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    ' TOD mode checks only the first amount, with the number unchanged.
                    Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), TOD)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If

            ElseIf Label1.Text = GROUP Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW("กลุ่ม" & CStr(DG(แถว, 1)), UP)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If
            End If
        ElseIf CStr(DG(แถว, 1)).Length() = 3 Then
            ' Three-digit numbers accept three qualifiers for column 5 in UP mode.
            If Label1.Text = UP Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), UP)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If

                If DG(แถว, 5) <> "" And DG(แถว, 5) <> "ปิด" Then
                    If CStr(DG(แถว, 4)).ToUpper = "กลับ" Then
                        ' Here "กลับ" checks the second amount under TOD, whereas the two-digit
                        ' case checks it under DOWN.
                        Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), TOD)
                        If str <> "" Then
                            DG(แถว, 5) = "ปิด"
                        End If
                    ElseIf CStr(DG(แถว, 4)).ToUpper = "หลัง" Then
                        ' For three digits, "หลัง" adds a prefix instead of swapping digits, so
                        ' "123" is checked as "หลัง123" under UP.
                        Dim str As String = checkเลขปิด_NEW("หลัง" & CStr(DG(แถว, 1)), UP)
                        If str <> "" Then
                            DG(แถว, 5) = "ปิด"
                        End If
                    ElseIf CStr(DG(แถว, 4)).ToUpper = "ชุด" Then
                        ' "ชุด" checks the unchanged number under DOWN.
                        Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                        If str <> "" Then
                            DG(แถว, 5) = "ปิด"
                        End If
                    End If
                End If

            ElseIf Label1.Text = DOWN Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If

                If DG(แถว, 5) <> "" And DG(แถว, 5) <> "ปิด" Then
                    If CStr(DG(แถว, 4)).ToUpper = "หลัง" Then
                        ' DOWN mode handles only "หลัง" for column 5, checking the prefixed key
                        ' under DOWN.
                        Dim str As String = checkเลขปิด_NEW("หลัง" & CStr(DG(แถว, 1)), DOWN)
                        If str <> "" Then
                            DG(แถว, 5) = "ปิด"
                        End If
                    End If
                End If
            ElseIf Label1.Text = TOD Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW(DG(แถว, 1), TOD)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If

            ElseIf Label1.Text = GROUP Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW("กลุ่ม" & CStr(DG(แถว, 1)), UP)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If
            End If
        ElseIf CStr(DG(แถว, 1)).Length() > 3 Then

            If Label1.Text = TOD Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    ' TOD prefixes "ตอง", so "1111" is checked as "ตอง1111" under TOD.
                    Dim str As String = checkเลขปิด_NEW("ตอง" & CStr(DG(แถว, 1)), TOD)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If

            ElseIf Label1.Text = GROUP Then

                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    Dim str As String = checkเลขปิด_NEW("กลุ่ม" & CStr(DG(แถว, 1)), UP)
                    If str <> "" Then
                        DG(แถว, 3) = "ปิด"
                    End If
                End If
            End If
        End If

    End Sub

End Class
