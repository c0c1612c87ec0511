' Stand-in for the Windows Media Player control (WMPLib and its AxWMPLib wrapper), which no
' registry serves. A media player is a renderer: this plain control keeps what the program sets
' (URL, settings.volume, uiMode, OcxState) and plays nothing.

Namespace WMPLib

    Public Class IWMPSettings
        Private _volume As Integer = 50

        ''' <summary>0 to 100.</summary>
        Public Property volume As Integer
            Get
                Return _volume
            End Get
            Set(ByVal value As Integer)
                _volume = Math.Max(0, Math.Min(100, value))
            End Set
        End Property
    End Class

End Namespace

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control

        Public Property URL As String = ""
        Public Property uiMode As String = "full"
        Public Property PlayStateChange As Boolean
        Public Property OcxState As AxHost.State
        Public ReadOnly Property settings As WMPLib.IWMPSettings = New WMPLib.IWMPSettings()
    End Class

End Namespace
