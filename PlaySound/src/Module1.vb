' Plays the llang resource sound once, then calls Application.Exit.
Imports System.Windows.Forms

Module Module1

    Sub Main()
        Dim player As New System.Media.SoundPlayer

        player = New Media.SoundPlayer(My.Resources.llang)
        player.Load()
        ' PlaySync blocks, so Application.Exit runs only after playback ends.
        player.PlaySync()

        Application.Exit()
    End Sub

End Module
