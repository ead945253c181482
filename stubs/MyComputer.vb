' Stand-in for My.Computer.FileSystem: Mono's DeleteFile(file, UIOption, RecycleOption) throws for a file,
' so each member that this program calls is handed on to Microsoft.VisualBasic.FileIO.FileSystem.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New ComputerFileSystem
    End Class

    Friend Class ComputerFileSystem
        Public Sub DeleteFile(ByVal file As String)
            FileIO.FileSystem.DeleteFile(file)
        End Sub

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub

        Public Function GetFiles(ByVal directory As String) As ObjectModel.ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetFiles(directory)
        End Function

        Public Function GetFileInfo(ByVal file As String) As IO.FileInfo
            Return FileIO.FileSystem.GetFileInfo(file)
        End Function
    End Class
End Namespace
