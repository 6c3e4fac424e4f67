<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gives each test its own upgraded copy of the bundled data file, as the program's start does.
''' </summary>
Friend Module DataFile

    Friend Function NewDataFile() As String
        Dim bundled As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(CommonClass).Assembly.Location), CommonClass.DataBaseDefaultFileName)
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "welbevio-" & Guid.NewGuid().ToString("N") & ".eimd")
        IO.File.Copy(bundled, path)
        CommonClass.DatabaseFile = path
        CommonClass.DatabaseFileName = IO.Path.GetFileName(path)
        Using control As New ControlApp
            control.VersionUpData()
        End Using
        Return path
    End Function

    ''' <summary>Adds an account as XtraFormAccountEdit does and returns its id.</summary>
    Friend Function AddAccount(name As String, stockbrokerCode As String, Optional viewFlag As String = "1") As String
        Dim row As DataSetApp.DataTableAccountRow = New DataSetApp.DataTableAccountDataTable().NewRow()
        row.AccountID = String.Empty
        row.AccountName = name
        row.StockbrokerCode = stockbrokerCode
        row.ViewFlag = viewFlag
        row.Comment = String.Empty
        Using control As New ControlApp
            Return control.SetAccount(row)
        End Using
    End Function

    ''' <summary>A downloaded book_building.txt line as CommonModule parses it.</summary>
    Friend Function NetRow(id As String, processing As String, name As String, rev As String, bbFrom As Date, bbTo As Date) As ArrayList
        Return New ArrayList From {id, processing, name, "東証G", "http://example.test/" & id,
            bbFrom.AddDays(-3), bbFrom, bbTo, bbTo.AddDays(1), bbTo.AddDays(2), bbTo.AddDays(5), bbTo.AddDays(10),
            "100000", "20000", "15000", "1000", "1200", "1200", rev, "100", "A", "1.5", "2.0", "10", "2500"}
    End Function

    Friend Function Query(sql As String) As DataTable
        Using control As New ControlApp
            Return control.DataAccessObject.GetDataTable(sql)
        End Using
    End Function

    ''' <summary>
    ''' Shows the main window and pumps its messages and its await continuations on this thread until
    ''' done says so or 30 seconds pass. Mono's own context would post them to whichever thread made
    ''' the first one, which an earlier test may have left.
    ''' </summary>
    Friend Sub ShowAndWait(main As Form, done As Func(Of Boolean))
        Dim context As New PumpedContext
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(context)
        main.Show()
        Dim giveUp As Date = Now.AddSeconds(30)
        Do While Not done() AndAlso Now < giveUp
            Application.DoEvents()
            context.RunPending()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private NotInheritable Class PumpedContext
        Inherits Threading.SynchronizationContext

        Private ReadOnly pending As New Concurrent.ConcurrentQueue(Of Action)

        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            pending.Enqueue(Sub() d(state))
        End Sub

        Public Sub RunPending()
            Dim work As Action = Nothing
            Do While pending.TryDequeue(work)
                work()
            Loop
        End Sub

    End Class

End Module
