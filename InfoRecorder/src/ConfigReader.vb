' Reads a .NET XML configuration file into one flat name-to-value dictionary from connection
' strings, user settings and application settings. Section "C", "U" or "A" limits loading to one
' of these, an empty Section loads all three, and any other value loads none. Sections are read in
' that order and the first occurrence of a name wins, so a connection string hides a user or
' application setting with the same name. A missing file leaves the dictionary empty without
' raising an error.
Imports System.IO
Imports System.Xml

Public Class ConfigReader
    Private m_AllSetting As Dictionary(Of String, String)
    Private m_config As FileInfo

    ''' <summary>
    ''' A name that was not loaded returns an empty string rather than throwing.
    ''' </summary>
    Default Public ReadOnly Property setting(ByVal SettingName As String) As String
        Get
            Dim Val As String
            Try
                Val = m_AllSetting.Item(SettingName)
            Catch ex As Exception
                Val = ""
            End Try
            Return Val
        End Get
    End Property

    Public ReadOnly Property settingExist(ByVal SettingName As String) As Boolean
        Get
            Dim Val As String
            Try
                Val = m_AllSetting.Item(SettingName)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns the reader's own dictionary, so changes the caller makes show up in later lookups.
    ''' </summary>
    Public ReadOnly Property Entries() As Dictionary(Of String, String)
        Get
            Return m_AllSetting
        End Get
    End Property

    Public ReadOnly Property settingSize() As Integer
        Get
            Return m_AllSetting.Count
        End Get
    End Property

    Public Sub New(ByVal ConfigFullName As String, ByVal Section As String)
        Dim xmldoc As XmlDocument = New XmlDocument
        Dim Setting As String = ""
        Dim MyDico As New Collection 'To check if already exists when the same setting key exists twice
        '(sql inc and non inc)
        Try
            m_config = New FileInfo(ConfigFullName)
            m_AllSetting = New Dictionary(Of String, String)
            If m_config.Exists Then
                ' With no resolver, external DTDs and entities referenced by the file are not
                ' fetched during loading.
                xmldoc.XmlResolver = Nothing
                xmldoc.Load(m_config.FullName)
                'Connections chaines
                If Section = "" Or Section = "C" Then
                    Dim ConfChildNode As XmlNode = xmldoc.SelectSingleNode("//configuration/connectionStrings")
                    If Not ConfChildNode Is Nothing Then
                        For Each elm As Xml.XmlNode In ConfChildNode.SelectNodes("add")
                            ' An add element without a name or connectionString attribute makes
                            ' this throw, which ends the constructor.
                            Setting = elm.Attributes.ItemOf("name").Value
                            ' Keeps the text after the last "Settings.", so "My.MySettings.Conn"
                            ' gives "Conn". A name without "Settings." is kept whole.
                            If Setting.Contains("Settings.") Then Setting = Setting.Substring(Setting.LastIndexOf("Settings.") + 9)
                            ' MyDico is a Visual Basic Collection, whose keys compare without
                            ' regard to case. So "Conn" is skipped after "conn" even though the
                            ' dictionary itself is case-sensitive.
                            If Not MyDico.Contains(Setting) Then

                                m_AllSetting.Add(Setting, elm.Attributes.ItemOf("connectionString").Value)
                                MyDico.Add(Setting, Setting)
                            End If
                        Next

                    End If
                End If
                'User Settings
                If Section = "" Or Section = "U" Then
                    Dim ConfChildNode As XmlNode = xmldoc.SelectSingleNode("//configuration/userSettings")
                    If Not ConfChildNode Is Nothing Then
                        ' Only the first child element is followed at each level. All "setting"
                        ' siblings of the first "setting" element found are read.
                        Dim FirstSetting As XmlNode = locate(ConfChildNode, "setting")
                        ' When the descent stops at a leaf with another name, the section
                        ' contributes nothing. InnerText joins all the text inside a setting,
                        ' which is normally its value element.
                        If FirstSetting.Name = "setting" Then
                            For Each elm As Xml.XmlNode In FirstSetting.ParentNode.SelectNodes("setting")
                                If Not MyDico.Contains(elm.Attributes.ItemOf("name").Value) Then
                                    m_AllSetting.Add(elm.Attributes.ItemOf("name").Value, elm.InnerText)
                                    MyDico.Add(elm.Attributes.ItemOf("name").Value, elm.Attributes.ItemOf("name").Value)
                                End If
                            Next
                        End If
                    End If
                End If

                'Application setting Settings
                If Section = "" Or Section = "A" Then
                    Dim ConfChildNode As XmlNode = xmldoc.SelectSingleNode("//configuration/applicationSettings")
                    If Not ConfChildNode Is Nothing Then
                        Dim FirstSetting As XmlNode = locate(ConfChildNode, "setting")
                        ' Same lookup as for user settings, and names already taken by connection
                        ' strings or user settings are skipped.
                        If FirstSetting.Name = "setting" Then
                            For Each elm As Xml.XmlNode In FirstSetting.ParentNode.SelectNodes("setting")
                                If Not MyDico.Contains(elm.Attributes.ItemOf("name").Value) Then
                                    m_AllSetting.Add(elm.Attributes.ItemOf("name").Value, elm.InnerText)
                                    MyDico.Add(elm.Attributes.ItemOf("name").Value, elm.Attributes.ItemOf("name").Value)
                                End If
                            Next
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub New(ByVal Section As String)
        ' Reads the running program's own configuration file, named after the assembly with
        ' .exe.config and located in the application directory.
        Me.New(My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe.config", Section)
    End Sub

    ''' <summary>
    ''' Walks down from curnode to the first child element at each level. For
    ''' userSettings/A.MySettings/setting it returns the first setting after two steps, and a
    ''' curnode that already has FinalName is returned at once.
    ''' </summary>
    Private Function locate(ByVal curnode As XmlNode, ByVal FinalName As String)
        Dim CurParm As XmlNode

        CurParm = curnode
        ' Stops at a node with the wanted name or at a node with no child element; comments are
        ' passed over.
        Do Until (CurParm.Name = FinalName) Or CurParm.SelectSingleNode("*") Is Nothing
            CurParm = CurParm.SelectSingleNode("*")
        Loop
        Return CurParm
    End Function

End Class
