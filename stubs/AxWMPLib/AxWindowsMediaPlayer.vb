' Stand-in for the Windows Media Player ActiveX control (AxWMPLib/WMPLib), which is COM and
' does not exist here. It plays nothing: it keeps the URL, the play state, mute and volume that
' the program sets, so that the program's controls and captions follow them.

Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

End Namespace

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly controls As New PlayerControls(Me)
        Private ReadOnly playerSettings As New PlayerSettings()

        Public Property URL As String = ""
        Public Property playState As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public ReadOnly Property Ctlcontrols As PlayerControls
            Get
                Return controls
            End Get
        End Property

        Public ReadOnly Property settings As PlayerSettings
            Get
                Return playerSettings
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class PlayerControls

        Private ReadOnly player As AxWindowsMediaPlayer

        Friend Sub New(ByVal owner As AxWindowsMediaPlayer)
            player = owner
        End Sub

        ' Playing needs a URL; without one the state stays as it was.
        Public Sub play()
            If Not String.IsNullOrEmpty(player.URL) Then player.playState = WMPLib.WMPPlayState.wmppsPlaying
        End Sub

        Public Sub [stop]()
            player.playState = WMPLib.WMPPlayState.wmppsStopped
        End Sub

    End Class

    Public Class PlayerSettings

        Public Property mute As Boolean
        Public Property volume As Integer = 50

    End Class

End Namespace
