<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh folder for one test's files, and a per-version settings reader under a company of
''' the tests' own, both removed when the test ends.
''' </summary>
Public Class TestFolder
    Implements IDisposable

    Public Const Company As String = "ZaldatiaTests"
    Public ReadOnly Path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
    Public ReadOnly Version As String = Guid.NewGuid().ToString("N")

    Public Sub New()
        Directory.CreateDirectory(Path)
    End Sub

    Public Function File(ByVal Name As String) As String
        Return System.IO.Path.Combine(Path, Name)
    End Function

    Public Function Write(ByVal Name As String, ByVal Text As String) As String
        System.IO.File.WriteAllText(File(Name), Text)
        Return File(Name)
    End Function

    Public Shared Function VersionFolder(ByVal Version As String) As String
        Return System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), Company, "InfoRecorder", Version)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Path, True)
        If Directory.Exists(VersionFolder(Version)) Then Directory.Delete(VersionFolder(Version), True)
    End Sub
End Class
