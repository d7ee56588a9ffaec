' Builds the server side of a synchronization session. Each constructor creates a SqlConnection
' from a connection string, registers one RegionSyncAdapter, and sets the command that produces
' the new anchor, always in that order. The parameterless constructor reads the string from
' application settings, while the other takes it from the caller. Assigning the RegionSyncAdapter
' property replaces only the field, so the adapter already added to SyncAdapters stays registered.
Imports Microsoft.Synchronization.Data
Imports Microsoft.Synchronization.Data.Server

Public Class LocalDataCache1ServerSyncProvider
    Inherits Microsoft.Synchronization.Data.Server.DbServerSyncProvider
    
    Private _regionSyncAdapter As RegionSyncAdapter
    
    Public Sub New()
        MyBase.New()
        ' The connection string comes from the ServerNORTHWNDConnectionString application setting,
        ' so changing that setting changes which server is synchronized.
        Dim strConn As String = Global.WindowsApplication1.My.MySettings.Default.ServerNORTHWNDConnectionString
        Me.InitializeConnection(strConn)
        Me.InitializeSyncAdapters()
        Me.InitializeNewAnchorCommand()
    End Sub
    
    Public Sub New(ByVal connectionString As String)
        MyBase.New()
        Me.InitializeConnection(connectionString)
        Me.InitializeSyncAdapters()
        Me.InitializeNewAnchorCommand()
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property RegionSyncAdapter() As RegionSyncAdapter
        Get
            Return Me._regionSyncAdapter
        End Get
        Set
            Me._regionSyncAdapter = value
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitializeConnection(ByVal connectionString As String)
        ' Only the connection object is created here; nothing opens it in this class.
        Me.Connection = New System.Data.SqlClient.SqlConnection(connectionString)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitializeSyncAdapters()
        Me._regionSyncAdapter = New RegionSyncAdapter()
        Me.SyncAdapters.Add(Me._regionSyncAdapter)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitializeNewAnchorCommand()
        Me.SelectNewAnchorCommand = New System.Data.SqlClient.SqlCommand()
        ' The anchor is the server's current UTC time, so it does not depend on the server's time
        ' zone.
        Me.SelectNewAnchorCommand.CommandText = "Select @sync_new_received_anchor = GETUTCDATE()"
        Me.SelectNewAnchorCommand.CommandType = System.Data.CommandType.Text
        Dim paramsync_new_received_anchor As System.Data.SqlClient.SqlParameter = New System.Data.SqlClient.SqlParameter("@sync_new_received_anchor", System.Data.SqlDbType.DateTime)
        ' The value returns through this parameter rather than a result set, so its direction must
        ' be Output.
        paramsync_new_received_anchor.Direction = System.Data.ParameterDirection.Output
        Me.SelectNewAnchorCommand.Parameters.Add(paramsync_new_received_anchor)
    End Sub
    
End Class
