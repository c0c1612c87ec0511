''' <summary>
''' A set of sound clips, each loaded under a key; Play starts the clip of a key and returns at
''' once. A key that was never added plays nothing.
''' </summary>
Public Class MultiSounds
    Protected ReadOnly Sounds As New Dictionary(Of String, System.Media.SoundPlayer)

    Public Sub AddSound(ByVal key As String, ByVal fileName As String)
        Sounds(key) = New System.Media.SoundPlayer(fileName)
    End Sub

    Public Overridable Sub Play(ByVal key As String)
        If Sounds.ContainsKey(key) Then Sounds(key).Play()
    End Sub
End Class

''' <summary>
''' The player of ProcessThreadSound6, whose every clip runs on its own thread: Play returns when
''' the clip has finished.
''' </summary>
Public Class MultiSounds6
    Inherits MultiSounds

    Public Overrides Sub Play(ByVal key As String)
        If Sounds.ContainsKey(key) Then Sounds(key).PlaySync()
    End Sub
End Class
