' Stand-in for the Windows Media Player control (AxWMPLib.AxWindowsMediaPlayer and the WMPLib types it
' hands out). Media Player is a device/host that is not to be had here: this plain Control keeps the
' URL, volume, mute and play state and raises DoubleClickEvent, and plays no sound.
Namespace AxWMPLib

    Public Class _WMPOCXEvents_DoubleClickEvent
        Inherits EventArgs
    End Class

    Public Delegate Sub _WMPOCXEvents_DoubleClickEventHandler(sender As Object, e As _WMPOCXEvents_DoubleClickEvent)

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private _url As String = ""
        Private ReadOnly _controls As New WMPLib.WMPControls(Me)

        Public Event DoubleClickEvent As _WMPOCXEvents_DoubleClickEventHandler

        Public ReadOnly Property Ctlcontrols As WMPLib.WMPControls
            Get
                Return _controls
            End Get
        End Property

        Public ReadOnly Property settings As New WMPLib.WMPSettings
        Public ReadOnly Property currentMedia As New WMPLib.WMPMedia
        Private _state As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined

        Public Property playState As WMPLib.WMPPlayState
            Get
                Return _state
            End Get
            Friend Set(value As WMPLib.WMPPlayState)
                _state = value
            End Set
        End Property

        Public Property enableContextMenu As Boolean = True
        Public Property windowlessVideo As Boolean
        Public Property fullScreen As Boolean

        ''' <summary>The media to play; a new one starts out stopped and is named after its last path part.</summary>
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = If(value, "")
                playState = If(_url = "", WMPLib.WMPPlayState.wmppsUndefined, WMPLib.WMPPlayState.wmppsStopped)
                Dim name As String = _url.TrimEnd("/"c)
                name = name.Substring(name.LastIndexOfAny({"/"c, "\"c}) + 1)
                If name.Contains(".") Then name = name.Substring(0, name.LastIndexOf("."c))
                currentMedia.name = name
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DoubleClickEvent(Me, New _WMPOCXEvents_DoubleClickEvent)
        End Sub

        ' Designer code brackets a hosted control's setup with BeginInit/EndInit; nothing to do here.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace

Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPlaying = 3
    End Enum

    Public Class WMPControls
        Private ReadOnly _player As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(player As AxWMPLib.AxWindowsMediaPlayer)
            _player = player
        End Sub

        ''' <summary>Plays the current URL; with no URL nothing changes.</summary>
        Public Sub play()
            If _player.URL <> "" Then _player.playState = WMPPlayState.wmppsPlaying
        End Sub

        Public Sub [stop]()
            If _player.URL <> "" Then _player.playState = WMPPlayState.wmppsStopped
        End Sub
    End Class

    Public Class WMPSettings
        Private _volume As Integer = 50

        Public Property mute As Boolean

        ''' <summary>0 to 100.</summary>
        Public Property volume As Integer
            Get
                Return _volume
            End Get
            Set(value As Integer)
                _volume = Math.Max(0, Math.Min(100, value))
            End Set
        End Property
    End Class

    Public Class WMPMedia
        Public Property name As String = ""
    End Class

End Namespace
