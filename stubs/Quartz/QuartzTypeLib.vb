' Stand-in for QuartzTypeLib, the COM interop of DirectShow's quartz.dll that clsMp3 plays alarm
' sounds through. DirectShow is a Windows sound device and can't be had here, so this plain
' stand-in opens the named file, reads its length (WAV header; MP3 frame header, Xing/Info frame
' count or constant bit rate; else the file size at 128 kbit/s) and keeps the play, pause and
' stop states and the position by the clock. No sound is put out.
Imports System.IO

Namespace Global.QuartzTypeLib

    Public Interface IMediaControl
        Sub Run()
        Sub Pause()
        Sub [Stop]()
        Sub RenderFile(ByVal strFilename As String)
    End Interface

    Public Interface IMediaPosition
        ReadOnly Property Duration As Double
        Property CurrentPosition As Double
    End Interface

    Public Interface IBasicAudio
        Property Volume As Integer
        Property Balance As Integer
    End Interface

    ''' <summary>The filter graph's default interface, as the interop names it.</summary>
    Public Interface FilgraphManager
        Inherits IMediaControl
    End Interface

    Public Class FilgraphManagerClass
        Implements FilgraphManager, IMediaPosition, IBasicAudio

        Private strFile As String
        Private dblDuration As Double
        Private dblStartPos As Double
        Private ReadOnly swClock As New Stopwatch()
        Private intVolume As Integer
        Private intBalance As Integer

        ''' <summary>Opens the file and reads its length; a missing file throws as the graph does.</summary>
        Public Sub RenderFile(ByVal strFilename As String) Implements IMediaControl.RenderFile
            If Not File.Exists(strFilename) Then
                Throw New FileNotFoundException("Cannot render file", strFilename)
            End If
            strFile = strFilename
            dblDuration = ReadDuration(strFilename)
            dblStartPos = 0
            swClock.Reset()
        End Sub

        Public Sub Run() Implements IMediaControl.Run
            If strFile Is Nothing Then Throw New InvalidOperationException("No file rendered")
            swClock.Start()
        End Sub

        Public Sub Pause() Implements IMediaControl.Pause
            swClock.Stop()
        End Sub

        Public Sub [Stop]() Implements IMediaControl.Stop
            swClock.Stop()
        End Sub

        Public ReadOnly Property Duration As Double Implements IMediaPosition.Duration
            Get
                Return dblDuration
            End Get
        End Property

        ''' <summary>Seconds played; stays at Duration once the end is reached.</summary>
        Public Property CurrentPosition As Double Implements IMediaPosition.CurrentPosition
            Get
                Return Math.Min(dblDuration, dblStartPos + swClock.Elapsed.TotalSeconds)
            End Get
            Set(ByVal value As Double)
                dblStartPos = Math.Max(0, Math.Min(dblDuration, value))
                If swClock.IsRunning Then swClock.Restart() Else swClock.Reset()
            End Set
        End Property

        Public Property Volume As Integer Implements IBasicAudio.Volume
            Get
                Return intVolume
            End Get
            Set(ByVal value As Integer)
                If value < -10000 OrElse value > 0 Then Throw New ArgumentOutOfRangeException("Volume")
                intVolume = value
            End Set
        End Property

        Public Property Balance As Integer Implements IBasicAudio.Balance
            Get
                Return intBalance
            End Get
            Set(ByVal value As Integer)
                intBalance = value
            End Set
        End Property

        ''' <summary>Length in seconds from the file's own header.</summary>
        Public Shared Function ReadDuration(ByVal strFilename As String) As Double
            Dim b() As Byte = File.ReadAllBytes(strFilename)
            If b.Length >= 12 AndAlso Text.Encoding.ASCII.GetString(b, 0, 4) = "RIFF" AndAlso Text.Encoding.ASCII.GetString(b, 8, 4) = "WAVE" Then
                Dim p As Integer = 12
                Dim byteRate As Integer = 0
                While p + 8 <= b.Length
                    Dim id As String = Text.Encoding.ASCII.GetString(b, p, 4)
                    Dim size As Integer = BitConverter.ToInt32(b, p + 4)
                    If id = "fmt " AndAlso p + 16 <= b.Length Then byteRate = BitConverter.ToInt32(b, p + 16)
                    If id = "data" AndAlso byteRate > 0 Then
                        Return Math.Min(size, b.Length - p - 8) / byteRate
                    End If
                    p += 8 + size + (size And 1)
                End While
                Return 0
            End If
            Dim dbl As Double = Mp3Duration(b)
            If dbl > 0 Then Return dbl
            Return b.Length * 8 / 128000.0
        End Function

        Private Shared ReadOnly Mp3Rates(,) As Integer = {
            {0, 32, 40, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320, 0},
            {0, 8, 16, 24, 32, 40, 48, 56, 64, 80, 96, 112, 128, 144, 160, 0}}

        ''' <summary>MPEG layer III: the Xing/Info frame count if there is one, else constant bit rate.</summary>
        Private Shared Function Mp3Duration(ByVal b() As Byte) As Double
            Dim p As Integer = 0
            If b.Length > 10 AndAlso b(0) = AscW("I"c) AndAlso b(1) = AscW("D"c) AndAlso b(2) = AscW("3"c) Then
                p = 10 + ((b(6) And &H7F) << 21 Or (b(7) And &H7F) << 14 Or (b(8) And &H7F) << 7 Or (b(9) And &H7F))
            End If
            While p + 4 <= b.Length
                If b(p) = &HFF AndAlso (b(p + 1) And &HE6) = &HE2 Then
                    Dim ver As Integer = (b(p + 1) >> 3) And 3          ' 3 = MPEG1, 2 = MPEG2, 0 = MPEG2.5
                    Dim rateIdx As Integer = (b(p + 2) >> 4) And 15
                    Dim srIdx As Integer = (b(p + 2) >> 2) And 3
                    If ver <> 1 AndAlso rateIdx > 0 AndAlso rateIdx < 15 AndAlso srIdx < 3 Then
                        Dim sr As Integer = {44100, 48000, 32000}(srIdx)
                        If ver = 2 Then sr \= 2
                        If ver = 0 Then sr \= 4
                        Dim kbps As Integer = Mp3Rates(If(ver = 3, 0, 1), rateIdx)
                        Dim samples As Integer = If(ver = 3, 1152, 576)
                        Dim mono As Boolean = ((b(p + 3) >> 6) And 3) = 3
                        Dim side As Integer = If(ver = 3, If(mono, 17, 32), If(mono, 9, 17))
                        Dim x As Integer = p + 4 + side
                        If x + 12 <= b.Length Then
                            Dim tag As String = Text.Encoding.ASCII.GetString(b, x, 4)
                            If (tag = "Xing" OrElse tag = "Info") AndAlso (b(x + 7) And 1) = 1 Then
                                Dim frames As Long = CLng(b(x + 8)) << 24 Or CLng(b(x + 9)) << 16 Or CLng(b(x + 10)) << 8 Or b(x + 11)
                                Return frames * samples / sr
                            End If
                        End If
                        Return (b.Length - p) * 8 / (kbps * 1000.0)
                    End If
                End If
                p += 1
            End While
            Return 0
        End Function
    End Class

End Namespace
