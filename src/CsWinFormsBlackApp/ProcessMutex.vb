Namespace CsWinFormsBlackApp
''' <summary>
''' Stand-in for a named System.Threading.Mutex: Mono keeps named mutexes inside one process, so a
''' second start would not see the first. This one holds a lock on a file named after the mutex in
''' the temp folder, which the system frees when the holding process ends.
''' </summary>
Friend NotInheritable Class ProcessMutex
    Private ReadOnly lockFile As IO.FileStream

    Public Sub New(initiallyOwned As Boolean, name As String)
        lockFile = New IO.FileStream(IO.Path.Combine(IO.Path.GetTempPath(), name & ".lock"), IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
    End Sub

    ''' <summary>Takes the lock without waiting; False while another process holds it.</summary>
    Public Function WaitOne(millisecondsTimeout As Integer, exitContext As Boolean) As Boolean
        Try
            lockFile.Lock(0, 1)
            Return True
        Catch ex As IO.IOException
            Return False
        End Try
    End Function

    Public Sub ReleaseMutex()
        lockFile.Unlock(0, 1)
    End Sub
End Class
End Namespace
