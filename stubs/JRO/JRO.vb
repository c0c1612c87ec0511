' Stand-in for the JRO COM library (Microsoft Jet and Replication Objects), which no registry
' serves. JetEngine.CompactDatabase writes the source database, named by the Data Source of its
' connection string, to the destination's Data Source; it does not rewrite the Access file
' format, which no served package handles.
Imports System.Data.Common
Imports System.IO

Namespace JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim source As String = DataSource(SourceConnection)
            Dim destination As String = DataSource(Destconnection)
            If File.Exists(destination) Then Throw New IOException("Database '" & destination & "' already exists.")
            File.Copy(source, destination)
        End Sub

        Private Shared Function DataSource(ByVal connection As String) As String
            Dim b As New DbConnectionStringBuilder()
            b.ConnectionString = connection
            Dim value As Object = Nothing
            If Not b.TryGetValue("Data Source", value) Then Throw New ArgumentException("No Data Source in '" & connection & "'.")
            Return CStr(value)
        End Function
    End Class

End Namespace
