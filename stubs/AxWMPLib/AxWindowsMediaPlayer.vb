' Stand-in for the Windows Media Player ActiveX control (AxWMPLib over COM), which can't be had
' here. It holds only the members that the forms call and plays silently, on a clock: setting URL
' loads the file, its duration is read with TagLibSharp (0 where the file is not media), and the
' position runs in real time while playing, or fast forwards or backwards.
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private loadedUrl As String = ""

        Public Property OcxState As AxHost.State
        Public ReadOnly settings As New WMPSettings()
        Public ReadOnly Ctlcontrols As New WMPControls()
        Public ReadOnly mediaCollection As New WMPMediaCollection()
        Public ReadOnly currentPlaylist As New WMPPlaylist()

        Public Property URL As String
            Get
                Return loadedUrl
            End Get
            Set(ByVal value As String)
                loadedUrl = value
                Ctlcontrols.Load(New WMPMedia(value))
                If value <> "" AndAlso settings.autoStart Then Ctlcontrols.play()
            End Set
        End Property

        Public ReadOnly Property currentMedia As WMPMedia
            Get
                Return Ctlcontrols.media
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class WMPSettings
        ''' <summary>
        ''' Starts False here, unlike Windows Media Player, where settings.autoStart is true by
        ''' default. So in this stub, setting URL loads the file at position 0 and leaves it stopped
        ''' until play is called.
        ''' </summary>
        Public autoStart As Boolean
        Public mute As Boolean
        Public volume As Integer = 50
    End Class

    Public Class WMPMedia
        Public ReadOnly name As String
        Public ReadOnly duration As Double

        Friend Sub New(ByVal url As String)
            name = Path.GetFileNameWithoutExtension(url)
            Try
                Using file As TagLib.File = TagLib.File.Create(url)
                    duration = file.Properties.Duration.TotalSeconds
                End Using
            Catch
                duration = 0
            End Try
        End Sub

        Public ReadOnly Property durationString As String
            Get
                Return ToClock(duration)
            End Get
        End Property

        ''' <summary>Whole seconds as "mm:ss", the form that both position and duration take.</summary>
        Friend Shared Function ToClock(ByVal seconds As Double) As String
            Dim whole As Integer = CInt(Math.Floor(seconds))
            Return String.Format("{0:00}:{1:00}", whole \ 60, whole Mod 60)
        End Function
    End Class

    Public Class WMPControls
        Friend media As New WMPMedia("")
        ' Seconds of media per second of clock: 0 stopped or paused, 1 playing, 5 / -5 fast forward / reverse.
        Private rate As Double
        Private startPosition As Double
        Private startTicks As Long

        Friend Sub Load(ByVal newMedia As WMPMedia)
            media = newMedia
            [stop]()
        End Sub

        Private Sub Move(ByVal position As Double, ByVal newRate As Double)
            startPosition = position
            startTicks = Stopwatch.GetTimestamp()
            rate = newRate
        End Sub

        Public Property currentPosition As Double
            Get
                Dim seconds As Double = (Stopwatch.GetTimestamp() - startTicks) / Stopwatch.Frequency
                Return Math.Max(0, Math.Min(media.duration, startPosition + seconds * rate))
            End Get
            Set(ByVal value As Double)
                Move(value, rate)
            End Set
        End Property

        Public ReadOnly Property currentPositionString As String
            Get
                Return WMPMedia.ToClock(currentPosition)
            End Get
        End Property

        Public Sub play()
            Move(currentPosition, 1)
        End Sub

        Public Sub pause()
            Move(currentPosition, 0)
        End Sub

        Public Sub [stop]()
            Move(0, 0)
        End Sub

        Public Sub fastForward()
            Move(currentPosition, 5)
        End Sub

        Public Sub fastReverse()
            Move(currentPosition, -5)
        End Sub
    End Class

    Public Class WMPMediaCollection
        Private ReadOnly library As New List(Of WMPMedia)()

        Public Function add(ByVal url As String) As WMPMedia
            Dim media As New WMPMedia(url)
            library.Add(media)
            Return media
        End Function
    End Class

    Public Class WMPPlaylist
        Private ReadOnly itemInfo As New Dictionary(Of String, String)()

        Public Sub setItemInfo(ByVal name As String, ByVal value As String)
            itemInfo(name) = value
        End Sub
    End Class

End Namespace
