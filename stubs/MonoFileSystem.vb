' Stand-in for one call of Mono's Visual Basic runtime, compiled into the program only when it is not
' built on Windows: My.Computer.FileSystem.DeleteFile(file, UIOption, RecycleOption), which Mono gets
' wrong (it calls DeleteDirectory and throws). loadpkg calls GetFiles and DeleteFile through it.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As MonoFileSystem
            Get
                Return New MonoFileSystem
            End Get
        End Property
    End Class

    Friend Class MonoFileSystem
        Public Function GetFiles(ByVal directory As String) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            Return Microsoft.VisualBasic.FileIO.FileSystem.GetFiles(directory)
        End Function

        ' The file is deleted permanently, with no dialog, whatever the options ask.
        Public Sub DeleteFile(ByVal file As String, ByVal showUI As Microsoft.VisualBasic.FileIO.UIOption, ByVal recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
            System.IO.File.Delete(file)
        End Sub
    End Class
End Namespace
