Imports FreeScheduler

' mdl1.ReadIni / WriteIni through the kernel32 stand-in (stubs/native), mapped by FreeScheduler.exe.config.
Public Class IniTests
    Implements IDisposable

    Private ReadOnly 폴더 As String = Path.Combine(Path.GetTempPath(), "initest_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(폴더)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(폴더, True)
    End Sub

    <Fact>
    Public Sub WriteIni_value_is_read_back_by_ReadIni_also_Hangul()
        ' the file name as mdl1 builds IniFileName: folder & "\fschedset.ini"
        Dim ini As String = 폴더 & "\fschedset.ini"
        mdl1.WriteIni(ini, "fsched", "PgmWidth", "1024")
        mdl1.WriteIni(ini, "fsched", "str첫화면", "월별")
        mdl1.WriteIni(ini, "fsched", "PgmWidth", "800")

        Assert.Equal("800", mdl1.ReadIni(ini, "fsched", "PgmWidth", "0"))
        Assert.Equal("월별", mdl1.ReadIni(ini, "fsched", "str첫화면", "일별"))
        Assert.True(File.Exists(Path.Combine(폴더, "fschedset.ini")))
    End Sub

    <Fact>
    Public Sub ReadIni_missing_key_gives_the_default()
        Dim ini As String = Path.Combine(폴더, "fschedset.ini")
        Assert.Equal("600", mdl1.ReadIni(ini, "fsched", "PgmHieght", "600"))
        mdl1.WriteIni(ini, "fsched", "PgmWidth", "800")
        Assert.Equal("기본값", mdl1.ReadIni(ini, "fsched", "없는키", "기본값"))
    End Sub
End Class
