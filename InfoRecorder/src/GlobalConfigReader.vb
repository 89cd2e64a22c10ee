' Keeps a per-version copy of application settings in the common application data folder under
' CompanyName\ApplicationName\Version. The first time a version is used, it copies the
' applicationSettings entries of the program's own configuration file through ConfigReader and
' writes them with DataContractSerializer. Later runs read that file back instead. Update changes
' values only in memory and records which keys changed, so SaveToFile must be called to keep the
' changes; PreviousVersion and DeleteOldVersion work on the sibling folders of other versions.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml

Public Class GlobalConfigReader

    Private m_AllSetting As Dictionary(Of String, String)
    Private m_status As Collection

    Private m_SourceFile As FileInfo
    Private m_CompanyName As String
    Private m_ApplicationName As String
    Private m_Version As String

    ''' <summary>
    ''' A missing key returns vbNullChar, a one-character string, not an empty string as in
    ''' ConfigReader, so callers must compare against vbNullChar.
    ''' </summary>
    Default Public ReadOnly Property Entry(ByVal Key As String) As String
        Get
            If m_AllSetting.ContainsKey(Key) Then
                Return m_AllSetting.Item(Key)
            Else
                Return vbNullChar
            End If
        End Get
    End Property

    Public ReadOnly Property Entries() As Dictionary(Of String, String)
        Get
            Return m_AllSetting
        End Get
    End Property

    ''' <summary>
    ''' True once any Update call has succeeded; saving or refreshing does not reset it.
    ''' </summary>
    Public ReadOnly Property AnyUpdate() As Boolean
        Get
            If m_status.Count > 0 Then Return True Else Return False
        End Get
    End Property

    Public ReadOnly Property PreviousVersion() As Collection
        Get
            Dim lst As New Collection
            ' Every subfolder of the application folder except the current version is listed by
            ' name and keyed by name. A missing application folder gives an empty collection.
            Dim ApplicationDataFolder As New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & m_CompanyName & "\" & m_ApplicationName)
            Dim AllDirs() As DirectoryInfo
            If ApplicationDataFolder.Exists Then
                AllDirs = ApplicationDataFolder.GetDirectories
                If AllDirs.Count > 0 Then
                    For i As Integer = 0 To AllDirs.Count - 1
                        If AllDirs(i).Name <> m_Version Then
                            lst.Add(AllDirs(i).Name, AllDirs(i).Name)
                        End If
                    Next
                End If
            End If
            Return lst
        End Get
    End Property

    Public Function DeleteOldVersion(ByVal Version As String) As Boolean

        ' Every path either returns True or throws, since the current version, a missing folder
        ' and any delete failure all raise an exception. The folder is deleted together with all
        ' its contents.
        If Version = m_Version Then
            Throw New Exception("On ne peux détruire la version courante")
        Else
            Try
                Dim OneVersionFolder As New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & m_CompanyName & "\" & m_ApplicationName & "\" & Version)
                If OneVersionFolder.Exists Then
                    OneVersionFolder.Delete(True)
                    Return True
                Else
                    Throw New Exception(OneVersionFolder.Name & " n'existe pas")
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End If

    End Function

    Public Sub New(ByVal CompanyName As String, ByVal ApplicationName As String, ByVal Version As String)
        Dim Masterconfig As ConfigReader
        Try
            m_CompanyName = CompanyName
            m_ApplicationName = ApplicationName
            m_Version = Version
            ' The master configuration is read even when a saved file exists, but its entries are
            ' used only to seed a new file.
            Masterconfig = New ConfigReader("A")

            Dim ApplicationDataFolder As New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & CompanyName & "\" & ApplicationName & "\" & Version)
            If Not ApplicationDataFolder.Exists Then
                ApplicationDataFolder.Create()
            End If

            m_AllSetting = New Dictionary(Of String, String)
            m_status = New Collection
            ' The file keeps the .exe.config name but holds the serializer's XML form of the
            ' dictionary, not a configuration layout.
            m_SourceFile = New FileInfo(ApplicationDataFolder.FullName & "\" & My.Application.Info.AssemblyName & ".exe.config")
            If m_SourceFile.Exists Then

                RefreshFromFile()

            Else
                m_AllSetting = New Dictionary(Of String, String)
                For Each pair As KeyValuePair(Of String, String) In Masterconfig.Entries
                    m_AllSetting.Add(pair.Key, pair.Value)
                Next
                SaveToFile()

            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function Update(ByVal Key As String, ByVal Value As String) As Boolean
        ' Only keys already present can change, and an unknown key returns False and adds nothing.
        If m_AllSetting.ContainsKey(Key) Then
            m_AllSetting.Item(Key) = Value
            If Not m_status.Contains(Key) Then
                m_status.Add(Key, Key)
            End If
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub SaveToFile()
        ' FileMode.Create replaces any existing file, so the file holds the whole current
        ' dictionary after saving.
        Dim fs As New FileStream(m_SourceFile.FullName, FileMode.Create)
        Dim ser As New DataContractSerializer(GetType(Dictionary(Of String, String)))
        ser.WriteObject(fs, m_AllSetting)
        fs.Close()
    End Sub

    Public Sub RefreshFromFile()
        Dim fs As New FileStream(m_SourceFile.FullName, FileMode.Open)
        Dim reader As XmlDictionaryReader = XmlDictionaryReader.CreateTextReader(fs, New XmlDictionaryReaderQuotas())
        Dim ser As New DataContractSerializer(GetType(Dictionary(Of String, String)))
        Try
            ' Replaces the whole dictionary with the file's content, and a missing file makes
            ' FileMode.Open throw. The default reader quotas cap limits such as string length, so
            ' oversized values make reading fail.
            m_AllSetting = CType(ser.ReadObject(reader, True), Dictionary(Of String, String))
        Finally
            reader.Close()
            fs.Close()
        End Try

    End Sub

End Class
