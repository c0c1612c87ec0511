' Stand-in for the ADODB COM library (Microsoft ActiveX Data Objects), which no registry serves.
' Only the members that the program calls: a Connection that hands its connection string on to
' System.Data.OleDb, and the cursor location enum.
Imports System.Data
Imports System.Data.OleDb

Namespace ADODB

    Public Enum CursorLocationEnum
        adUseNone = 1
        adUseServer = 2
        adUseClient = 3
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Connection
        Private _conn As OleDbConnection

        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer

        ''' <summary>1 (adStateOpen) while open, else 0 (adStateClosed).</summary>
        Public ReadOnly Property State As Integer
            Get
                If _conn IsNot Nothing AndAlso _conn.State = ConnectionState.Open Then Return ObjectStateEnum.adStateOpen
                Return ObjectStateEnum.adStateClosed
            End Get
        End Property

        Public Sub Open(ByVal ConnectionString As String)
            Dim c As New OleDbConnection(ConnectionString)
            c.Open()
            _conn = c
        End Sub

        Public Sub Close()
            If _conn Is Nothing OrElse _conn.State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is closed.")
            _conn.Close()
            _conn = Nothing
        End Sub
    End Class

End Namespace
