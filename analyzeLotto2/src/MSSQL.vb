Imports System.Data.SqlClient
''' <summary>
''' The SQL Server twin of MYSQL: it holds the connection settings that every back-end reads
''' (MysqlServer, MysqlUsername, MysqlPassword, MysqlDatabase), and runs queries on SQL Server
''' through System.Data.SqlClient when Database_Mode is "SQL_SERVER".
''' </summary>
Module MSSQL

    Public MysqlServer As String = ""
    Public MysqlUsername As String = ""
    Public MysqlPassword As String = ""
    Public MysqlDatabase As String = ""

    Public conn As SqlConnection

    ''' <summary>
    ''' Empty after a query that ran, otherwise the message of the last failure (MYSQL sets it too).
    ''' </summary>
    Public DataError As String = ""

    ''' <summary>
    ''' Opens conn with the settings above. It never throws: like MYSQL.connectmysql, it leaves ""
    ''' in MYSQL.MYSQL_CONNECT_ERROR after a successful open and the exception message otherwise.
    ''' </summary>
    Public Sub connectmssql()
        MYSQL.MYSQL_CONNECT_ERROR = ""
        If conn IsNot Nothing Then conn.Close()
        Try
            conn = New SqlConnection(String.Format("Data Source={0};User ID={1};Password={2};Initial Catalog={3};", _
                                    MysqlServer, MysqlUsername, MysqlPassword, MysqlDatabase))
            conn.Open()
        Catch ex As Exception
            MYSQL.MYSQL_CONNECT_ERROR = ex.Message
            Try : conn.Close() : Catch : End Try
        End Try
    End Sub

    ''' <summary>
    ''' Creates the database MysqlDatabase with its data and log files in Folder.
    ''' </summary>
    Public Sub Create_MssqlDatabase(ByVal Folder As String)
        Dim connstr_1 As String = String.Format("Data Source={0};User ID={1};Password={2};Initial Catalog=master;", _
                                    MysqlServer, MysqlUsername, MysqlPassword)
        Using conn_1 As New SqlConnection(connstr_1)
            ' CREATE DATABASE takes no parameters, so the statement is built on the server from
            ' the parameters, with QUOTENAME quoting the name and the file paths.
            Dim sql_1 As New SqlCommand("DECLARE @sql nvarchar(max) = N'CREATE DATABASE ' + QUOTENAME(@db)" & _
                " + N' ON (NAME = ' + QUOTENAME(@db) + N', FILENAME = ' + QUOTENAME(@mdf, '''') + N')'" & _
                " + N' LOG ON (NAME = ' + QUOTENAME(@db + N'_log') + N', FILENAME = ' + QUOTENAME(@ldf, '''') + N')'; EXEC (@sql);", conn_1)
            sql_1.Parameters.AddWithValue("@db", MysqlDatabase)
            sql_1.Parameters.AddWithValue("@mdf", System.IO.Path.Combine(Folder, MysqlDatabase & ".mdf"))
            sql_1.Parameters.AddWithValue("@ldf", System.IO.Path.Combine(Folder, MysqlDatabase & "_log.ldf"))
            conn_1.Open()
            sql_1.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Runs a command on conn. On failure it shows the message, keeps it in DataError and returns
    ''' one empty table named TB1, as MYSQL.ExCommandMysql does.
    ''' </summary>
    Public Function connectSQL(ByVal command As String, ByVal ParamArray values() As Object) As DataSet
        Dim DS As New DataSet
        Try
            Dim da As New SqlDataAdapter(command, conn)
            For i = 0 To values.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            da.Fill(DS)
            DataError = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            DataError = ex.Message
            DS.Tables.Clear()
            DS.Tables.Add("TB1")
        End Try
        Return DS
    End Function
End Module
