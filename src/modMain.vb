Module modMain
    Private sLoadPath As String

    ''' <summary>
    ''' The folder that dictionaries are loaded from and saved to. It is kept as a full path, each
    ''' backslash assigned turned into the platform's separator, so the Windows folders also work
    ''' where a backslash is none (there, below the working folder).
    ''' </summary>
    Public Property sDocLoadPath As String
        Get
            Return sLoadPath
        End Get
        Set(ByVal value As String)
            sLoadPath = Path.GetFullPath(value.Replace("\"c, Path.DirectorySeparatorChar))
        End Set
    End Property

    ''' <summary>
    ''' Creates the cache and local folders if they are missing, leaving sDocLoadPath at the local one.
    ''' </summary>
    Public Sub CheckPaths()
        For Each sFolder As String In {"C:\AMPS\xml\cache\", "C:\AMPS\xml\local\"}
            sDocLoadPath = sFolder
            Directory.CreateDirectory(sDocLoadPath)
        Next
    End Sub
End Module
