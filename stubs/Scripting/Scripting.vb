' Stand-in for the Scripting COM library's FileSystemObject (scrrun), which no registry serves.
' CreateObject("Scripting.FileSystemObject") finds this class by its full name. Only the members
' that the program calls: GetDriveName, GetDrive, and a Drive's IsReady and SerialNumber, read
' from the file system that holds the path (statvfs's file system id).
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Scripting

    Public Class FileSystemObject

        ''' <summary>The drive part of a path: "C:" for "C:\x", "/" for "/x", "" for a relative path.</summary>
        Public Function GetDriveName(ByVal Path As String) As String
            Dim root As String = System.IO.Path.GetPathRoot(Path)
            If String.IsNullOrEmpty(root) Then Return ""
            If root.Length > 1 Then root = root.TrimEnd("\"c, "/"c)
            Return root
        End Function

        Public Function GetDrive(ByVal DriveSpec As String) As Drive
            If String.IsNullOrEmpty(DriveSpec) Then Throw New IOException("Device unavailable")
            Return New Drive(DriveSpec)
        End Function
    End Class

    Public Class Drive
        Private ReadOnly _path As String

        Friend Sub New(ByVal path As String)
            _path = path
        End Sub

        Public ReadOnly Property IsReady As Boolean
            Get
                Dim root As String = _path
                If root.EndsWith(":") Then root &= "\"
                Return New DriveInfo(root).IsReady
            End Get
        End Property

        ''' <summary>The file system's 32-bit id, as the volume serial number.</summary>
        Public ReadOnly Property SerialNumber As Integer
            Get
                ' struct statvfs on 64-bit Linux: eight 8-byte counts, then f_fsid.
                Dim buf(127) As Byte
                If statvfs(_path, buf) <> 0 Then Throw New IOException("Device unavailable")
                Return BitConverter.ToInt32(buf, 64)
            End Get
        End Property

        <DllImport("libc", SetLastError:=True)>
        Private Shared Function statvfs(ByVal path As String, ByVal buf As Byte()) As Integer
        End Function
    End Class

End Namespace
