''' <summary>
''' One key of one section of the INI file beside the program, named after it.
''' </summary>
Public Module IniFile

    Private Function IniPath() As String
        Return System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName & ".ini")
    End Function

    ''' <summary>
    ''' Gives DefaultValue when the file, the section or the key is absent.
    ''' </summary>
    Public Function ReadIni(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
        Dim Current As String = ""
        If Not System.IO.File.Exists(IniPath()) Then Return DefaultValue
        For Each Line As String In System.IO.File.ReadAllLines(IniPath())
            Line = Line.Trim
            If Line.StartsWith("[") AndAlso Line.EndsWith("]") Then
                Current = Line.Substring(1, Line.Length - 2)
            ElseIf SameName(Current, Section) AndAlso IsKey(Line, Key) Then
                Return Line.Substring(Line.IndexOf("="c) + 1).Trim
            End If
        Next
        Return DefaultValue
    End Function

    ''' <summary>
    ''' Replaces the key's line, or adds it at the end of its section, adding the section if absent.
    ''' </summary>
    Public Sub WriteIni(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Lines As New List(Of String)
        Dim Current As String = ""
        Dim InsertAt As Integer = -1
        If System.IO.File.Exists(IniPath()) Then Lines.AddRange(System.IO.File.ReadAllLines(IniPath()))
        For i As Integer = 0 To Lines.Count - 1
            Dim Line As String = Lines(i).Trim
            If Line.StartsWith("[") AndAlso Line.EndsWith("]") Then
                Current = Line.Substring(1, Line.Length - 2)
                If SameName(Current, Section) Then InsertAt = i + 1
            ElseIf SameName(Current, Section) AndAlso Line <> "" Then
                If IsKey(Line, Key) Then
                    Lines.RemoveAt(i)
                    InsertAt = i
                    Exit For
                End If
                InsertAt = i + 1
            End If
        Next
        If InsertAt < 0 Then
            Lines.Add("[" & Section & "]")
            InsertAt = Lines.Count
        End If
        Lines.Insert(InsertAt, Key & "=" & Value)
        System.IO.File.WriteAllLines(IniPath(), Lines.ToArray)
    End Sub

    Private Function IsKey(ByVal Line As String, ByVal Key As String) As Boolean
        Return Line.Contains("=") AndAlso SameName(Line.Split("="c)(0).Trim, Key)
    End Function

    Private Function SameName(ByVal A As String, ByVal B As String) As Boolean
        Return String.Equals(A, B, StringComparison.OrdinalIgnoreCase)
    End Function

End Module
