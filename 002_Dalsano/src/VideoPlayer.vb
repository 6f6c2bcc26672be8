' A user control that shows a Managed DirectX Video inside itself and keeps the clip's aspect
' ratio at the control's width. OpenFile must come first: it disposes any previous clip, creates
' the new one without starting it, and resizes the control. Play2 starts a one-second timer that
' raises PositionChanged with the position in seconds and as h.m.s text, until the end of the clip
' is reached. Stop and Pause2 turn the timer off. _ResizedFromCode stops the SizeChanged handler
' from running again while SetVideoWidth resizes the control.
Imports Microsoft.DirectX.AudioVideoPlayback

Public Class VideoPlayer
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub PositionChangedHandler(ByVal CurrentPos As Integer, ByVal CurrentPosStr As String)
    Public Event PositionChanged As PositionChangedHandler
    Public Enum PlaybackState
        Play
        Pause
        [Stop]
    End Enum
    Private WithEvents Player As Video
    Private WithEvents TimerPos As Timer = New Timer
    Private _current_Name As String
    Private _ResizedFromCode As Boolean

    Public Sub New()
        InitializeComponent()
        _current_Name = String.Empty
    End Sub

    Private Sub VideoPlayer_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Player Is Nothing Then Exit Sub

        ' SetVideoWidth sets this flag while it resizes, so its own size change is not handled a
        ' second time here.
        If _ResizedFromCode = True Then Exit Sub
        Dim resizeRatio As Double
        Dim newSize = New Size(Size.Width, Size.Height)

        ' Width is kept and height follows the clip: a 640x480 clip at width 320 gives a ratio of
        ' 0.5 and a height of 240.
        resizeRatio = newSize.Width / Player.DefaultSize.Width
        newSize.Height = Player.DefaultSize.Height * resizeRatio

        Player.Size = newSize
        ' Setting Me.Size raises SizeChanged again, but the second pass computes the same size, so
        ' the resizing stops there.
        Me.Size = newSize

    End Sub

    Public Sub OpenFile(ByVal Name As String)
        _current_Name = Name
        TimerPos.Enabled = False
        If Not Player Is Nothing Then
            Player.Stop()
            Player.Dispose()
        End If
        ' False opens the clip without starting playback, so Play2 has to be called.
        Player = New Video(Name, False)
        Player.Fullscreen = False


        Dim newSize = New Size(Size.Width, Size.Height)
        ' Making the control the owner makes the video render inside it rather than in a separate
        ' window.
        Player.Owner = Me
        Dim resizeRatio As Double
        resizeRatio = newSize.Width / Player.DefaultSize.Width
        newSize.Height = Player.DefaultSize.Height * resizeRatio

        Player.Size = newSize
        Me.Size = newSize

    End Sub

    Public Sub SetVideoWidth(ByVal nuovadimensione As Integer)

        If Player Is Nothing Then Exit Sub

        _ResizedFromCode = True
        Dim newWidth As New Size()
        newWidth.Width = nuovadimensione
        Dim resizeRatio = nuovadimensione / Player.DefaultSize.Width
        Dim newHeitgh = Player.DefaultSize.Height * resizeRatio
        newWidth.Height = newHeitgh
        Player.Size = newWidth
        Me.Size = newWidth
        _ResizedFromCode = False

    End Sub

    Public Sub Play2()
        If Player Is Nothing Then Exit Sub
        ' A 1000 ms interval means PositionChanged fires about once a second while the clip plays.
        TimerPos.Interval = 1000
        TimerPos.Enabled = True
        Player.Play()
    End Sub


    Public Sub [Stop]()
        TimerPos.Enabled = False
        If Not Player Is Nothing Then
            Player.StopWhenReady()
        End If
    End Sub

    Public Sub Pause2()
        TimerPos.Enabled = False
        If Not Player Is Nothing Then
            Player.Pause()
        End If
    End Sub


    Private Function Position(ByVal Seconds As Integer) As String
        Dim h, m, s As Integer

        ' Integer division splits the seconds into parts: 3725 gives h=1, m=125\60=2 and s=5,
        ' which is returned as "01.02.05".
        h = Seconds \ 3600
        m = Seconds - (h * 3600)
        m = m \ 60
        s = Seconds - (h * 3600) - (m * 60)

        Return h.ToString("00") & "." & m.ToString("00") & "." & s.ToString("00") & ""
    End Function

#Region " Proprieta "
    Public Function GetPlaybackState() As PlaybackState

        ' Maps the DirectX state flags onto the control's own enum.
        Select Case Player.State
            Case StateFlags.Paused
                Return PlaybackState.Pause
            Case StateFlags.Stopped
                Return PlaybackState.Stop
            Case StateFlags.Running
                Return PlaybackState.Play
        End Select
    End Function

    Public Function GetDurationSeconds() As Integer
        If Not Player Is Nothing Then
            ' The duration in seconds is converted to Integer on return. The value is -1 when no
            ' file has been opened.
            Return Player.Duration
        Else : Return -1
        End If
    End Function

    'Restituisce il tempo fino ad una certa posizione della traccia video. (ore.minuti.secondi)
    Public Function GetDurationText() As String
        If Not Player Is Nothing Then
            Return Position(Player.Duration)
        Else : Return String.Empty
        End If
    End Function


    Public Function GetCurrentFile() As String
        Return _current_Name
    End Function


    Public Function GetPositionSeconds() As Integer
        If Not Player Is Nothing Then
            Return CInt(Player.CurrentPosition)
        Else
            Return -1
        End If
    End Function

    Public Sub SeekTo(ByVal value As Integer)
        If Not Player Is Nothing Then
            ' The value is a position in seconds on the clip's timeline.
            Player.CurrentPosition = value
        End If
    End Sub

    Public Function GetVideoDefaultSize() As Size
        Return Player.DefaultSize
    End Function


#End Region

#Region "Eventi"

    ' Rilevo ogni secondo quale posizione è in esecuzione nella traccia,
    ' del video. 
    Private Sub TimerPos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPos.Tick
        RaiseEvent PositionChanged(CInt(Player.CurrentPosition), Position(CInt(Player.CurrentPosition)))
        ' The timer turns itself off once the position reaches the duration, so no events are
        ' raised after the clip ends.
        If Player.CurrentPosition >= Player.Duration Then
            TimerPos.Enabled = False
        End If
    End Sub

#End Region

End Class
