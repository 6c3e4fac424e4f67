' Stand-in for the one My.Computer.FileSystem member that Mono's Visual Basic run-time gets wrong:
' CopyFile(source, target, UIOption, UICancelOption) copies as if the source were a folder there.
' Every other call is handed on to the run-time's own FileSystem.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly fileSystemInstance As New FileSystemStandIn

        Public Shadows ReadOnly Property FileSystem() As FileSystemStandIn
            Get
                Return fileSystemInstance
            End Get
        End Property

        Friend NotInheritable Class FileSystemStandIn

            ''' <summary>
            ''' Copies one file, creating the target's folder as the run-time's call does; the
            ''' options shape only the progress dialog, which has no place here.
            ''' </summary>
            Public Sub CopyFile(sourceFileName As String, destinationFileName As String, showUI As FileIO.UIOption, onUserCancel As FileIO.UICancelOption)
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(destinationFileName)))
                FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, False)
            End Sub

            Public Sub CopyFile(sourceFileName As String, destinationFileName As String, overwrite As Boolean)
                FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, overwrite)
            End Sub
        End Class
    End Class
End Namespace
