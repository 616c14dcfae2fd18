' STAND-IN for two members of Mono's Visual Basic runtime. Its My.Computer.FileSystem.DeleteFile
' deletes a folder of that name instead of the file, and so fails; and MONO_IOMAP does not reach
' FileExists and DeleteFile here, while the code names its files in either case (Taf.zip, taf.zip,
' .TAF, .taf) as Windows allows. My.Computer.FileSystem is shadowed by this class, which matches a
' name ignoring case for those two and hands every other member to the runtime.
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New FileSystemMono
    End Class

    Friend Class FileSystemMono
        Private ReadOnly Runtime As MyServices.FileSystemProxy = New Devices.ServerComputer().FileSystem

        Private Function SulDisco(file As String) As String
            file = file.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim cartella As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(file))
            If Not IO.Directory.Exists(cartella) Then Return file
            Return If(IO.Directory.GetFiles(cartella).FirstOrDefault(Function(f) String.Equals(IO.Path.GetFileName(f), IO.Path.GetFileName(file), StringComparison.OrdinalIgnoreCase)), file)
        End Function

        Public Sub DeleteFile(file As String, showUI As UIOption, recycle As RecycleOption)
            If Not FileExists(file) Then Throw New IO.FileNotFoundException(file)
            IO.File.Delete(SulDisco(file))
        End Sub

        Public Function FileExists(file As String) As Boolean
            Return IO.File.Exists(SulDisco(file))
        End Function

        Public Sub CopyFile(sourceFileName As String, destinationFileName As String, overwrite As Boolean)
            Runtime.CopyFile(sourceFileName, destinationFileName, overwrite)
        End Sub

        Public Function GetFileInfo(file As String) As IO.FileInfo
            Return Runtime.GetFileInfo(file)
        End Function

        Public Function GetFiles(directory As String, searchType As SearchOption, ParamArray wildcards() As String) As ObjectModel.ReadOnlyCollection(Of String)
            Return Runtime.GetFiles(directory, searchType, wildcards)
        End Function

        Public Function OpenTextFileWriter(file As String, append As Boolean) As IO.StreamWriter
            Return Runtime.OpenTextFileWriter(file, append)
        End Function

        Public Sub RenameFile(file As String, newName As String)
            Runtime.RenameFile(file, newName)
        End Sub
    End Class

End Namespace
