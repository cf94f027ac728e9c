Imports System.IO
Imports System.Xml
Imports System.Net
''' <summary>
''' Runs once at startup: it fetches the update list, queues each file that is missing or older
''' locally, shows the update dialog if anything is queued, then starts the program named in the
''' list and exits.
''' </summary>
Module Starter
    ''' <summary>
    ''' Holds one File entry from the list; LastWriteTime stays a string so it can be compared as
    ''' text against the formatted local timestamp.
    ''' </summary>
    Structure UpFileInfo
        Public Name As String
        Public Type As String
        Public Path As String
        Public Length As Integer
        Public LastWriteTime As String
    End Structure

    ''' <summary>
    ''' Joined with strVersionFileName to form the download URL; the same file name is reused for
    ''' the local copy in the application folder.
    ''' </summary>
    Public Const strServerFilePath As String = "http://updates.example/" '서버 주소
    Public Const strVersionFileName As String = "N_UpdateList_H_Tsgtap.xml" 'Xml 파일

    Public strProjectName As String  '실행 프로그램 이름
    Public blnAllUpdate As Boolean   '전체 파일 업데이트

    '------------------------------------------------- 업데이트 항목 
    Public Const XMLRunApplication As String = "RunApplication" '실행 프로그램
    Public Const XMLFile As String = "File"                     '파일 정보

    Public Const XMLFile_Name As String = "Name"                '파일 이름
    Public Const XMLFile_Path As String = "Path"                '파일 경로
    Public Const XMLFile_Type As String = "Type"                '파일 종류
    Public Const XMLFile_Size As String = "Length"              '파일 크기
    Public Const XMLFile_Date As String = "LastWriteTime"       '수정 날짜

    ''' <summary>
    ''' Keyed by relative path plus file name, such as "bin\a.dll"; a duplicate key in the list
    ''' makes Add throw.
    ''' </summary>
    Public UpdateFileList As Hashtable

    <STAThread()> _
    Public Sub Main()
        Dim blnUpdateFile As Boolean
        Dim i As Integer

        Try
            Dim Client As New System.Net.WebClient()

            '서버 파일을 다운로드 한다.
            Client.DownloadFile(strServerFilePath & strVersionFileName, _
             Path() & strVersionFileName)
        Catch ex As Exception
            ' If the download fails for any reason, no update is tried: a fixed executable in the
            ' application folder is started and the updater returns.
            MsgBox("Please check the download path.")
            '서버객체 Name으로 실행한다
            Dim noname As New Process
            noname.StartInfo.FileName = Path() & "Soldazo-Tap_V10.exe"
            noname.Start()

            ' 업데이트 프로그램 종료
            System.Windows.Forms.Application.Exit()
            Exit Sub
        End Try

        ' Xml 파일 존재 확인
        If File.Exists(Path() & strVersionFileName) = True Then
            blnAllUpdate = True
        Else
            blnAllUpdate = False
        End If

        If blnAllUpdate = True Then
            Dim XMLDoc As XmlDocument
            XMLDoc = New XmlDocument

            '온라인에서 Xml 로드
            Dim XMLSettings As New XmlReaderSettings
            XMLSettings.DtdProcessing = DtdProcessing.Ignore
            ' The document is read again from the server URL, not from the local copy saved above;
            ' DTDs are ignored while parsing.
            Using UpdateReader As XmlReader = XmlReader.Create(strServerFilePath & strVersionFileName, XMLSettings)
                XMLDoc.Load(UpdateReader)
            End Using

            '실행 프로그램 이름 찾기
            If XMLDoc.GetElementsByTagName(XMLRunApplication).Count > 0 Then
                strProjectName = _
                    XMLDoc.GetElementsByTagName(XMLRunApplication).Item(0).InnerText
            End If

            ' 업데이트 파일
            UpdateFileList = New Hashtable
            UpdateFileList.Clear()

            Dim UpFile As UpFileInfo
            Dim OldFile As FileInfo
            ' Each File element must have all five child elements and a numeric Length, or a null
            ' reference or parse error escapes the loop.
            For i = 0 To XMLDoc.GetElementsByTagName(XMLFile).Count - 1
                UpFile = New UpFileInfo

                UpFile.Name = XMLDoc.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Name).InnerText
                UpFile.Path = XMLDoc.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Path).InnerText
                UpFile.Type = XMLDoc.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Type).InnerText
                UpFile.Length = Integer.Parse(XMLDoc.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Size).InnerText)
                UpFile.LastWriteTime = XMLDoc.GetElementsByTagName(XMLFile).Item(i).Item(XMLFile_Date).InnerText

                '파일 존재유무 체크.없으면 업데이트 항목 추가
                OldFile = New FileInfo(Path() & _
                    SetBackslash(UpFile.Path) & UpFile.Name)

                If OldFile.Exists = True Then
                    ' This is a string comparison, so it only orders correctly when both sides are
                    ' equal-length digit strings in the same field order.
                    If UpFile.LastWriteTime > Format( _
                    OldFile.LastWriteTime, "yyyyMMddHHmmdd") Then
                        blnUpdateFile = True
                    Else
                        blnUpdateFile = False
                    End If
                Else
                    blnUpdateFile = True
                End If

                '해쉬테이블에 변경&없는 파일 추가
                If blnUpdateFile = True Then
                    UpdateFileList.Add(SetBackslash(UpFile.Path) & UpFile.Name, UpFile)
                End If
            Next

            If UpdateFileList.Count > 0 Then

                ' A Cancel result clears strProjectName so the program is not started on outdated
                ' files.
                Form_MultiUpdate.ShowDialog()

                '업데이트 취소
                If Form_MultiUpdate.DialogResult = DialogResult.Cancel Then

                    MsgBox("After the update, please run!")
                    strProjectName = Nothing
                End If
            End If

        End If

        '프로그램 실행 명령
        If Not strProjectName Is Nothing Then
            '실행 프로그램 실행
            Dim MyProcess As New Process
            ' The executable named in the list is resolved against the application folder.
            MyProcess.StartInfo.FileName = Path() & strProjectName
            MyProcess.Start()

            ' 업데이트 프로그램 종료
            System.Windows.Forms.Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Blank or whitespace input gives "", so an empty Path adds no folder; otherwise one trailing
    ''' backslash is ensured, so "bin" and "bin\" both become "bin\".
    ''' </summary>
    Public Function SetBackslash(ByVal strPath As String) As String
        If strPath.Trim = "" Then
            SetBackslash = ""
        Else
            If strPath.Substring(strPath.Length - 1, 1).Equals("\") Then
                SetBackslash = strPath
            Else
                SetBackslash = strPath & "\"
            End If
        End If
    End Function

    ''' <summary>
    ''' The base directory normally ends with a separator, which lets callers append names directly.
    ''' </summary>
    Public Function Path() As String
        Path = AppDomain.CurrentDomain.BaseDirectory
    End Function

End Module
