' Stand-in for Managed DirectX's AudioVideoPlayback.Video: it reads the length from the AVI main
' header and keeps the playback clock, but draws no frames.
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Public Class Video
    Implements IDisposable

    Private ReadOnly clock As New Stopwatch
    Private startPosition As Double

    Public Property Owner As Control

    Public Property Fullscreen As Boolean

    Public ReadOnly Property Audio As New Audio

    ''' <summary>
    ''' Opens an AVI file: RIFF 'AVI ', then the hdrl list whose first chunk is avih, whose first
    ''' field is microseconds per frame, fifth the total frames and ninth and tenth the frame width
    ''' and height. Anything else is refused.
    ''' </summary>
    Public Sub New(ByVal fileName As String)
        Dim header(71) As Byte
        Using stream As FileStream = File.OpenRead(fileName)
            If stream.Read(header, 0, header.Length) < header.Length OrElse _
               Encoding.ASCII.GetString(header, 0, 4) <> "RIFF" OrElse _
               Encoding.ASCII.GetString(header, 8, 4) <> "AVI " OrElse _
               Encoding.ASCII.GetString(header, 24, 4) <> "avih" Then
                Throw New InvalidDataException(fileName & " is not an AVI file.")
            End If
        End Using
        Duration = BitConverter.ToUInt32(header, 32) * CDbl(BitConverter.ToUInt32(header, 48)) / 1000000
        DefaultSize = New Drawing.Size(BitConverter.ToInt32(header, 64), BitConverter.ToInt32(header, 68))
    End Sub

    ''' <summary>The frame size the file was made with.</summary>
    Public ReadOnly Property DefaultSize As Drawing.Size

    ''' <summary>Length in seconds.</summary>
    Public ReadOnly Property Duration As Double

    ''' <summary>Seconds from the start; runs on while playing and stops at the end.</summary>
    Public Property CurrentPosition As Double
        Get
            Return Math.Min(startPosition + clock.Elapsed.TotalSeconds, Duration)
        End Get
        Set(ByVal value As Double)
            startPosition = value
            If clock.IsRunning Then clock.Restart() Else clock.Reset()
        End Set
    End Property

    Public Sub Play()
        clock.Start()
    End Sub

    Public Sub Pause()
        clock.Stop()
    End Sub

    Public Sub [Stop]()
        clock.Reset()
        startPosition = 0
    End Sub

    Public Sub ShowCursor()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub

End Class
