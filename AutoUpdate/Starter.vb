Imports System.IO
Imports System.Net
Imports System.Xml

Module Starter

    '서버에 UpdateList.xml이 담겨 있는 폴더
    Public Const strServerFilePath As String = "HTTP://updates.example/files/"
    Public Const strVersionFileName As String = "UpdateList.xml"
    'UpdateList.xml에는 업드이트시 실행되는 프로그램의 폴더가 담겨 있음
    '자동업데이트시 실행되는 프로그램의 이름을 담고 있다.
    Public strProjectName As String
    '서버에 UpdateList가 있으면 True 없으면 False값을 갖음
    Public blnAllUpdate As Boolean
    '업드이트 리스트 만들때 사용하는 UDT
    Public Structure UpFileInfo
        Public Name As String
        Public Type As String
        Public Path As String
        Public Length As Integer
        Public LastWriteTime As String
    End Structure

    Public Const XMLRunApplication As String = "RunApplication"
    Public Const XMLFile As String = "File"
    Public Const XMLFile_Name As String = "Name"
    Public Const XMLFile_Path As String = "Path"
    Public Const XMLFile_Type As String = "Type"
    Public Const XMLFile_Size As String = "Length"
    Public Const XMLFile_Date As String = "LastWriteTime"

    ''' <summary>
    ''' Keyed by the folder with a trailing backslash joined to the file name. Each value is the
    ''' UpFileInfo of a listed file that is newer on the server or missing locally. Main creates it
    ''' fresh before the dialog opens.
    ''' </summary>
    Public UpdateFileList As Hashtable
    Sub Main()
        Dim Check_Update As Boolean
        Dim K As Integer
        Try
            Dim webClients As New System.Net.WebClient
            ' Saves the server list into the program's own folder. A failed download only shows a
            ' message, and the File.Exists check below then decides whether the update goes on.
            webClients.DownloadFile(strServerFilePath & strVersionFileName, Path() & strVersionFileName)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "서버 연결 및 UpdateList.xml 다운로드 블럭 오류 메시지")
        End Try


        If File.Exists(Path() & strVersionFileName) Then blnAllUpdate = True Else blnAllUpdate = False
        If blnAllUpdate Then
            Dim XD As New Xml.XmlDocument
            XD.XmlResolver = Nothing
            ' The entries are read from the server URL itself, not from the local copy just saved.
            ' A null XmlResolver stops external DTDs and entities from being fetched.
            XD.Load(strServerFilePath & strVersionFileName)
            If XD.GetElementsByTagName(XMLRunApplication).Count > 0 Then strProjectName = XD.GetElementsByTagName(XMLRunApplication).Item(0).InnerText

            UpdateFileList = New Hashtable
            UpdateFileList.Clear()

            Dim OneFileInfo As UpFileInfo
            Dim FD As FileInfo

            ' Each File element must hold Name, Path, Type, Length and LastWriteTime children, and
            ' Length must parse as an Integer.
            For K = 0 To XD.GetElementsByTagName(XMLFile).Count - 1

                With OneFileInfo
                    .Name = XD.GetElementsByTagName(XMLFile).Item(K).Item(XMLFile_Name).InnerText
                    .Path = XD.GetElementsByTagName(XMLFile).Item(K).Item(XMLFile_Path).InnerText
                    .Type = XD.GetElementsByTagName(XMLFile).Item(K).Item(XMLFile_Type).InnerText
                    .Length = Integer.Parse(XD.GetElementsByTagName(XMLFile).Item(K).Item(XMLFile_Size).InnerText)
                    .LastWriteTime = XD.GetElementsByTagName(XMLFile).Item(K).Item(XMLFile_Date).InnerText
                End With

                ' InStrRev is 1-based, so the substring keeps the dot. For Name "App.EXE" with
                ' Type "EXE" this gives "App." & "exe" = "App.exe". A name without a dot yields
                ' only the type.
                FD = New FileInfo(Path() & SetBackslash(OneFileInfo.Path) & _
                                   OneFileInfo.Name.Substring(0, InStrRev(OneFileInfo.Name, ".")) & _
                                   OneFileInfo.Type.ToLower)


                If FD.Exists Then
                    ' The two values are compared as strings, so the server's value must use the
                    ' same fixed-width digit layout as this format for the order to follow time.
                    If OneFileInfo.LastWriteTime > Format(FD.LastWriteTime, "yyyyMMddHHmmdd") Then Check_Update = True Else Check_Update = False
                Else
                    Check_Update = True
                End If

                ' A second entry with the same folder and name makes Hashtable.Add throw, and
                ' nothing here catches it.
                If Check_Update Then UpdateFileList.Add(SetBackslash(OneFileInfo.Path) & OneFileInfo.Name, OneFileInfo)
            Next


            ' The dialog opens only when at least one file is listed. After a cancel, a notice is
            ' shown and the program still goes on to the launch below.
            If UpdateFileList.Count > 0 Then
                Form_MultiUpdate.ShowDialog()
                If Form_MultiUpdate.DialogResult = DialogResult.Cancel Then MsgBox("업드이트를 취소하였습니다.")
            End If

        End If

        ' strProjectName is set only when the server list loaded and had a RunApplication element.
        ' That program is started from this folder, and then this updater exits.
        If strProjectName IsNot Nothing Then
            Dim processStart As New Process
            processStart.StartInfo.FileName = Path() & strProjectName
            processStart.Start()
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Empty or whitespace-only input returns "", so joining it to a name adds no separator. "bin"
    ''' becomes "bin\", and "bin\" stays unchanged.
    ''' </summary>
    Public Function SetBackslash(ByVal strPath As String) As String
        '지정된 문자열 \로 끝날 경우 아무일도 안함
        '지정된 문자열 \로 끝나지 않을 경우 \를 붙여준다
        If strPath.Trim = "" Then
            Return ""
        ElseIf strPath.Substring(strPath.Length - 1, 1).Equals("\") Then
            Return strPath
        Else
            Return strPath & "\"
        End If
    End Function

    ''' <summary>
    ''' BaseDirectory normally ends with a separator, which callers rely on when they append file
    ''' names directly.
    ''' </summary>
    Public Function Path() As String
        '현재 실행중인 폴더 경로 문자열에서 받아옴
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

End Module
