' Stand-in for Managed DirectX 1.1 Microsoft.DirectX.AudioVideoPlayback (Windows-only, not on NuGet): only the
' members this program calls. It is a plain player with no decoder and no picture: the file must exist,
' every clip is taken as ClipSeconds (60 s) long with a DefaultFrame (320 x 240) frame, and the position
' runs on a Stopwatch while the state is Running.
Imports System.IO

Namespace Microsoft.DirectX.AudioVideoPlayback

    Public Enum StateFlags
        Stopped
        Paused
        Running
    End Enum

    Public Class Video
        ''' <summary>The length given to every clip, in seconds, as nothing here can read it from the file.</summary>
        Private Const ClipSeconds As Double = 60
        Private Shared ReadOnly DefaultFrame As New Size(320, 240)

        Private ReadOnly clock As New Stopwatch()
        Private startPosition As Double
        Private _state As StateFlags = StateFlags.Stopped

        Public Property Fullscreen As Boolean
        Public Property Owner As Control
        Public Property Size As Size = DefaultFrame

        ''' <summary>Throws FileNotFoundException when the file is missing; autoRun starts playing at once.</summary>
        Public Sub New(ByVal fileName As String, ByVal autoRun As Boolean)
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("Video file not found.", fileName)
            If autoRun Then Play()
        End Sub

        Public ReadOnly Property DefaultSize As Size
            Get
                Return DefaultFrame
            End Get
        End Property

        Public ReadOnly Property State As StateFlags
            Get
                Return _state
            End Get
        End Property

        Public ReadOnly Property Duration As Double
            Get
                Return ClipSeconds
            End Get
        End Property

        ''' <summary>Seconds from the start, stopping at Duration.</summary>
        Public Property CurrentPosition As Double
            Get
                Return Math.Min(Duration, startPosition + clock.Elapsed.TotalSeconds)
            End Get
            Set(ByVal value As Double)
                startPosition = Math.Max(0, Math.Min(Duration, value))
                If clock.IsRunning Then clock.Restart() Else clock.Reset()
            End Set
        End Property

        Public Sub Play()
            _state = StateFlags.Running
            clock.Start()
        End Sub

        Public Sub Pause()
            startPosition = CurrentPosition
            clock.Reset()
            _state = StateFlags.Paused
        End Sub

        ''' <summary>Stops and goes back to the start.</summary>
        Public Sub StopWhenReady()
            startPosition = 0
            clock.Reset()
            _state = StateFlags.Stopped
        End Sub

        ''' <summary>Stops at once and goes back to the start.</summary>
        Public Sub [Stop]()
            StopWhenReady()
        End Sub

        Public Sub Dispose()
            clock.Stop()
        End Sub

    End Class

End Namespace
