Public Class LocalDataCache1SyncAgent
    Inherits Microsoft.Synchronization.SyncAgent
    
    Private _regionSyncTable As RegionSyncTable
    
    Public Sub New()
        MyBase.New()
        Me.InitializeSyncProviders()
        Me.InitializeSyncTables()
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property Region() As RegionSyncTable
        Get
            Return Me._regionSyncTable
        End Get
        Set
            Me.Configuration.SyncTables.Remove(Me._regionSyncTable)
            Me._regionSyncTable = value
            Me.Configuration.SyncTables.Add(Me._regionSyncTable)
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitializeSyncProviders()
        Me.RemoteProvider = New LocalDataCache1ServerSyncProvider()
        Me.LocalProvider = New LocalDataCache1ClientSyncProvider()
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitializeSyncTables()
        Me._regionSyncTable = New RegionSyncTable()
        Me._regionSyncTable.SyncGroup = New Microsoft.Synchronization.Data.SyncGroup("RegionSyncTableSyncGroup")
        Me.Configuration.SyncTables.Add(Me._regionSyncTable)
    End Sub
    
    Public Class RegionSyncTable
        Inherits Microsoft.Synchronization.Data.SyncTable
        
        Public Sub New()
            MyBase.New()
            Me.InitializeTableOptions()
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitializeTableOptions()
            Me.TableName = "Region"
            Me.SyncDirection = Microsoft.Synchronization.Data.SyncDirection.Snapshot
            Me.CreationOption = Microsoft.Synchronization.Data.TableCreationOption.DropExistingOrCreateNewTable
        End Sub
    End Class
End Class
