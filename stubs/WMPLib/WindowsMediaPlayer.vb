' Stand-in for WMPLib, the Windows Media Player COM control, which can't be had here (no COM, no
' Windows). It plays nothing: it keeps the URL, the volume and the play state that irplay sets and
' reads. Only the members that irplay calls are here.

Public Enum WMPPlayState
    wmppsUndefined
    wmppsStopped
    wmppsPlaying
    wmppsReady
End Enum

Public Class WindowsMediaPlayer
    Public URL As String = ""
    Public playState As WMPPlayState = WMPPlayState.wmppsUndefined
    Public ReadOnly controls As New IWMPControls(Me)
    Public ReadOnly settings As New IWMPSettings

    Public Sub close()
        URL = ""
        playState = WMPPlayState.wmppsUndefined
    End Sub
End Class

Public Class WindowsMediaPlayerClass
    Inherits WindowsMediaPlayer
End Class

Public Class IWMPControls
    Private ReadOnly player As WindowsMediaPlayer

    Public Sub New(ByVal owner As WindowsMediaPlayer)
        player = owner
    End Sub

    Public Sub play()
        If player.URL <> "" Then player.playState = WMPPlayState.wmppsPlaying
    End Sub

    Public Sub [stop]()
        player.playState = WMPPlayState.wmppsStopped
    End Sub
End Class

Public Class IWMPSettings
    Public volume As Integer = 50
End Class
