''' <summary>
''' Translator keeps a table of translations in an XML DataSet file, with one row per key text and
''' one column per Language value, and returns the text for a key in a given language. The
''' constructor chooses the file, builds or loads the DataSet and sets the key column as primary
''' key; Translate and the Trans indexers read rows from it. Unknown keys are added as rows whose
''' language columns are empty. TranslateContainer walks a form's controls and runs each caption
''' through Translate, so every untranslated caption becomes a new key.
''' </summary>
Public Class Translator
    ''' <summary>
    ''' Holds a "key" column followed by one string column per Language member, named FRA, ANG and
    ''' ESP. The constructor makes the first column the primary key.
    ''' </summary>
    Private m_TransTBL As DataTable
    Private m_VersionTBL As DataTable
    Private m_VerTableName As String = "Version"
    Private m_TransTableName As String = "Translation"
    Private m_transDB As DataSet
    Private m_init As Boolean = False
    ''' <summary>
    ''' Per-user copy of the resource file, under the folder passed to the constructor. It is the
    ''' file that gets loaded, deleted or copied into.
    ''' </summary>
    Private m_resourceFile As System.IO.FileInfo
    ''' <summary>
    ''' Language used by TranslateContainer and by the one-argument indexer. The constructor sets it
    ''' to ANG.
    ''' </summary>
    Private m_DefaultLanguage As Language

    Public Property DefaultLanguage() As Language
        Get
            Return m_DefaultLanguage
        End Get
        Set(value As Language)
            m_DefaultLanguage = value
        End Set
    End Property

    Public ReadOnly Property SourceFullName() As String
        Get
            Return m_resourceFile.FullName
        End Get
    End Property

    ''' <summary>
    ''' Recurses into children before translating the control itself, so a parent with children,
    ''' such as a group box, also gets its own Text translated.
    ''' </summary>
    Public Sub TranslateContainer(ByRef container As Control)
        For Each uiObj As Control In container.Controls
            If uiObj.HasChildren Then
                TranslateContainer(uiObj)
            End If

            Select Case True
                ' Text boxes are left alone so that user-entered values are not replaced by
                ' translations.
                Case TypeOf uiObj Is TextBox
                        'ou faire evenement (txt_valueChanging)
                Case TypeOf uiObj Is DataGridView
                    Dim gridenCour As DataGridView = DirectCast(uiObj, DataGridView)
                    For Each col As DataGridViewColumn In gridenCour.Columns
                        ' Each header text is used as the key. Through Translate with Create set
                        ' to True, a header with no row yet adds a new empty row.
                        col.HeaderText = Me.Translate(col.HeaderText, m_DefaultLanguage)
                    Next
                Case Else
                    uiObj.Text = Me.Translate(uiObj.Text, m_DefaultLanguage)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Adds a row for Key with the given column values. When a row already exists and delete is
    ''' False, it returns False and changes nothing; otherwise the old row is deleted first. Each
    ''' Entries key must be a column name of m_TransTBL.
    ''' </summary>
    Private Function PushKey(ByVal Key As String, _
                             ByVal Entries As Dictionary(Of String, String),
                             ByVal delete As Boolean) As Boolean

            Try
                Dim Where As String

                ' Single quotes are doubled for the DataTable filter syntax, so the key l'an gives
                ' the filter key = 'l''an'.
                Where = "key = '" & Key.Trim.Replace("'", "''") & "'"
                Dim Lines As DataRow() = m_TransTBL.Select(Where)

                If Lines.Length > 0 Then
                    If delete = False Then Return False
                    Lines(0).Delete()
                End If

                Dim newLine As DataRow
                newLine = m_TransTBL.NewRow
                newLine("key") = Key.Trim
                For Each myentry As KeyValuePair(Of String, String) In Entries
                    newLine(myentry.Key) = myentry.Value
                Next

            m_TransTBL.Rows.Add(newLine)
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Enum Language
        FRA = 0
        ANG = 1
        ESP = 2
    End Enum

    ''' <summary>
    ''' Default indexer, so translator("Save") equals Translate("Save", DefaultLanguage) and creates
    ''' the key if missing.
    ''' </summary>
    Default Public ReadOnly Property Trans(ByVal Key As String) As String
        Get
            Return Translate(Key, m_DefaultLanguage)
        End Get
    End Property

    Default Public ReadOnly Property Trans(ByVal Key As String, ByVal Mylanguage As Language) As String
        Get
            Return Translate(Key, Mylanguage)
        End Get
    End Property

    Public ReadOnly Property TransTBL() As DataTable
        Get
            Return m_TransTBL
        End Get
    End Property

    Public Function Translate(ByVal Key As String, ByVal Mylanguage As Language) As String
        Return Translate(Key, Mylanguage, True)
    End Function 'Translate

    ''' <summary>
    ''' When a row exists, it returns that row's text for Mylanguage, or the key itself when that
    ''' text is empty. With no row, Create True adds one and returns the key, while Create False
    ''' returns an empty string. Any exception returns the key.
    ''' </summary>
    Public Function Translate(ByVal Key As String, _
                              ByVal Mylanguage As Language, _
                              ByVal Create As Boolean) As String
        Dim Values As New Dictionary(Of String, String)
        Try
            Dim Lang As Language
            Dim Where As String = "key = '" & Key.Trim.Replace("'", "''") & "'"
            Dim Rows() As DataRow = m_TransTBL.Select(Where)

            If Rows.Length > 0 Then
                Select Case Mylanguage
                    Case Language.FRA, Language.ANG, Language.ESP
                        ' Example: for the row key "Save" with ANG "Save file", Translate("Save",
                        ' ANG) returns "Save file"; if ANG is empty it returns "Save".
                        If Rows(0).Item(Mylanguage.ToString()) <> "" Then
                            Return CStr(Rows(0).Item(Mylanguage.ToString()))
                        Else
                            Return Key
                        End If
                    Case Else
                        Return Key
                End Select
            End If

            If Create Then

                ' Every Language column gets an empty string, so the new row marks a text that
                ' still needs translating.
                For Each Lang In [Enum].GetValues(GetType(Language))
                    Values.Add(Lang.ToString(), "")
                Next

                ' Create only happens when no row matched, so passing True here just allows
                ' PushKey to add the row.
                PushKey(Key, Values, True)
                Return Key
            End If

            Return ""
        Catch ex As Exception
            Return Key
        End Try
    End Function

    ''' <summary>
    ''' Fullpath is the per-user folder and ResourceFile the file name. A copy of the same name in
    ''' the application folder serves as the installed reference.
    ''' </summary>
    Sub New(ByVal Fullpath As String, ByVal ResourceFile As String)

        'cet objet gere la tranlastion des fichiers XML( resx) le mode general de fonctionement est le suivant
        Dim Diranswer As System.IO.DirectoryInfo
        Dim FILERESSOURCE_IN_INSTALL_DIR As System.IO.FileInfo = New System.IO.FileInfo(My.Application.Info.DirectoryPath & "\" & ResourceFile)

        Try

            '1) A l'ouverture du Translator
            '   a) le translator essaie de lire le ficher XML de resource ,
            '       1) s'il est present  et que le tag present dans le fichier est inferieu au tag
            '        du fichier installe avec l'application, le fichier est supprimer
            'En cas d'abscense du fichier l'application crée un fichier avec un tag et une table de traduction
            'Dans le fichier source de translation les clés sont vide
            '2) La translation se fait au cours de votre programme en donnant deux parametre
            'la clé(le nom de la clé ou text à traduire ), la language vers la quelle il faut traduire

            'Ressource to Display (on disk) read, Write, Update
            'Translation Datatable  -etat(Deleted, added , modified )
            Dim MycolumnsPK(0) As DataColumn
            ' Values for the "*" marker row: every language column holds "*".
            Dim MesClespred As New Dictionary(Of String, String)
            Dim InstallRessource_Version As String = ""
            Dim translationRessource_Version As String = ""

            For Each lang As Language In [Enum].GetValues(GetType(Language))
                MesClespred.Add(lang.ToString, "*")
            Next

            ' Create Instance of Translator
            '---------------------------------------------------------------
            Diranswer = New System.IO.DirectoryInfo(Fullpath)

            'Language par default
            m_DefaultLanguage = Language.ANG

            ' Controle de l existance du fichier ....
            m_resourceFile = New System.IO.FileInfo(Diranswer.FullName & "\" & ResourceFile)

            ''''''''''''Version present lors de l installation
            '''''''''''''''''''''''''''''''''''''''''''''''
            m_transDB = New DataSet
            ' First pass only reads the version of the installed file; this DataSet is replaced
            ' right after.
            If FILERESSOURCE_IN_INSTALL_DIR.Exists Then
                m_transDB.ReadXml(FILERESSOURCE_IN_INSTALL_DIR.FullName)
                InstallRessource_Version = CStr(m_transDB.Tables(m_VerTableName).Rows(0).Item("versionnum"))
            End If


            ''''''''''''Version present du dernier fichier de ressource installer par l'utilisateurs lors d'une precedente translation
            '''''''''''''''''''''''''''''''''''''''''''''''
            m_transDB = New DataSet
            If m_resourceFile.Exists Then
                m_transDB.ReadXml(m_resourceFile.FullName)
                m_TransTBL = m_transDB.Tables(m_TransTableName)
                translationRessource_Version = CStr(m_transDB.Tables(m_VerTableName).Rows(0).Item("versionnum"))
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''


            If translationRessource_Version < InstallRessource_Version Then
                ' Versions are compared as strings. A missing file leaves its version as an empty
                ' string, which sorts below any other, so the user copy is deleted only when it
                ' exists and its version text sorts below the installed one.
                If m_resourceFile.Exists Then
                    m_resourceFile.Delete()
                    ' Refresh updates the cached Exists flag, so the checks below see that the
                    ' file was deleted.
                    m_resourceFile.Refresh()
                End If
            End If

            ' Read the Curent Resource File
            '---------------------------------------------------------------
            m_transDB = New DataSet

            ' The folder must exist before the installed file can be copied into it.
            If Not Diranswer.Exists Then
                Diranswer.Create()
            End If 'Not Diranswer

            ' A user copy that survived the version check is loaded as is.
            If m_resourceFile.Exists Then
                m_transDB.ReadXml(m_resourceFile.FullName)
                m_TransTBL = m_transDB.Tables(m_TransTableName)
                m_VersionTBL = m_transDB.Tables(m_VerTableName)
            Else

                ' With neither file present, an empty DataSet is built with a Version table and a
                ' Translation table.
                If FILERESSOURCE_IN_INSTALL_DIR.Exists = False Then
                    'create new and empty Database
                    '--------------------------------------------
                    m_transDB = New DataSet

                    ' Transtl Version Table
                    '********************************************************
                    '============================================================================
                    m_VersionTBL = New DataTable(m_VerTableName)
                    Dim TypeNumVer As New DataColumn("VersionNum")
                    TypeNumVer.DataType = Type.GetType("System.String")
                    m_VersionTBL.Columns.Add(TypeNumVer)
                    m_transDB.Tables.Add(m_VersionTBL)

                    Dim VersionRow As DataRow = m_VersionTBL.NewRow()
                    ' A new database starts with an empty version string, the lowest value in the
                    ' version comparison.
                    VersionRow.Item("VersionNum") = ""
                    m_VersionTBL.Rows.Add(VersionRow)
                    ' Translation Table
                    '********************************************************
                    '============================================================================
                    m_TransTBL = New DataTable(m_TransTableName)

                    'key
                    Dim Typekey As New DataColumn("key")
                    Typekey.DataType = Type.GetType("System.String")
                    m_TransTBL.Columns.Add(Typekey)

                    'languecolumn

                    For Each lang As Language In [Enum].GetValues(GetType(Language))

                        ' Column names come from the enum names, the same strings Translate uses
                        ' with Mylanguage.ToString().
                        Dim TypeLang As New DataColumn(lang.ToString)
                        TypeLang.DataType = Type.GetType("System.String")
                        m_TransTBL.Columns.Add(TypeLang)
                    Next

                    m_resourceFile.Refresh()
                    m_transDB.Tables.Add(m_TransTBL)
                    ' Adds the "*" marker row unless a row with that key already exists.
                    Me.PushKey("*", MesClespred, False)
                Else
                    ' The installed file is copied to the user folder and then loaded, so both
                    ' start with the same version.
                    FILERESSOURCE_IN_INSTALL_DIR.CopyTo(m_resourceFile.FullName)
                    m_transDB.ReadXml(m_resourceFile.FullName)
                    m_TransTBL = m_transDB.Tables(m_TransTableName)
                    Me.PushKey("*", MesClespred, False)
                End If
            End If
            ' Create PrimaryKey
            MycolumnsPK(0) = m_TransTBL.Columns(0)
            ' Key uniqueness is enforced only from here, after the load or the build.
            m_TransTBL.PrimaryKey = MycolumnsPK
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds the folder as CommonApplicationData\CompanyName\ApplicationName\Version, so each
    ''' version has its own copy of the file.
    ''' </summary>
    Sub New(ByVal CompanyName As String, ByVal ApplicationName As String, ByVal Version As String, ByVal ResourceFile As String)
        Me.New(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & _
            CompanyName & "\" & _
            ApplicationName & "\" & _
                                                                     Version, ResourceFile)
    End Sub
End Class
