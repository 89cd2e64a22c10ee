''' <summary>
''' What every form shares: the translator of this company, product and version, and the loose
''' protection of the one setting that is kept protected in the settings file.
''' </summary>
Public Module Globals

    ''' <summary>
    ''' The setting that holds the password, stored through LooseProtect.
    ''' </summary>
    Public Const GEncryptedKeyName As String = "Password"

    Private m_Trans As Translator

    ''' <summary>
    ''' Made on first use, with its resource file in this version's folder.
    ''' </summary>
    Public ReadOnly Property GTrans() As Translator
        Get
            If m_Trans Is Nothing Then
                m_Trans = New Translator(Application.CompanyName, Application.ProductName, Application.ProductVersion, "Translation.xml")
            End If
            Return m_Trans
        End Get
    End Property

    ''' <summary>
    ''' A reversible protection: the text's UTF-8 bytes, each turned by a running key, in base 64 so
    ''' that the result can sit in an XML settings file. Blank gives blank.
    ''' </summary>
    Public Function LooseProtect(ByVal Text As String) As String
        If Text = "" Then Return ""
        Return Convert.ToBase64String(Turn(System.Text.Encoding.UTF8.GetBytes(Text)))
    End Function

    Public Function LooseUnProtect(ByVal Text As String) As String
        If Text = "" Then Return ""
        Return System.Text.Encoding.UTF8.GetString(Turn(Convert.FromBase64String(Text)))
    End Function

    Private Function Turn(ByVal Bytes() As Byte) As Byte()
        For i As Integer = 0 To Bytes.Length - 1
            Bytes(i) = Bytes(i) Xor CByte((i * 7 + 90) Mod 256)
        Next
        Return Bytes
    End Function

End Module
