' Stand-in for My.Computer.FileSystem of Mono's Visual Basic run-time, compiled into the program:
' there DeleteFile(file, UIOption, RecycleOption) calls DeleteDirectory and throws for a file. This
' FileSystem answers the members that the program calls on My.Computer.FileSystem, each handed on
' to the shared methods of Microsoft.VisualBasic.FileIO.FileSystem, which work here.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly m_FileSystem As New MyFileSystem

        Public Shadows ReadOnly Property FileSystem As MyFileSystem
            Get
                Return m_FileSystem
            End Get
        End Property

    End Class

    Friend Class MyFileSystem

        Public Function GetFileInfo(file As String) As IO.FileInfo
            Return Microsoft.VisualBasic.FileIO.FileSystem.GetFileInfo(file)
        End Function

        Public Function GetFiles(directory As String, searchType As Microsoft.VisualBasic.FileIO.SearchOption, ParamArray wildcards As String()) As ObjectModel.ReadOnlyCollection(Of String)
            Return Microsoft.VisualBasic.FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
        End Function

        Public Sub DeleteFile(file As String, showUI As Microsoft.VisualBasic.FileIO.UIOption, recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub

        Public Sub WriteAllText(file As String, text As String, append As Boolean)
            Microsoft.VisualBasic.FileIO.FileSystem.WriteAllText(file, text, append)
        End Sub

    End Class

End Namespace
