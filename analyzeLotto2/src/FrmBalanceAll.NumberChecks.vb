' Tests a number string against one of four shared tables, WIN_NUM_T1 to WIN_NUM_T4, by walking an
' ordered list of check kinds held in WIN_ALL2 or KEEP_ALL2. For each list entry, an If/ElseIf
' chain picks one of ten check_ routines and calls it with the number and the table that the
' public function is bound to. The first non-empty string any routine returns ends the scan and is
' handed back unchanged, and a scan with no hit yields an empty string. The seven public functions
' share this shape and differ only in which list they read and which table they pass.
Imports System.Data.OleDb
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Management
Imports System.Security.Cryptography
Imports System.Net.Mail

Partial Public Class FrmBalanceAll
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Scans WIN_ALL2 from index 0 and returns the first non-empty text produced by a check against
    ''' WIN_NUM_T1.
    ''' </summary>
    Public Function check_num(ByVal num As String, ByVal lindex As Integer) As String
        ' Starting empty means both an empty list and a scan with no hit return an empty string,
        ' so callers can test for that one value.
        Dim result As String = ""
        Dim found As String
        ' With WIN_ALL2 empty, Count - 1 is -1 and the body never runs. Entry order is priority
        ' order, because an earlier entry that hits hides every later one.
        For idx As Integer = 0 To WIN_ALL2.Count - 1
            ' Cleared on each pass so the outcome of this entry alone decides whether the loop
            ' stops; if no branch of the chain applies, found stays empty and the scan moves on.
            found = ""
            ' Conditions are tested top to bottom and only the first one that holds runs its call,
            ' so each entry reaches at most one check_ routine.
            If WIN_ALL2(idx) = "" Then
                ' Each check_ routine receives the raw num and the table, and its return value is
                ' the only signal used: non-empty means a hit.
                found = check_4ตรง(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3โต๊ดหน้า(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หน้ากลับ(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หลังกลับ(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_4โต๊ด(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3หน้า(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3หลัง(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3โต๊ด(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หน้า(num, WIN_NUM_T1)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หลัง(num, WIN_NUM_T1)
            End If
            ' Any non-empty text counts as a hit, whatever it contains. For example, with three
            ' entries where entry 0's routine returns "" and entry 1's returns text t, result
            ' becomes t at idx = 1 and entry 2 is never examined.
            If found <> "" Then
                result = found
                Exit For
            End If
        Next
        ' Either the first hit's text or the initial empty string.
        Return result
    End Function

    ''' <summary>
    ''' Same scan over WIN_ALL2 as check_num, but every routine gets WIN_NUM_T2, so one number can
    ''' hit in one table and miss in another.
    ''' </summary>
    Public Function check_num2(ByVal num As String, ByVal lindex As Integer) As String
        Dim result As String = ""
        Dim found As String
        ' Same ordering rule as check_num: the first list entry whose routine returns text decides
        ' the result.
        For idx As Integer = 0 To WIN_ALL2.Count - 1
            found = ""
            If WIN_ALL2(idx) = "" Then
                ' Only the table argument differs from the matching call in check_num.
                found = check_4ตรง(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3โต๊ดหน้า(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หน้ากลับ(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หลังกลับ(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_4โต๊ด(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3หน้า(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3หลัง(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3โต๊ด(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หน้า(num, WIN_NUM_T2)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หลัง(num, WIN_NUM_T2)
            End If
            ' Stops at the first hit, so later entries cannot override it.
            If found <> "" Then
                result = found
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Same scan over WIN_ALL2, bound to WIN_NUM_T3.
    ''' </summary>
    Public Function check_num3(ByVal num As String, ByVal lindex As Integer) As String
        Dim result As String = ""
        Dim found As String
        For idx As Integer = 0 To WIN_ALL2.Count - 1
            found = ""
            If WIN_ALL2(idx) = "" Then
                ' The chain order and routines are identical to check_num, keeping the four
                ' WIN_ALL2 variants in step when a branch is added or reordered.
                found = check_4ตรง(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3โต๊ดหน้า(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หน้ากลับ(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หลังกลับ(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_4โต๊ด(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3หน้า(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3หลัง(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3โต๊ด(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หน้า(num, WIN_NUM_T3)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หลัง(num, WIN_NUM_T3)
            End If
            If found <> "" Then
                result = found
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Same scan over WIN_ALL2, bound to WIN_NUM_T4.
    ''' </summary>
    Public Function check_num4(ByVal num As String, ByVal lindex As Integer) As String
        Dim result As String = ""
        Dim found As String
        For idx As Integer = 0 To WIN_ALL2.Count - 1
            found = ""
            If WIN_ALL2(idx) = "" Then
                found = check_4ตรง(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3โต๊ดหน้า(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หน้ากลับ(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หลังกลับ(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_4โต๊ด(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3หน้า(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3หลัง(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_3โต๊ด(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หน้า(num, WIN_NUM_T4)
            ElseIf WIN_ALL2(idx) = "" Then
                found = check_2หลัง(num, WIN_NUM_T4)
            End If
            ' First non-empty result wins and ends the loop.
            If found <> "" Then
                result = found
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Walks KEEP_ALL2 instead of WIN_ALL2 and passes WIN_NUM_T1. Only the list that supplies the
    ''' entries and their order differs from check_num, so the same number can give different
    ''' results in the two functions.
    ''' </summary>
    Public Function check_numK(ByVal num As String, ByVal lindex As Integer) As String
        Dim result As String = ""
        Dim found As String
        ' An empty KEEP_ALL2 skips the loop and returns an empty string.
        For idx As Integer = 0 To KEEP_ALL2.Count - 1
            found = ""
            ' Entries of KEEP_ALL2 are compared in the same order as WIN_ALL2 entries in
            ' check_num, so both lists select routines the same way.
            If KEEP_ALL2(idx) = "" Then
                found = check_4ตรง(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3โต๊ดหน้า(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หน้ากลับ(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หลังกลับ(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_4โต๊ด(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3หน้า(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3หลัง(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3โต๊ด(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หน้า(num, WIN_NUM_T1)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หลัง(num, WIN_NUM_T1)
            End If
            ' As in the WIN_ALL2 variants, the first entry whose routine returns text decides the
            ' result.
            If found <> "" Then
                result = found
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' KEEP_ALL2 scan bound to WIN_NUM_T2.
    ''' </summary>
    Public Function check_numK2(ByVal num As String, ByVal lindex As Integer) As String
        Dim result As String = ""
        Dim found As String
        ' Loops over KEEP_ALL2, not WIN_ALL2, even though the table matches check_num2.
        For idx As Integer = 0 To KEEP_ALL2.Count - 1
            found = ""
            If KEEP_ALL2(idx) = "" Then
                found = check_4ตรง(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3โต๊ดหน้า(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หน้ากลับ(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หลังกลับ(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_4โต๊ด(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3หน้า(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3หลัง(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3โต๊ด(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หน้า(num, WIN_NUM_T2)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หลัง(num, WIN_NUM_T2)
            End If
            If found <> "" Then
                result = found
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' KEEP_ALL2 scan bound to WIN_NUM_T3.
    ''' </summary>
    Public Function check_numK3(ByVal num As String, ByVal lindex As Integer) As String
        Dim result As String = ""
        Dim found As String
        For idx As Integer = 0 To KEEP_ALL2.Count - 1
            found = ""
            If KEEP_ALL2(idx) = "" Then
                found = check_4ตรง(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3โต๊ดหน้า(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หน้ากลับ(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หลังกลับ(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_4โต๊ด(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3หน้า(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3หลัง(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_3โต๊ด(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หน้า(num, WIN_NUM_T3)
            ElseIf KEEP_ALL2(idx) = "" Then
                found = check_2หลัง(num, WIN_NUM_T3)
            End If
            ' Exits on the first hit so the returned text always comes from the earliest matching
            ' KEEP_ALL2 entry.
            If found <> "" Then
                result = found
                Exit For
            End If
        Next
        ' Empty when no KEEP_ALL2 entry produced a hit against WIN_NUM_T3.
        Return result
    End Function
End Class
