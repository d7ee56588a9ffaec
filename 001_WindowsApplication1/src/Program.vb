''' <summary>
''' The program's start: synchronizes the local data cache of the Region table once and prints the counts.
''' </summary>
Module Program

    Sub Main()
        Dim agent As New LocalDataCache1SyncAgent()
        Dim statistics As Microsoft.Synchronization.SyncStatistics = agent.Synchronize()
        Console.WriteLine("Region synchronized: {0} rows downloaded, {1} uploaded, {2} failed to upload.", statistics.TotalChangesDownloaded, statistics.TotalChangesUploaded, statistics.UploadChangesFailed)
    End Sub

End Module
