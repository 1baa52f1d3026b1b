' Stand-in for the Windows Media Player control (AxWMPLib, WMPLib). A device is not rebuilt: this
' plain control keeps the player's state (the file or address, play, pause, stop, position, volume
' and mute) without sound; its clock runs while it plays, and it stops at the end of a .wav file.
Namespace Global.WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsBuffering = 6
        wmppsReconnecting = 11
    End Enum

    Public Class Media
        Public name As String
        Public duration As Double

        ''' <summary>
        ''' This stub always gives an empty string, whereas the player's getItemInfo returns the
        ''' value of the named attribute, such as a title.
        ''' </summary>
        Public Function getItemInfo(ByVal attribute As String) As String
            Return ""
        End Function

        Public ReadOnly Property durationString() As String
            Get
                Return TimeSpan.FromSeconds(duration).ToString("m\:ss")
            End Get
        End Property
    End Class

    Public Class Settings
        Public volume As Integer = 50
        Public mute As Boolean
    End Class

    Public Class Controls
        Public currentItem As New Media
        Private _state As WMPPlayState = WMPPlayState.wmppsUndefined
        Private ReadOnly clock As New Stopwatch
        Private offset As Double

        ' The player stops at the end of media whose length it knows.
        Public ReadOnly Property state() As WMPPlayState
            Get
                ' This stub goes straight to stopped at the end of the media. The real player
                ' first reports a media-ended state, which this enum lacks.
                If _state = WMPPlayState.wmppsPlaying AndAlso currentItem.duration > 0 AndAlso currentPosition >= currentItem.duration Then [stop]()
                Return _state
            End Get
        End Property

        Public Sub play()
            _state = WMPPlayState.wmppsPlaying
            clock.Start()
        End Sub

        Public Sub pause()
            _state = WMPPlayState.wmppsPaused
            clock.Stop()
        End Sub

        Public Sub [stop]()
            _state = WMPPlayState.wmppsStopped
            clock.Reset()
            offset = 0
        End Sub

        Public Property currentPosition() As Double
            Get
                Return offset + clock.Elapsed.TotalSeconds
            End Get
            Set(ByVal value As Double)
                offset = value
                If clock.IsRunning Then clock.Restart() Else clock.Reset()
            End Set
        End Property

        Public ReadOnly Property currentPositionString() As String
            Get
                Return TimeSpan.FromSeconds(Math.Floor(currentPosition)).ToString("m\:ss")
            End Get
        End Property
    End Class

End Namespace

Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Label
        Implements System.ComponentModel.ISupportInitialize

        Public OcxState As AxHost.State
        Public ContainingControl As ContainerControl
        Public ReadOnly Ctlcontrols As New WMPLib.Controls
        Public ReadOnly settings As New WMPLib.Settings
        Private _url As String = ""

        Public Property URL() As String
            Get
                Return _url
            End Get
            Set(ByVal value As String)
                ' Here, setting the address stops the player and leaves it stopped. The real
                ' player, with autoStart on by default, starts playing the new media.
                _url = value
                Ctlcontrols.stop()
                Ctlcontrols.currentItem = New WMPLib.Media
                Ctlcontrols.currentItem.name = IO.Path.GetFileNameWithoutExtension(value)
                Ctlcontrols.currentItem.duration = WaveSeconds(value)
                Text = Ctlcontrols.currentItem.name
            End Set
        End Property

        Public ReadOnly Property currentMedia() As WMPLib.Media
            Get
                Return Ctlcontrols.currentItem
            End Get
        End Property

        Public ReadOnly Property playState() As WMPLib.WMPPlayState
            Get
                Return Ctlcontrols.state
            End Get
        End Property

        ' The length of a PCM .wav file from its header: data bytes over bytes a second.
        Private Shared Function WaveSeconds(ByVal path As String) As Double
            Try
                Dim head() As Byte = IO.File.ReadAllBytes(path)
                Return BitConverter.ToInt32(head, 40) / BitConverter.ToInt32(head, 28)
            Catch
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' Both are empty here, so OcxState is never applied. AxHost uses EndInit to create the
        ''' control from that state.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
