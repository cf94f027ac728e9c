Imports FreeScheduler

''' <summary>
''' Protects.DesPr as the memo lock and the password use it, and clsMp3's player states through the
''' sound stand-in.
''' </summary>
Public Class ProtectsTests

    <Fact>
    Public Sub LockedMemoBodyComesBackAndGoesIntoSqlText()
        ' frmMemo.4 saves a locked body with ProtectSt inside '...' of its SQL and reads it back with UnProtectSt.
        Dim rtf As String = "{\rtf1\ansi 잠긴 메모 'quoted'\par}"
        Dim saved As String = New Protects.DesPr("DES_KEY_PLACEHOLDER").ProtectSt(rtf, "MEMO_KEY_PLACEHOLDER")
        Assert.DoesNotContain("'", saved)
        Assert.NotEqual(rtf, saved)
        Assert.Equal(rtf, New Protects.DesPr("DES_KEY_PLACEHOLDER").UnProtectSt(saved, "MEMO_KEY_PLACEHOLDER"))
    End Sub

    <Fact>
    Public Sub PasswordDoesNotComeBackUnderAnotherKey()
        Dim saved As String = New Protects.DesPr("YOUR_DES_KEY").ProtectSt("비밀번호1", "YOUR_DES_SALT")
        Assert.Equal("비밀번호1", New Protects.DesPr("YOUR_DES_KEY").UnProtectSt(saved, "YOUR_DES_SALT"))
        Dim other As String
        Try
            other = New Protects.DesPr("DES_KEY_PLACEHOLDER").UnProtectSt(saved, "YOUR_DES_SALT")
        Catch ex As System.Security.Cryptography.CryptographicException
            other = Nothing
        End Try
        Assert.NotEqual("비밀번호1", other)
    End Sub

    <Fact>
    Public Sub PlayerPausesResumesAndStops()
        Dim wav As String = Path.Combine(Path.GetTempPath(), "fs_alarm_test.wav")
        ' 2 seconds of 8 kHz 8-bit mono silence.
        Using w As New BinaryWriter(File.Create(wav))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + 16000) : w.Write("WAVEfmt ".ToCharArray())
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(16000) : w.Write(New Byte(15999) {})
        End Using
        Dim mp3 As New clsMp3()
        Assert.Equal("00:00:02", mp3.Open_MP3(wav))
        mp3.Play_MP3(wav)
        Assert.Equal(Player_Status.Running, mp3.playerStatus)
        Assert.Equal(2.0, mp3.Get_TotalDuration())
        mp3.Pause_MP3()
        Assert.Equal(Player_Status.Paused, mp3.playerStatus)
        Assert.Equal(0.0, mp3.Get_CurPosition())
        mp3.Play_MP3(wav)
        Assert.Equal(Player_Status.Running, mp3.playerStatus)
        mp3.Stop_MP3()
        Assert.Equal(Player_Status.Stopped, mp3.playerStatus)
        ' A missing file leaves no graph: the player closes and keeps its last state.
        mp3.Play_MP3(wav & ".missing")
        Assert.Equal(Player_Status.Stopped, mp3.playerStatus)
    End Sub

End Class
