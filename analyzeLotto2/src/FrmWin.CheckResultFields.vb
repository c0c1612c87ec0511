' Validates the seven lottery result text boxes before they are used elsewhere in the form. Fields
' are checked in a fixed order: สามบน, สองล่าง, สองบน, สามล่าง1, สามล่าง2, สามหน้า1, สามหน้า2.
' Each one is tested in the same three steps: not empty, digits only, exact length.
Imports DevComponents.DotNetBar
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports MySql.Data
Imports System.Management
Imports System.ServiceProcess
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation


Partial Public Class FrmWin

    ''' <summary>
    ''' Returns False at the first failing test, after showing one message box for that field and
    ''' test only. Later fields are not examined until earlier ones pass. Returns True only when all
    ''' seven fields pass.
    ''' </summary>
    Public Function chk() As Boolean
        ' Empty text is tested before the digits check so that a blank field gets the "fill in"
        ' message rather than the "integers only" one.
        If สามบน.Text = "" Then
            MessageBox.Show("กรุณากรอก 3 ตัวบน")
            Return False
        End If
        ' The pattern matches when any character is outside 0 to 9. For example, "12a" or " 12" is
        ' rejected here. "012" passes and keeps its leading zero, because the value stays text.
        If สามบน.Text Like "*[!0-9]*" Then
            MessageBox.Show("กรุณากรอก 3 ตัวบน จำนวนเต็มเท่านั้น")
            Return False
        End If
        ' This runs only after the digits check, so TextLength counts digits alone. For example,
        ' "1234" is rejected here, while "045" passes.
        If สามบน.TextLength <> 3 Then
            MessageBox.Show("กรุณากรอก 3 ตัวบน เป็นตัวเลขจำนวน 3 หลักเท่านั้น")
            Return False
        End If

        If สองล่าง.Text = "" Then
            MessageBox.Show("กรุณากรอก 2 ตัวล่าง")
            Return False
        End If
        If สองล่าง.Text Like "*[!0-9]*" Then
            MessageBox.Show("กรุณากรอก 2 ตัวล่าง จำนวนเต็มเท่านั้น")
            Return False
        End If
        If สองล่าง.TextLength <> 2 Then
            MessageBox.Show("กรุณากรอก 2 ตัวล่าง เป็นตัวเลขจำนวน 2 หลักเท่านั้น")
            Return False
        End If

        If สองบน.Text = "" Then
            MessageBox.Show("กรุณากรอก 2 ตัวบน")
            Return False
        End If
        If สองบน.Text Like "*[!0-9]*" Then
            MessageBox.Show("กรุณากรอก 2 ตัวบน จำนวนเต็มเท่านั้น")
            Return False
        End If
        If สองบน.TextLength <> 2 Then
            MessageBox.Show("กรุณากรอก 2 ตัวบน เป็นตัวเลขจำนวน 2 หลักเท่านั้น")
            Return False
        End If

        ' The two three-digit fields suffixed 1 and 2 each get their own messages, so the user can
        ' tell which one failed.
        If สามล่าง1.Text = "" Then
            MessageBox.Show("กรุณากรอก 3 ตัวล่าง1")
            Return False
        End If
        If สามล่าง1.Text Like "*[!0-9]*" Then
            MessageBox.Show("กรุณากรอก 3 ตัวล่าง1 จำนวนเต็มเท่านั้น")
            Return False
        End If
        If สามล่าง1.TextLength <> 3 Then
            MessageBox.Show("กรุณากรอก 3 ตัวล่าง1 เป็นตัวเลขจำนวน 3 หลักเท่านั้น")
            Return False
        End If

        If สามล่าง2.Text = "" Then
            MessageBox.Show("กรุณากรอก 3 ตัวล่าง2")
            Return False
        End If
        If สามล่าง2.Text Like "*[!0-9]*" Then
            MessageBox.Show("กรุณากรอก 3 ตัวล่าง2 จำนวนเต็มเท่านั้น")
            Return False
        End If
        If สามล่าง2.TextLength <> 3 Then
            MessageBox.Show("กรุณากรอก 3 ตัวล่าง2 เป็นตัวเลขจำนวน 3 หลักเท่านั้น")
            Return False
        End If

        If สามหน้า1.Text = "" Then
            MessageBox.Show("กรุณากรอก 3 ตัวหน้า1")
            Return False
        End If
        If สามหน้า1.Text Like "*[!0-9]*" Then
            MessageBox.Show("กรุณากรอก 3 ตัวหน้า1 จำนวนเต็มเท่านั้น")
            Return False
        End If
        If สามหน้า1.TextLength <> 3 Then
            MessageBox.Show("กรุณากรอก 3 ตัวหน้า1 เป็นตัวเลขจำนวน 3 หลักเท่านั้น")
            Return False
        End If

        If สามหน้า2.Text = "" Then
            MessageBox.Show("กรุณากรอก 3 ตัวหน้า2")
            Return False
        End If
        If สามหน้า2.Text Like "*[!0-9]*" Then
            MessageBox.Show("กรุณากรอก 3 ตัวหน้า2 จำนวนเต็มเท่านั้น")
            Return False
        End If
        If สามหน้า2.TextLength <> 3 Then
            MessageBox.Show("กรุณากรอก 3 ตัวหน้า2 เป็นตัวเลขจำนวน 3 หลักเท่านั้น")
            Return False
        End If

        ' Reached only when every field is non-empty, all digits, and exactly the required length.
        Return True
    End Function
End Class
