' Plays audio files through a DirectShow COM filter graph. Play_MP3 builds a graph for the file or
' resumes a paused one. Pause, stop, position and volume calls act on that graph's interfaces
' until Close_MP3 drops them. playerStatus records the last command and gates the position
' queries. Open_MP3 uses a separate throwaway graph, so reading a file's length leaves the playing
' graph untouched.
Imports System.Media

Public Class clsMp3

    Private FilterGraph As QuartzTypeLib.FilgraphManager = Nothing
    Private FilterGraphTemp As QuartzTypeLib.FilgraphManager = Nothing
    Private MediaControl As QuartzTypeLib.IMediaControl = Nothing
    Private MediaPosition As QuartzTypeLib.IMediaPosition = Nothing
    Private MediaPositionTemp As QuartzTypeLib.IMediaPosition = Nothing
    Private BasicAudio As QuartzTypeLib.IBasicAudio = Nothing
    ''' <summary>
    ''' Volume in DirectShow's hundredths of a decibel, where 0 is full volume. It is kept so that
    ''' each new graph starts at the last level set.
    ''' </summary>
    Private intCurVolume As Integer = 0
    Private Const MIN_VOLUME As Integer = 10000

    Public playerStatus As Player_Status = Player_Status.None
    Public bRepeat As Boolean = False

    Public Function Open_MP3(ByVal strTFilePath As String) As String
        FilterGraphTemp = New QuartzTypeLib.FilgraphManagerClass
        FilterGraphTemp.RenderFile(strTFilePath)
        MediaPositionTemp = TryCast(FilterGraphTemp, QuartzTypeLib.IMediaPosition)
        ' Duration is in seconds, and Convert.ToInt32 rounds it to a whole second before
        ' formatting.
        Dim strDuration As String = Convert_Position_To_Time(Convert.ToInt32(MediaPositionTemp.Duration))

        If Not MediaPositionTemp Is Nothing Then MediaPositionTemp = Nothing
        If Not FilterGraphTemp Is Nothing Then FilterGraphTemp = Nothing

        Return strDuration
    End Function

    Public Sub Play_MP3(ByVal strTMp3FilePath As String)
        Try
            ' A paused graph is resumed as it is, keeping its position. Any other state discards
            ' the old graph and renders the new file.
            If Me.playerStatus <> Player_Status.Paused Then
                Stop_MP3()
                Close_MP3()

                FilterGraph = New QuartzTypeLib.FilgraphManagerClass
                FilterGraph.RenderFile(strTMp3FilePath)
                MediaPosition = TryCast(FilterGraph, QuartzTypeLib.IMediaPosition)
                MediaControl = FilterGraph
                BasicAudio = TryCast(FilterGraph, QuartzTypeLib.IBasicAudio)
            End If
        Catch ex As Exception

        End Try

        Try
            BasicAudio.Volume = intCurVolume

            MediaControl.Run()
            playerStatus = Player_Status.Running
        Catch exc As Exception
            Console.WriteLine(exc.Message)
            Close_MP3()
        End Try
    End Sub

    Public Sub Pause_MP3()
        If MediaControl Is Nothing Then Exit Sub

        MediaControl.Pause()
        Me.playerStatus = Player_Status.Paused
    End Sub

    Public Sub Stop_MP3()
        If MediaControl Is Nothing Then Exit Sub

        MediaControl.Stop()
        playerStatus = Player_Status.Stopped
    End Sub

    Public Function Get_CurPosition() As Double
        ' Returns 0 while paused or stopped, the same value as a position at the very start.
        If Me.playerStatus <> Player_Status.Running Then
            Return 0
        End If

        Return MediaPosition.CurrentPosition
    End Function

    Public Sub Set_CurPosition(ByVal dblCurPosition As Double)
        If playerStatus <> Player_Status.Running Then
            Exit Sub
        End If
        MediaPosition.CurrentPosition = dblCurPosition
    End Sub

    Public Sub Set_Volume(ByVal intPVolume As Integer)
        ' Ignored until a graph exists, so a level set before the first Play_MP3 is not stored.
        If BasicAudio Is Nothing Then Exit Sub

        intCurVolume = intPVolume
        BasicAudio.Volume = intCurVolume
    End Sub

    Public Function Get_MinVolume() As Integer
        Return MIN_VOLUME
    End Function

    Public Function Get_TotalDuration() As Double
        If Me.playerStatus <> Player_Status.Running Then
            Return 0
        End If

        Return Me.MediaPosition.Duration
    End Function

    Public Function Convert_Position_To_Time(ByVal intTPosition As Integer) As String
        Dim h, m, s As Integer
        Dim strTime As String = ""

        ' Example: 3725 seconds gives h = 1, m = 125 \ 60 = 2, s = 5, formatted as 01:02:05.
        h = intTPosition \ 3600
        m = (intTPosition - (h * 3600)) \ 60
        s = intTPosition - ((h * 3600) + (m * 60))
        strTime = String.Format("{0:D2}:{1:D2}:{2:D2}", h, m, s)

        Return strTime
    End Function

    Public Sub Close_MP3()
        ' Stops playback before the references are dropped. playerStatus is not changed here.
        If Not MediaControl Is Nothing Then
            MediaControl.Stop()
        End If

        If Not BasicAudio Is Nothing Then BasicAudio = Nothing
        If Not MediaPosition Is Nothing Then MediaPosition = Nothing
        If Not MediaControl Is Nothing Then MediaControl = Nothing
        If Not FilterGraph Is Nothing Then FilterGraph = Nothing
    End Sub
End Class
