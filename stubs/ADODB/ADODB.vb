' Stand-in for the ADODB COM library (Microsoft ActiveX Data Objects), which no registry serves.
' Only the members that the program calls. No OLE DB provider (Jet, ACE, SQLOLEDB) can be had
' here, so Open fails as ADO does when the connection string names a provider that is not
' installed.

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
        Private _state As ObjectStateEnum = ObjectStateEnum.adStateClosed

        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer

        ''' <summary>1 (adStateOpen) while open, else 0 (adStateClosed).</summary>
        Public ReadOnly Property State As Integer
            Get
                Return _state
            End Get
        End Property

        Public Sub Open(ByVal ConnectionString As String)
            Throw New System.Runtime.InteropServices.COMException("Provider cannot be found. It may not be properly installed.", &H800A0E7A)
        End Sub

        Public Sub Close()
            If _state <> ObjectStateEnum.adStateOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            _state = ObjectStateEnum.adStateClosed
        End Sub
    End Class

End Namespace
