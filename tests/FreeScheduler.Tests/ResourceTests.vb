Imports System.Collections
Imports System.ComponentModel
Imports System.Globalization

Public Class ResourceTests

    Private Shared ReadOnly 폼목록 As String() = {"frmMain", "frmMemo", "frmJusoMain", "frmDaily", "frmDayMemo", "frmFind", "frmWeekly", "frmMonthly", "frmJusoExcelEx", "frmFileTran"}

    ' Every form whose designer calls resources.GetObject finds its .resources under its class
    ' name, each key in it loads (image lists as ImageListStreamer), and so does every My.Resources image.
    <Fact>
    Public Sub EveryFormsResourcesLoad()
        Dim asm = GetType(FreeScheduler.frmMain).Assembly
        For Each 폼 In 폼목록
            Dim rm As New ComponentResourceManager(asm.GetType("FreeScheduler." & 폼, True))
            Dim rs = rm.GetResourceSet(CultureInfo.InvariantCulture, True, False)
            Assert.NotNull(rs)
            For Each de As DictionaryEntry In rs
                Dim o = rm.GetObject(CStr(de.Key))
                If TypeOf o Is ImageListStreamer Then
                    Using il As New ImageList()
                        il.ImageStream = CType(o, ImageListStreamer)
                        Assert.True(il.Images.Count > 0, 폼 & " " & CStr(de.Key))
                    End Using
                Else
                    Assert.True(o IsNot Nothing, 폼 & " " & CStr(de.Key))
                End If
            Next
        Next
        Dim myRes = asm.GetType("FreeScheduler.My.Resources.Resources", True)
        For Each p In myRes.GetProperties(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
            If p.PropertyType Is GetType(System.Drawing.Bitmap) Then Assert.True(p.GetValue(Nothing) IsNot Nothing, p.Name)
        Next
    End Sub

    ' The designers of the forms with a plain constructor that read form or My.Resources images,
    ' icons and image lists (SetKeyName needs as many images as it names) run without a resource error.
    <Fact>
    Public Sub FormDesignersReadTheirResources()
        For Each 폼 In {"frmMemo", "frmJusoMain", "frmFileTran", "frmDayMemo", "frmJusoExcelEx", "frmAlarm", "frmHolidayadd", "frmLink", "frmTodoadd", "frmRecycle", "frmmailalarm"}
            Using f = CType(Activator.CreateInstance(GetType(FreeScheduler.frmMain).Assembly.GetType("FreeScheduler." & 폼, True)), Form)
                Assert.NotNull(f)
            End Using
        Next
    End Sub

End Class
