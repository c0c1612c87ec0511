Imports ADODB
Imports System.Data.OleDb
Imports System.Management
Imports System.IO
Imports System.ServiceProcess
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevComponents.DotNetBar
Partial Module LottoModule
    ''' <summary>
    ''' Logs the query, then rewrites date syntax for the active Database_Mode. Any other mode value
    ''' falls through and returns Nothing. Values given after the command are bound to its
    ''' placeholders @p0, @p1... in order.
    ''' </summary>
    Public Function connect(ByVal command As String, ByVal ParamArray values() As Object) As DataSet
        If FrmTestLog.ISHOWWW Then
            FrmTestLog.ListView1.Items.Add(Format(Date.Now, "dd/MM/yyyy hh:mm:ss") & " : " & command)
            Try
                FrmTestLog.ListView1.EnsureVisible(FrmTestLog.ListView1.Items.Count - 1)
            Catch ex As Exception

            End Try
        End If
        debugSMS(command)
        If Database_Mode = "SQL_SERVER" Then
            ' Only one casing is rewritten per call, and either way the ", 126)" style code is
            ' turned into a date pattern.
            If command.IndexOf("CONVERT(VARCHAR, ") <> -1 Then
                command = command.Replace("CONVERT(VARCHAR, ", " FORMAT(")
                command = command.Replace(", 126)", ", 'yyyy-MM-dd')")
            ElseIf command.IndexOf("CONVERT(varchar, ") <> -1 Then
                command = command.Replace("CONVERT(varchar, ", "FORMAT(")
                command = command.Replace(", 126)", ", 'yyyy-MM-dd')")
            End If
            Return MSSQL.connectSQL(command, values)
        ElseIf Database_Mode = "MYSQL" Then
            If command.IndexOf("CONVERT(VARCHAR, ") <> -1 Then
                command = command.Replace("CONVERT(VARCHAR, ", " DATE_FORMAT(")
                command = command.Replace(", 126)", ", '%Y-%m-%d')")
            ElseIf command.IndexOf("CONVERT(varchar, ") <> -1 Then
                command = command.Replace("CONVERT(varchar, ", "DATE_FORMAT(")
                command = command.Replace(", 126)", ", '%Y-%m-%d')")
            End If
            If command.IndexOf("DateADD(") <> -1 Then
                ' DateADD(unit, number, date) takes MySQL's TIMESTAMPADD arguments in the same
                ' order, so each call is renamed where it stands.
                command = command.Replace("DateADD(", "TIMESTAMPADD(")
            End If
            ' GETDATE() and NEWID() are rewritten only on the MySQL path.
            command = command.Replace("GETDATE()", " SYSDATE()").Replace("NEWID()", " UUID()")
            Return MYSQL.connectMy(command, values)
        ElseIf Database_Mode = "MSSQLSERVER2008" Then
            Dim BB As New DataSet
            BB.Tables.Add(0)
            Try
                da = New OleDbDataAdapter(command, Aconn)
                For i = 0 To values.Length - 1
                    da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
                Next
                BB.Tables.Clear()
                da.Fill(BB)
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCrLf & command)
                AccessError = ex.Message
                ' On failure, callers still get one empty table, so Tables(0) can be read, and
                ' AccessError holds the message.
                BB.Tables.Clear()
                BB.Tables.Add(0)
                Return BB
            End Try
            Return BB
        End If
    End Function
    ''' <summary>
    ''' Always runs through the OLE DB connection whatever Database_Mode is. Rows are discarded, and
    ''' only success is reported.
    ''' </summary>
    Public Function connectReturnError(ByVal command As String) As Boolean
        Dim BB As New DataSet
        BB.Tables.Add(0)
        Try
            da = New OleDbDataAdapter(command, Aconn)
            BB.Tables.Clear()
            da.Fill(BB)
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function
    Public Function Search_ID(ByVal command As String, ByVal tables As String) As Integer
        Dim tasn As DataSet
        tasn = connect(command)
        If tasn.Tables(0).Rows.Count = 0 Then
            Return 1
        Else
            Try
                ' A NULL or non-numeric value makes the addition throw, giving 1.
                Return CInt(tasn.Tables(0).Rows(0).Item(tables) + 1)
            Catch ex As Exception
                Return 1
            End Try
        End If
    End Function
    Public Function CalculateMD5(ByVal s As String) As String

        ' UTF-16 little-endian bytes. The same text under another encoding hashes differently. The
        ' output is 32 lowercase hex characters.
        Return CalculateMD5(s, New Text.UnicodeEncoding())

    End Function


    Private Function CalculateMD5(ByVal s As String, ByVal enc As Text.Encoding) As String

        'Declare the hashing object
        Dim md5 As New Security.Cryptography.MD5CryptoServiceProvider

        'Declare the template of the string (what will contain the output data).
        Dim sb As New Text.StringBuilder(32)

        'Extract the bytes from the string
        Dim data() As Byte = enc.GetBytes(s)

        'Hash the string data
        Dim result() As Byte = md5.ComputeHash(data)

        'Convert the hash bytes into the corresponding text
        Dim b As Byte
        For Each b In result
            sb.Append(String.Format(b.ToString("x2")))
        Next

        'Restituisce l'hash appena calcolato
        Return sb.ToString

    End Function
    Public Sub load_data_settings()
        data_local.local.Rows.Clear()
        Dim tasn As DataSet = connect("SELECT * FROM settings")
        ' Only the first row is used, and an empty settings table makes Rows(0) throw.
        data_local.local.AddlocalRow(tasn.Tables(0).Rows(0).Item("toolbar").ToString, tasn.Tables(0).Rows(0).Item("sub_toolbar").ToString, tasn.Tables(0).Rows(0).Item("second_toolbar").ToString, tasn.Tables(0).Rows(0).Item("lang").ToString, tasn.Tables(0).Rows(0).Item("font").ToString, tasn.Tables(0).Rows(0).Item("size").ToString, tasn.Tables(0).Rows(0).Item("bold").ToString, tasn.Tables(0).Rows(0).Item("color").ToString, tasn.Tables(0).Rows(0).Item("background_color").ToString, tasn.Tables(0).Rows(0).Item("bar_color").ToString, tasn.Tables(0).Rows(0).Item("pic_path").ToString)

    End Sub
    Public Function get_id(ByVal Tables As String, ByVal Column As String) As Integer
        Dim ID As Integer = 0
        ' Table and column are joined into the SQL text, so they must be plain identifiers. On an
        ' empty table MAX returns one NULL row, so the catch yields 1. A MAX of 41 gives 42.
        Dim rs As DataSet = connect("SELECT MAX(" & Column & ") AS ID  FROM " & Tables)
        If rs.Tables(0).Rows.Count = 0 Then
            ID = 1
        Else
            Try
                ID = CInt(rs.Tables(0).Rows(0).Item("ID") + 1)
            Catch ex As Exception
                ID = 1
            End Try
        End If
        rs.Dispose()
        Return ID


    End Function
    Public Function FormatFileSize(ByVal lngFileSize As Long) As String

        Dim iLoopCount As Integer = 0
        Dim strSuffix As String = ""
        Dim fFileSize As Single = lngFileSize


        ' Divide by 1024 until the file size is less than 1000.
        Do
            ' The threshold is 1000 but the divisor is 1024, so 1,500,000 gives 1464.84 then 1.43
            ' MB, and 1000 gives 0.98 KB.
            If Int(fFileSize) >= 1000 Then
                iLoopCount = iLoopCount + 1
            Else
                Exit Do
            End If

            fFileSize /= 1024
        Loop


        ' Round the size to 2 decimal places.
        fFileSize = Math.Round(fFileSize, 2)


        Select Case iLoopCount
            Case 0 : strSuffix = " Bytes"
            Case 1 : strSuffix = " KB"
            Case 2 : strSuffix = " MB"
            Case 3 : strSuffix = " GB"
            Case 4 : strSuffix = " TB"
            Case 5 : strSuffix = " PB"
            Case 6 : strSuffix = " HB"
            Case 7 : strSuffix = " JB"
            Case 8 : strSuffix = " KO"
            Case Else : strSuffix = ""
        End Select


        ' The suffixes already start with a space, so one space separates number and unit.
        Return Format(fFileSize, "General Number") & strSuffix

    End Function
    ''' <summary>
    ''' Zero or non-numeric input gives "". Otherwise decimal text, so "05" becomes "5".
    ''' </summary>
    Public Function addnum(ByVal nn As String) As String
        Dim aa As String = ""
        If IsNumeric(nn) = True Then
            If CDec(nn) = CDec(0) Then
                aa = ""
            Else
                aa = CDec(nn)
            End If
        Else
            aa = ""
        End If
        Return aa
    End Function


End Module
