Imports System.Data.SqlClient
Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' Synchronizes through LocalDataCache1SyncAgent as the program creates it, against the SQL Server
''' stand-in that the README's test command starts. Each test keeps its client database, NORTHWND.sdf,
''' in a folder of its own.
''' </summary>
Public Class LocalDataCache1SyncAgentTests
    Implements IDisposable

    Private Shared ReadOnly random As New Random()
    ''' <summary>
    ''' One generator is shared by every test instance, so successive NewRegionID calls continue a
    ''' single sequence instead of each instance starting its own.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "sync-test-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly agent As LocalDataCache1SyncAgent

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh GUID-named folder. The
    ''' folder is created and set as DataDirectory before the agent is constructed, so any
    ''' |DataDirectory| connection string resolves to it. OnClient then opens NORTHWND.sdf in the
    ''' same folder.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        agent = New LocalDataCache1SyncAgent()
    End Sub

    ''' <summary>
    ''' Runs after each test. The recursive delete removes the client database along with anything
    ''' else synchronization wrote into the folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    ' A RegionID that no other test uses.
    Private Shared Function NewRegionID() As Integer
        ' The upper bound of Next is exclusive, so IDs fall between 1000 and Integer.MaxValue − 1.
        Return random.Next(1000, Integer.MaxValue)
    End Function

    ' Runs SQL on the server database, with values as @p0, @p1...; returns the rows it selects.
    Private Function OnServer(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        ' Uses the agent's own server connection string, so the SQL runs against the very database
        ' the agent synchronizes with.
        Using command As New SqlCommand(sql, New SqlConnection(agent.RemoteProvider.Connection.ConnectionString))
            For i As Integer = 0 To values.Length - 1
                ' Parameters are positional: values(0) binds to @p0, values(1) to @p1.
                ' AddWithValue infers the SQL type from the .NET type.
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim rows As New DataTable()
            ' Fill opens the closed connection and closes it again afterwards. For INSERT, UPDATE
            ' or DELETE it just runs the statement and leaves the table empty.
            Call New SqlDataAdapter(command).Fill(rows)
            Return rows
        End Using
    End Function

    ' The same on the client database.
    Private Function OnClient(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        ' Reaches the client file directly through SQLite rather than through the agent, so a test
        ' can inspect or prepare it on its own.
        Using command As New SqliteCommand(sql, New SqliteConnection("Data Source=" & Path.Combine(folder, "NORTHWND.sdf")))
            For i As Integer = 0 To values.Length - 1
                command.Parameters.Add(New SqliteParameter("@p" & i, values(i)))
            Next
            Dim rows As New DataTable()
            Call New SqliteDataAdapter(command).Fill(rows)
            Return rows
        End Using
    End Function

    ''' <summary>
    ''' Turns each row into "ID|Description", so RegionID 1 with "Eastern" becomes "1|Eastern". The
    ''' strings are then sorted, which makes the comparison independent of row order.
    ''' </summary>
    Private Shared Function Regions(ByVal rows As DataTable) As String()
        Return rows.Rows.Cast(Of DataRow)().Select(Function(r) r("RegionID").ToString() & "|" & r("RegionDescription").ToString()).OrderBy(Function(s) s).ToArray()
    End Function

    Private Sub AssertClientHoldsTheServerRows()
        ' Equal arrays mean the same rows with the same descriptions on both sides. A missing or
        ' extra row on either side fails the test.
        Assert.Equal(Regions(OnServer("SELECT RegionID, RegionDescription FROM Region")), Regions(OnClient("SELECT RegionID, RegionDescription FROM Region")))
    End Sub

    <Fact>
    Public Sub SynchronizeBringsTheServerRowsIntoANewClientDatabase()
        ' The folder is new, so no client database exists before this call.
        Dim statistics As Microsoft.Synchronization.SyncStatistics = agent.Synchronize()

        ' A download count equal to the full server row count means every row came down.
        Assert.Equal(OnServer("SELECT * FROM Region").Rows.Count, statistics.TotalChangesDownloaded)
        Assert.Equal(0, statistics.TotalChangesUploaded)
        AssertClientHoldsTheServerRows()
    End Sub

    <Fact>
    Public Sub ASecondSynchronizeLeavesExactlyTheServerRows()
        ' Three fresh IDs: one row to update and one to delete after the first sync, and one to
        ' insert after it.
        Dim changed As Integer = NewRegionID(), removed As Integer = NewRegionID(), added As Integer = NewRegionID()
        OnServer("INSERT INTO Region (RegionID, RegionDescription) VALUES (@p0, @p1)", changed, "To change")
        OnServer("INSERT INTO Region (RegionID, RegionDescription) VALUES (@p0, @p1)", removed, "To remove")
        agent.Synchronize()
        OnServer("UPDATE Region SET RegionDescription = @p1 WHERE RegionID = @p0", changed, "Changed")
        OnServer("DELETE FROM Region WHERE RegionID = @p0", removed)
        OnServer("INSERT INTO Region (RegionID, RegionDescription) VALUES (@p0, @p1)", added, "Added")

        Dim statistics As Microsoft.Synchronization.SyncStatistics = agent.Synchronize()

        ' The second sync also reports the full server row count as downloaded, not just the three
        ' changes. Even so, the deleted row must be gone from the client.
        Assert.Equal(OnServer("SELECT * FROM Region").Rows.Count, statistics.TotalChangesDownloaded)
        AssertClientHoldsTheServerRows()
        ' Trim strips the padding that a fixed-length nchar column can add.
        Assert.Equal("Changed", OnClient("SELECT RegionDescription FROM Region WHERE RegionID = @p0", changed).Rows(0)(0).ToString().Trim())
    End Sub

    <Fact>
    Public Sub AClientTableThatExistsBeforeTheFirstSyncIsDroppedAndCreatedAgain()
        Dim clientOnly As Integer = NewRegionID()
        ' Prepares a client table before any sync: it has an extra Note column and holds a row
        ' that the server lacks.
        OnClient("CREATE TABLE Region (RegionID int, RegionDescription nchar(50), Note text)")
        OnClient("INSERT INTO Region VALUES (@p0, 'Only on the client', 'kept')", clientOnly)

        Dim statistics As Microsoft.Synchronization.SyncStatistics = agent.Synchronize()

        ' Nothing is uploaded and the client-only row never reaches the server. Note disappears,
        ' showing that the table was replaced rather than merged.
        Assert.Equal(0, statistics.TotalChangesUploaded)
        Assert.Equal(0, OnServer("SELECT * FROM Region WHERE RegionID = @p0", clientOnly).Rows.Count)
        Assert.False(OnClient("SELECT * FROM Region").Columns.Contains("Note"))
        AssertClientHoldsTheServerRows()
    End Sub

    <Fact>
    Public Sub TheClientProviderAssemblyLoadsWithItsMyClasses()
        ' GetTypes throws ReflectionTypeLoadException if any type in the assembly fails to load,
        ' so this line alone already checks that the assembly loads.
        Dim types() As Type = Reflection.Assembly.Load("WindowsApplication1My").GetTypes()

        Assert.Contains(types, Function(t) t.FullName = "WindowsApplication1.My.MyProject")
        Assert.Contains(types, Function(t) t.FullName = "WindowsApplication1.LocalDataCache1ClientSyncProvider")
    End Sub

End Class
