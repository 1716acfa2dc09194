' Stand-in for Windows Media Player's control (WMPLib), which can't be had here.
' It makes no sound: it opens the file, reads its length and title with TagLibSharp, and keeps
' the play state and a position that moves on with the clock while playing.
Imports System.Diagnostics
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Only these play states exist in this stub, while the WMPPlayState of Windows Media Player also
''' has values for scanning, buffering, waiting, transitioning and reconnecting, which nothing here
''' ever reports.
''' </summary>
Public Enum WMPPlayState
    wmppsUndefined = 0
    wmppsStopped = 1
    wmppsPaused = 2
    wmppsPlaying = 3
    wmppsMediaEnded = 8
    wmppsReady = 10
End Enum

Public Class WindowsMediaPlayer
    Public Event PlayStateChange(NewState As Integer)
    Public Event MediaError(pMediaObject As Object)

    Private ReadOnly EndWatch As New Timer With {.Interval = 100}
    Private Url_ As String = ""

    Public Sub New()
        controls = New PlayerControls(Me)
        AddHandler EndWatch.Tick, AddressOf CheckForEnd
    End Sub

    Public ReadOnly Property controls As PlayerControls
    Public ReadOnly Property settings As New PlayerSettings
    Public Property currentMedia As New PlayerMedia("", 0)
    Public Property playState As WMPPlayState = WMPPlayState.wmppsUndefined
    Public Property enableContextMenu As Boolean = True

    Public Property URL As String
        Get
            Return Url_
        End Get
        Set(value As String)
            controls.Halt(0)
            Url_ = value
            Try
                Using file = TagLib.File.Create(value)
                    Dim title = file.Tag.Title
                    If String.IsNullOrEmpty(title) Then title = Path.GetFileNameWithoutExtension(value)
                    currentMedia = New PlayerMedia(title, file.Properties.Duration.TotalSeconds)
                End Using
            Catch ex As Exception
                currentMedia = New PlayerMedia(Path.GetFileNameWithoutExtension(value), 0)
                playState = WMPPlayState.wmppsUndefined
                RaiseEvent MediaError(currentMedia)
                Return
            End Try
            ' Loading a URL sets Ready, or Undefined on a failed read, without raising
            ' PlayStateChange, unlike the Windows Media Player control, which raises that event
            ' for the states it passes through while opening media.
            playState = WMPPlayState.wmppsReady
            If settings.autoStart Then controls.play()
        End Set
    End Property

    Friend Sub ChangeState(state As WMPPlayState)
        playState = state
        EndWatch.Enabled = (state = WMPPlayState.wmppsPlaying)
        RaiseEvent PlayStateChange(state)
    End Sub

    Private Sub CheckForEnd(sender As Object, e As EventArgs)
        If controls.currentPosition >= currentMedia.duration Then
            controls.Halt(0)
            ChangeState(WMPPlayState.wmppsMediaEnded)
        End If
    End Sub

    Friend Shared Function MinutesAndSeconds(seconds As Double) As String
        Dim whole = CInt(Math.Floor(seconds))
        Return String.Format("{0:00}:{1:00}", whole \ 60, whole Mod 60)
    End Function
End Class

Public Class PlayerControls
    Private ReadOnly Owner As WindowsMediaPlayer
    Private ReadOnly Clock As New Stopwatch
    Private StartedAt As Double

    Friend Sub New(owner As WindowsMediaPlayer)
        Me.Owner = owner
    End Sub

    Public Property currentPosition As Double
        Get
            Return Math.Min(StartedAt + Clock.Elapsed.TotalSeconds, Owner.currentMedia.duration)
        End Get
        Set(value As Double)
            StartedAt = Math.Max(0, Math.Min(value, Owner.currentMedia.duration))
            If Clock.IsRunning Then Clock.Restart() Else Clock.Reset()
        End Set
    End Property

    Public ReadOnly Property currentPositionString As String
        Get
            Return WindowsMediaPlayer.MinutesAndSeconds(currentPosition)
        End Get
    End Property

    ''' <summary>Holds the clock at a position without raising any state.</summary>
    Friend Sub Halt(position As Double)
        Clock.Reset()
        StartedAt = position
    End Sub

    Public Sub play()
        If Owner.playState = WMPPlayState.wmppsUndefined Then Return
        Clock.Start()
        Owner.ChangeState(WMPPlayState.wmppsPlaying)
    End Sub

    Public Sub pause()
        Halt(currentPosition)
        Owner.ChangeState(WMPPlayState.wmppsPaused)
    End Sub

    Public Sub [stop]()
        Halt(0)
        Owner.ChangeState(WMPPlayState.wmppsStopped)
    End Sub
End Class

Public Class PlayerSettings
    Private Volume_ As Integer = 50
    Public Property autoStart As Boolean = True

    Public Property volume As Integer
        Get
            Return Volume_
        End Get
        Set(value As Integer)
            Volume_ = Math.Max(0, Math.Min(100, value))
        End Set
    End Property
End Class

Public Class PlayerMedia
    Public Sub New(name As String, duration As Double)
        Me.name = name
        Me.duration = duration
    End Sub

    Public ReadOnly Property name As String
    Public ReadOnly Property duration As Double

    Public ReadOnly Property durationString As String
        Get
            Return WindowsMediaPlayer.MinutesAndSeconds(duration)
        End Get
    End Property
End Class
