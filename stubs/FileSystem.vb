' Stand-in for part of Visual Basic's runtime, compiled into the program only off Windows (see
' Timer.vbproj). Under Mono a backslash is part of a file name, so the Windows paths that the
' program hands to My.Computer.FileSystem fail here. Each member below turns backslashes into
' slashes and hands on to the runtime's own FileSystem for the real work. The Windows Startup
' folder, "C:\Documents and Settings\All Users\Start Menu\Programs\Startup", so stands in the
' working folder.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly m_FileSystem As New SlashedFileSystem

        Public Shadows ReadOnly Property FileSystem() As SlashedFileSystem
            Get
                Return m_FileSystem
            End Get
        End Property
    End Class

    Friend Class SlashedFileSystem

        Private Shared Function Slashed(ByVal path As String) As String
            Return path.Replace("\", "/")
        End Function

        Public Function FileExists(ByVal file As String) As Boolean
            Return FileIO.FileSystem.FileExists(Slashed(file))
        End Function

        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String)
            FileIO.FileSystem.CopyFile(Slashed(sourceFileName), Slashed(destinationFileName))
        End Sub

        Public Sub DeleteFile(ByVal file As String)
            FileIO.FileSystem.DeleteFile(Slashed(file))
        End Sub

        Public Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)
            FileIO.FileSystem.WriteAllText(Slashed(file), text, append)
        End Sub

        Public Function ReadAllText(ByVal file As String) As String
            Return FileIO.FileSystem.ReadAllText(Slashed(file))
        End Function
    End Class
End Namespace
