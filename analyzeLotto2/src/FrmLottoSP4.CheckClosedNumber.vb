' Marks bet cells in the DG grid as "ปิด" for one row at a time, whenever checkเลขปิด_NEW returns
' a non-empty string for that row's number. The number in column 1 is routed by its digit count
' and by the mode in Label1.Text (UP, DOWN, TOD or GROUP) to one or two lookups. Column 3 is the
' primary cell. Column 5 is a secondary cell whose lookup key and mode depend on the bet kind text
' in column 4. Two timers are also declared WithEvents so that methods with Handles clauses can
' bind to them.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid


Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Declared WithEvents, so any handler with a Handles clause on these fields is wired up again
    ''' whenever a new Timer is assigned to them.
    ''' </summary>
    Friend WithEvents Timerเลขปิด As Timer
    Friend WithEvents Timerโปรแกรมหลุด As Timer



    ''' <summary>
    ''' Each lookup passes a key and a mode to checkเลขปิด_NEW, and only whether the returned string
    ''' is empty matters. A cell that is empty or already "ปิด" is not looked up, so repeated calls
    ''' leave closed cells as they are. A Nothing number exits early, and an empty string matches no
    ''' length branch, so nothing changes.
    ''' </summary>
    Public Sub ตรวจสอบเลขปิด(ByVal แถว As Integer)
        debugSMS("ฟังก์ชั่น  ตรวจสอบเลขปิด พิเศษ")

        Dim result1 As String
        Dim result2 As String
        Dim result3 As String
        Dim result7 As String
        Dim result8 As String
        Dim result9 As String

        If DG(แถว, 1) Is Nothing Then Exit Sub
        ' One-digit numbers never get a column 5 check, and in TOD mode they are not looked up at
        ' all.
        If CStr(DG(แถว, 1)).Length = 1 Then ' ตัวเดียว
            If Label1.Text = UP Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then 'รอบบน
                    result1 = checkเลขปิด_NEW(DG(แถว, 1), UP)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด" 'เลขบน แถว DG1
                End If
            ElseIf Label1.Text = DOWN Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result2 = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                    If result2 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
            ElseIf Label1.Text = TOD Then
            ElseIf Label1.Text = GROUP Then
                ' GROUP mode prefixes "T" to the number and always checks it against UP, whatever
                ' the digit count.
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result1 = checkเลขปิด_NEW("T" & DG(แถว, 1), UP)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If

            End If
        ElseIf CStr(DG(แถว, 1)).Length = 2 Then
            If Label1.Text = UP Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then 'รอบบน
                    result1 = checkเลขปิด_NEW(DG(แถว, 1), UP)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด" 'เลขบน แถว DG1
                End If
                If DG(แถว, 5) <> "" And DG(แถว, 5) <> "ปิด" Then
                    ' Column 4 decides how column 5 is checked. "2หน้า" uses the same number
                    ' against DOWN, and "2หลัง" uses it reversed against UP.
                    If CStr(DG(แถว, 4)).ToUpper = "2หน้า" Then
                        result2 = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                        If result2 <> "" Then Me.DG(แถว, 5) = "ปิด"
                    ElseIf CStr(DG(แถว, 4)).ToUpper = "2หลัง" Then
                        ' Taking index 1 and then index 0 swaps the two digits, so "47" is looked
                        ' up as "74". The length-2 branch guarantees that both indices exist.
                        result3 = checkเลขปิด_NEW(CStr(DG(แถว, 1))(1) & CStr(DG(แถว, 1))(0), UP)
                        If result3 <> "" Then Me.DG(แถว, 5) = "ปิด"
                    End If
                End If
            ElseIf Label1.Text = DOWN Then '  แทง ล่าง
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result1 = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
                If DG(แถว, 5) <> "" And DG(แถว, 5) <> "ปิด" Then
                    ' In DOWN mode only "2หลัง" has a column 5 check, again with the digits
                    ' swapped but against DOWN. A "2หน้า" row leaves column 5 untouched here.
                    If CStr(DG(แถว, 4)).ToUpper = "2หลัง" Then
                        result3 = checkเลขปิด_NEW(CStr(DG(แถว, 1))(1) & CStr(DG(แถว, 1))(0), DOWN)
                        If result3 <> "" Then Me.DG(แถว, 5) = "ปิด"
                    End If
                End If
            ElseIf Label1.Text = TOD Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result1 = checkเลขปิด_NEW(DG(แถว, 1), TOD)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
            ElseIf Label1.Text = GROUP Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result1 = checkเลขปิด_NEW("T" & DG(แถว, 1), UP)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
            End If
        ElseIf CStr(DG(แถว, 1)).Length = 3 Then


            If Label1.Text = UP Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result1 = checkเลขปิด_NEW(DG(แถว, 1), UP)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
                If DG(แถว, 5) <> "" And DG(แถว, 5) <> "ปิด" Then
                    ' For three digits the bet kind picks both key and mode. "2หน้า" checks the
                    ' number against TOD, "2หลัง" prefixes the kind text to the full number and
                    ' checks it against UP, and "3ล่าง" checks the number against DOWN.
                    If CStr(DG(แถว, 4)).ToUpper = "2หน้า" Then
                        result7 = checkเลขปิด_NEW(DG(แถว, 1), TOD)
                        If result7 <> "" Then Me.DG(แถว, 5) = "ปิด"
                    ElseIf CStr(DG(แถว, 4)).ToUpper = "2หลัง" Then
                        result8 = checkเลขปิด_NEW("2หลัง" & CStr(DG(แถว, 1)), UP)
                        If result8 <> "" Then Me.DG(แถว, 5) = "ปิด"
                    ElseIf CStr(DG(แถว, 4)).ToUpper = "3ล่าง" Then
                        result9 = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                        If result9 <> "" Then Me.DG(แถว, 5) = "ปิด"
                    End If
                End If
            ElseIf Label1.Text = DOWN Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result2 = checkเลขปิด_NEW(DG(แถว, 1), DOWN)
                    If result2 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
                If DG(แถว, 5) <> "" And DG(แถว, 5) <> "ปิด" Then
                    ' Only "2หลัง" gets a column 5 check in DOWN mode, using the same prefixed key
                    ' as in UP mode but checked against DOWN.
                    If CStr(DG(แถว, 4)).ToUpper = "2หลัง" Then
                        result9 = checkเลขปิด_NEW("2หลัง" & CStr(DG(แถว, 1)), DOWN)
                        If result9 <> "" Then Me.DG(แถว, 5) = "ปิด"
                    End If
                End If
            ElseIf Label1.Text = TOD Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result2 = checkเลขปิด_NEW(DG(แถว, 1), TOD)
                    If result2 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
            ElseIf Label1.Text = GROUP Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result1 = checkเลขปิด_NEW("T" & DG(แถว, 1), UP)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
            End If
        ElseIf CStr(DG(แถว, 1)).Length > 3 Then
            ' Numbers longer than three digits are checked only in TOD and GROUP modes. In UP and
            ' DOWN modes both cells stay as they are.
            If Label1.Text = TOD Then
                ' ถ้าเป็นโหมด 45 ข้ามเลย
                If Not ใช้ระบบ45โต๊ด Then
                    If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                        ' Long TOD numbers are looked up with a "T" prefix, unlike two- and
                        ' three-digit TOD numbers, which are passed unchanged.
                        result7 = checkเลขปิด_NEW("T" & DG(แถว, 1), TOD)
                        If result7 <> "" Then Me.DG(แถว, 3) = "ปิด"
                    End If
                End If
            ElseIf Label1.Text = GROUP Then
                If DG(แถว, 3) <> "" And DG(แถว, 3) <> "ปิด" Then
                    result1 = checkเลขปิด_NEW("T" & DG(แถว, 1), UP)
                    If result1 <> "" Then Me.DG(แถว, 3) = "ปิด"
                End If
            End If
        End If
    End Sub


End Class
