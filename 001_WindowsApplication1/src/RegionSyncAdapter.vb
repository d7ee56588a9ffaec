Public Class RegionSyncAdapter
    Inherits Microsoft.Synchronization.Data.Server.SyncAdapter
    
    Public Sub New()
        MyBase.New()
        Me.InitializeCommands()
        Me.InitializeAdapterProperties()
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitializeCommands()
        Me.InsertCommand = New System.Data.SqlClient.SqlCommand()
        ' @@rowcount is read immediately after the INSERT, so inserting one new RegionID yields 1,
        ' and a statement that writes nothing yields 0.
        Me.InsertCommand.CommandText = "INSERT INTO NORTHWND.dbo.Region ([RegionID], [RegionDescription]) VALUES (@Region"& _ 
            "ID, @RegionDescription) SET @sync_row_count = @@rowcount"
        Me.InsertCommand.CommandType = System.Data.CommandType.Text
        Me.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RegionID", System.Data.SqlDbType.Int))
        Me.InsertCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RegionDescription", System.Data.SqlDbType.NChar))
        Dim paramSyncRowCount As System.Data.SqlClient.SqlParameter = New System.Data.SqlClient.SqlParameter("@sync_row_count", System.Data.SqlDbType.Int)
        ' Output direction lets the row count be read back after the command runs.
        paramSyncRowCount.Direction = System.Data.ParameterDirection.Output
        Me.InsertCommand.Parameters.Add(paramSyncRowCount)
        Me.DeleteCommand = New System.Data.SqlClient.SqlCommand()
        Me.DeleteCommand.CommandText = "DELETE FROM NORTHWND.dbo.Region WHERE ([RegionID] = @RegionID) SET @sync_row_cou"& _ 
            "nt = @@rowcount"
        Me.DeleteCommand.CommandType = System.Data.CommandType.Text
        Me.DeleteCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RegionID", System.Data.SqlDbType.Int))
        ' A new SqlParameter is created for each command because one parameter object cannot
        ' belong to two SqlParameterCollections.
        paramSyncRowCount = New System.Data.SqlClient.SqlParameter("@sync_row_count", System.Data.SqlDbType.Int)
        paramSyncRowCount.Direction = System.Data.ParameterDirection.Output
        Me.DeleteCommand.Parameters.Add(paramSyncRowCount)
        Me.UpdateCommand = New System.Data.SqlClient.SqlCommand()
        ' Rows are matched only by RegionID, so an update for an ID that is not present sets
        ' @sync_row_count to 0.
        Me.UpdateCommand.CommandText = "UPDATE NORTHWND.dbo.Region SET [RegionDescription] = @RegionDescription WHERE (["& _ 
            "RegionID] = @RegionID) SET @sync_row_count = @@rowcount"
        Me.UpdateCommand.CommandType = System.Data.CommandType.Text
        Me.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RegionDescription", System.Data.SqlDbType.NChar))
        Me.UpdateCommand.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RegionID", System.Data.SqlDbType.Int))
        paramSyncRowCount = New System.Data.SqlClient.SqlParameter("@sync_row_count", System.Data.SqlDbType.Int)
        paramSyncRowCount.Direction = System.Data.ParameterDirection.Output
        Me.UpdateCommand.Parameters.Add(paramSyncRowCount)
        Me.SelectIncrementalInsertsCommand = New System.Data.SqlClient.SqlCommand()
        ' Rows are selected without any anchor condition, so every row in Region is returned each
        ' time this command runs.
        Me.SelectIncrementalInsertsCommand.CommandText = "SELECT * FROM [Region]"
        Me.SelectIncrementalInsertsCommand.CommandType = System.Data.CommandType.Text
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitializeAdapterProperties()
        ' Changes handled by this adapter are reported under the table name Region.
        Me.TableName = "Region"
    End Sub
    
End Class
