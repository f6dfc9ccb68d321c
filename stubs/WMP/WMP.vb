' Stand-in for the Windows Media Player control (AxWMPLib / WMPLib), which cannot be had: it plays
' nothing and shows its URL and play state as text; it keeps what the code sets and raises
' PlayStateChange and PositionChange when they change.
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Label
        Implements System.ComponentModel.ISupportInitialize
        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event PositionChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PositionChangeEvent)
        Public ReadOnly Ctlcontrols As New WMPLib.IWMPControls(Me), settings As New WMPLib.IWMPSettings
        Public enableContextMenu, stretchToFit As Boolean, OcxState As AxHost.State, ContainingControl As ContainerControl
        Private mURL As String = "", mState As WMPLib.WMPPlayState

        Public Sub New()
            BackColor = Color.Black
            ForeColor = Color.White
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Property URL As String
            Get
                Return mURL
            End Get
            Set(ByVal value As String)
                mURL = value
                ' A non-empty URL only stops here, while the real player, with autoStart on by
                ' default, starts playing it.
                SetState(If(value = "", WMPLib.WMPPlayState.wmppsUndefined, WMPLib.WMPPlayState.wmppsStopped))
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return mState
            End Get
        End Property

        Friend Sub SetState(ByVal state As WMPLib.WMPPlayState)
            Text = mURL & vbCrLf & state.ToString.Substring(5)
            If state = mState Then Exit Sub
            mState = state
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(state))
        End Sub

        Friend Sub OnPositionChange(ByVal oldPosition As Double, ByVal newPosition As Double)
            RaiseEvent PositionChange(Me, New _WMPOCXEvents_PositionChangeEvent(oldPosition, newPosition))
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_PositionChangeEvent
        Public oldPosition, newPosition As Double

        Public Sub New(ByVal oldPosition As Double, ByVal newPosition As Double)
            Me.oldPosition = oldPosition
            Me.newPosition = newPosition
        End Sub
    End Class
End Namespace

Namespace WMPLib
    ''' <summary>
    ''' The real WMPPlayState has these four at the same values plus others, such as buffering and
    ''' media ended, which this stub never reports.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined
        wmppsStopped
        wmppsPaused
        wmppsPlaying
    End Enum

    Public Class IWMPSettings
        Public volume As Integer = 50, mute As Boolean
    End Class

    Public Class IWMPControls
        Private ReadOnly Player As AxWMPLib.AxWindowsMediaPlayer
        Private mPosition As Double

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            Me.Player = player
        End Sub

        Public Sub play()
            If Player.URL <> "" Then Player.SetState(WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub pause()
            If Player.playState = WMPPlayState.wmppsPlaying Then Player.SetState(WMPPlayState.wmppsPaused)
        End Sub

        Public Sub [stop]()
            If Player.playState > WMPPlayState.wmppsStopped Then Player.SetState(WMPPlayState.wmppsStopped)
            currentPosition = 0
        End Sub

        ''' <summary>
        ''' Unlike the real player, nothing advances the position during play; it changes only when
        ''' set or on stop.
        ''' </summary>
        Public Property currentPosition As Double
            Get
                Return mPosition
            End Get
            Set(ByVal value As Double)
                Dim oldPosition As Double = mPosition
                mPosition = value
                If value <> oldPosition Then Player.OnPositionChange(oldPosition, value)
            End Set
        End Property
    End Class
End Namespace
