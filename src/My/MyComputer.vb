' Stand-in for My.Computer.FileSystem, with the members that the program calls. Under Mono the
' run-time's FileExists and DirectoryExists do not read "\" in a path as the separator, as
' MONO_IOMAP=all makes the other file calls do, so no recipe file was found; these two read it
' as the system's separator (no change on Windows). Every call is handed on to the run-time's
' FileSystem.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New MappedFileSystem
    End Class

    Friend Class MappedFileSystem

        Public Function FileExists(ByVal file As String) As Boolean
            Return FileIO.FileSystem.FileExists(file.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Function

        Public Function DirectoryExists(ByVal directory As String) As Boolean
            Return FileIO.FileSystem.DirectoryExists(directory.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Function

        Public ReadOnly Property CurrentDirectory As String
            Get
                Return FileIO.FileSystem.CurrentDirectory
            End Get
        End Property

        Public Function GetDirectories(ByVal directory As String) As ObjectModel.ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetDirectories(directory)
        End Function

        Public Function GetFiles(ByVal directory As String) As ObjectModel.ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetFiles(directory)
        End Function

        Public Function OpenTextFileReader(ByVal file As String, ByVal encoding As Text.Encoding) As IO.StreamReader
            Return FileIO.FileSystem.OpenTextFileReader(file, encoding)
        End Function

        Public Function OpenTextFileWriter(ByVal file As String, ByVal append As Boolean) As IO.StreamWriter
            Return FileIO.FileSystem.OpenTextFileWriter(file, append)
        End Function

        Public Sub CreateDirectory(ByVal directory As String)
            FileIO.FileSystem.CreateDirectory(directory)
        End Sub

        Public Sub CopyFile(ByVal source As String, ByVal destination As String, ByVal overwrite As Boolean)
            FileIO.FileSystem.CopyFile(source, destination, overwrite)
        End Sub

        Public Sub DeleteFile(ByVal file As String)
            FileIO.FileSystem.DeleteFile(file)
        End Sub

        Public Sub DeleteDirectory(ByVal directory As String, ByVal onDirectoryNotEmpty As FileIO.DeleteDirectoryOption)
            FileIO.FileSystem.DeleteDirectory(directory, onDirectoryNotEmpty)
        End Sub

        Public Sub DeleteDirectory(ByVal directory As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption, ByVal onUserCancel As FileIO.UICancelOption)
            FileIO.FileSystem.DeleteDirectory(directory, showUI, recycle, onUserCancel)
        End Sub
    End Class
End Namespace
