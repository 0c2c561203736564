' A plain stand-in for the Windows Media Player control, a host program reached through COM,
' which these machines lack. It drives no sound device: it reads the chosen MP3's real duration
' (NLayer), keeps the volume, balance and mute as set, and keeps the play state and the position
' on a clock, which runs five times faster while fast-forwarding. At the end of the track the
' player stops and the position returns to 0.
Namespace Global.WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsScanForward = 4
    End Enum

    ''' <summary>
    ''' The loaded track; its duration is in seconds, and 0 where the file can't be read as MP3.
    ''' </summary>
    Public Class Media
        Public ReadOnly Property duration As Double

        Friend Sub New(ByVal path As String)
            Try
                Using file As New NLayer.MpegFile(path)
                    duration = file.Duration.TotalSeconds
                End Using
            Catch
            End Try
        End Sub
    End Class

    Public Class PlayerSettings
        Public Property volume As Integer
        Public Property balance As Integer
        Public Property mute As Boolean
    End Class

    Public Class PlayerControls
        Private Const FastForwardRate As Double = 5
        Private ReadOnly Clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Private Position As Double
        Private Rate As Double
        Private PlayState As WMPPlayState
        Friend Media As Media

        Friend Sub Open(ByVal track As Media)
            Media = track
            Position = 0
            play()
        End Sub

        Friend ReadOnly Property State As WMPPlayState
            Get
                Advance()
                Return PlayState
            End Get
        End Property

        ''' <summary>
        ''' Moves the position on by the time the clock ran; past the end the track stops.
        ''' </summary>
        Private Sub Advance()
            Position += Clock.Elapsed.TotalSeconds * Rate
            Clock.Restart()
            If Rate > 0 AndAlso Position >= Media.duration Then
                PlayState = WMPPlayState.wmppsStopped
                Rate = 0
                Position = 0
            End If
        End Sub

        Private Sub Run(ByVal newState As WMPPlayState, ByVal newRate As Double)
            If Media Is Nothing Then Return
            Advance()
            PlayState = newState
            Rate = newRate
        End Sub

        Public Sub play()
            Run(WMPPlayState.wmppsPlaying, 1)
        End Sub

        Public Sub pause()
            Run(WMPPlayState.wmppsPaused, 0)
        End Sub

        Public Sub [stop]()
            Run(WMPPlayState.wmppsStopped, 0)
            Position = 0
        End Sub

        Public Sub fastForward()
            Run(WMPPlayState.wmppsScanForward, FastForwardRate)
        End Sub

        Public Property currentPosition As Double
            Get
                Advance()
                Return Position
            End Get
            Set(ByVal value As Double)
                Advance()
                Position = value
            End Set
        End Property

        Public ReadOnly Property currentPositionString As String
            Get
                Dim seconds As Integer = Int(currentPosition)
                Return String.Format("{0:00}:{1:00}", seconds \ 60, seconds Mod 60)
            End Get
        End Property
    End Class

End Namespace

Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State
        Public ReadOnly Property Ctlcontrols As New WMPLib.PlayerControls
        Public ReadOnly Property settings As New WMPLib.PlayerSettings

        ''' <summary>
        ''' Loads the file and starts playing it.
        ''' </summary>
        Public WriteOnly Property URL As String
            Set(ByVal value As String)
                Ctlcontrols.Open(New WMPLib.Media(value))
            End Set
        End Property

        Public ReadOnly Property currentMedia As WMPLib.Media
            Get
                Return Ctlcontrols.Media
            End Get
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return Ctlcontrols.State
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
