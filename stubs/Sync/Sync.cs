// Stand-in for the synchronization library that WindowsApplication1's local data cache derives from
// (namespaces Microsoft.Synchronization...), which no registry serves here. It holds only the members that
// the project's code and its start call. Synchronize does the work that the code's names and comments
// describe, for the one direction (Snapshot) and creation option (DropExistingOrCreateNewTable) that the
// code uses. SQL Server Compact can't be had here either: the client database is kept as a SQLite file.
using System;
using System.Collections.ObjectModel;
using System.Data;
using System.Data.Common;
using System.IO;
using System.Linq;
using Microsoft.Synchronization.Data;
using Microsoft.Synchronization.Data.Server;
using Microsoft.Synchronization.Data.SqlServerCe;
using Mono.Data.Sqlite;

namespace Microsoft.Synchronization
{
    public class SyncAgent
    {
        private readonly SyncConfiguration _configuration = new SyncConfiguration();

        public DbServerSyncProvider RemoteProvider { get; set; }

        public SqlCeClientSyncProvider LocalProvider { get; set; }

        public SyncConfiguration Configuration { get { return _configuration; } }

        /// <summary>
        /// Runs one synchronization of every configured table: each is paired with the server adapter of the
        /// same name; the server's rows replace the client table's rows (a snapshot), the table being created
        /// when missing, or dropped and created again when it was never synchronized, and the new anchor is
        /// kept with them.
        /// </summary>
        public SyncStatistics Synchronize()
        {
            var statistics = new SyncStatistics();
            IDbConnection server = RemoteProvider.Connection;
            bool opened = server.State != ConnectionState.Open;
            if (opened) server.Open();
            try
            {
                using (SqliteConnection client = LocalProvider.Open())
                {
                    object anchor = RemoteProvider.SelectNewAnchor();
                    foreach (SyncTable table in Configuration.SyncTables)
                    {
                        SyncAdapter adapter = RemoteProvider.SyncAdapters.FirstOrDefault(a => a.TableName == table.TableName);
                        if (adapter == null) throw new InvalidOperationException("No SyncAdapter has the TableName '" + table.TableName + "'.");
                        bool create = !LocalProvider.TableExists(client, table.TableName) || LocalProvider.ReceivedAnchor(client, table.TableName) == null;
                        using (IDataReader rows = RemoteProvider.Prepare(adapter.SelectIncrementalInsertsCommand).ExecuteReader())
                            statistics.TotalChangesDownloaded += LocalProvider.ApplySnapshot(client, table.TableName, rows, create, anchor);
                    }
                }
            }
            finally
            {
                if (opened) server.Close();
            }
            return statistics;
        }
    }

    public class SyncStatistics
    {
        public int TotalChangesDownloaded { get; internal set; }

        public int TotalChangesUploaded { get; }

        public int UploadChangesFailed { get; }
    }
}

namespace Microsoft.Synchronization.Data
{
    public enum SyncDirection { Snapshot }

    public enum TableCreationOption { DropExistingOrCreateNewTable }

    public class SyncGroup
    {
        public SyncGroup(string groupName) { GroupName = groupName; }

        public string GroupName { get; private set; }
    }

    public class SyncTable
    {
        public string TableName { get; set; }

        public SyncDirection SyncDirection { get; set; }

        public TableCreationOption CreationOption { get; set; }

        public SyncGroup SyncGroup { get; set; }
    }

    public class SyncConfiguration
    {
        private readonly Collection<SyncTable> _syncTables = new Collection<SyncTable>();

        public Collection<SyncTable> SyncTables { get { return _syncTables; } }
    }
}

namespace Microsoft.Synchronization.Data.Server
{
    public class SyncAdapter
    {
        public string TableName { get; set; }

        public IDbCommand InsertCommand { get; set; }

        public IDbCommand UpdateCommand { get; set; }

        public IDbCommand DeleteCommand { get; set; }

        public IDbCommand SelectIncrementalInsertsCommand { get; set; }
    }

    public class DbServerSyncProvider
    {
        private readonly Collection<SyncAdapter> _syncAdapters = new Collection<SyncAdapter>();

        public IDbConnection Connection { get; set; }

        public Collection<SyncAdapter> SyncAdapters { get { return _syncAdapters; } }

        public IDbCommand SelectNewAnchorCommand { get; set; }

        internal IDbCommand Prepare(IDbCommand command)
        {
            command.Connection = Connection;
            return command;
        }

        internal object SelectNewAnchor()
        {
            Prepare(SelectNewAnchorCommand).ExecuteNonQuery();
            return ((IDataParameter)SelectNewAnchorCommand.Parameters["@sync_new_received_anchor"]).Value;
        }
    }
}

namespace Microsoft.Synchronization.Data.SqlServerCe
{
    public class SqlCeClientSyncProvider
    {
        private const string Anchors = "__sync_anchors";

        public string ConnectionString { get; set; }

        /// <summary>
        /// Opens the client database at the connection string's Data Source, |DataDirectory| standing for the
        /// AppDomain's "DataDirectory" data, else the application's folder.
        /// </summary>
        internal SqliteConnection Open()
        {
            var settings = new DbConnectionStringBuilder { ConnectionString = ConnectionString };
            string path = Convert.ToString(settings["Data Source"]).Replace('\\', Path.DirectorySeparatorChar);
            if (path.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase))
            {
                string dataDirectory = AppDomain.CurrentDomain.GetData("DataDirectory") as string ?? AppDomain.CurrentDomain.BaseDirectory;
                path = Path.Combine(dataDirectory, path.Substring("|DataDirectory|".Length).TrimStart(Path.DirectorySeparatorChar));
            }
            var connection = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = path }.ConnectionString);
            connection.Open();
            Command(connection, "CREATE TABLE IF NOT EXISTS " + Anchors + " (table_name TEXT PRIMARY KEY, received_anchor TEXT)").ExecuteNonQuery();
            return connection;
        }

        internal bool TableExists(SqliteConnection connection, string table)
        {
            return Convert.ToInt32(Command(connection, "SELECT count(*) FROM sqlite_master WHERE type = 'table' AND name = @p0", table).ExecuteScalar()) > 0;
        }

        internal object ReceivedAnchor(SqliteConnection connection, string table)
        {
            return Command(connection, "SELECT received_anchor FROM " + Anchors + " WHERE table_name = @p0", table).ExecuteScalar();
        }

        /// <summary>Replaces the table's rows by the server's in one transaction, creating the table from the
        /// server's columns first when asked (dropping a table of that name), and keeps the anchor; returns
        /// the number of rows.</summary>
        internal int ApplySnapshot(SqliteConnection connection, string table, IDataReader serverRows, bool create, object anchor)
        {
            string[] columns = Enumerable.Range(0, serverRows.FieldCount).Select(i => Quote(serverRows.GetName(i))).ToArray();
            int count = 0;
            using (SqliteTransaction transaction = connection.BeginTransaction())
            {
                if (create)
                {
                    Command(connection, "DROP TABLE IF EXISTS " + Quote(table)).ExecuteNonQuery();
                    Command(connection, "CREATE TABLE " + Quote(table) + " (" + string.Join(", ", columns.Select((c, i) => c + " " + serverRows.GetDataTypeName(i))) + ")").ExecuteNonQuery();
                }
                Command(connection, "DELETE FROM " + Quote(table)).ExecuteNonQuery();
                string insert = "INSERT INTO " + Quote(table) + " (" + string.Join(", ", columns) + ") VALUES (" + string.Join(", ", columns.Select((c, i) => "@p" + i)) + ")";
                for (var values = new object[columns.Length]; serverRows.Read(); count++)
                {
                    serverRows.GetValues(values);
                    Command(connection, insert, values).ExecuteNonQuery();
                }
                Command(connection, "INSERT OR REPLACE INTO " + Anchors + " (table_name, received_anchor) VALUES (@p0, @p1)", table, anchor).ExecuteNonQuery();
                transaction.Commit();
            }
            return count;
        }

        private static SqliteCommand Command(SqliteConnection connection, string sql, params object[] values)
        {
            var command = new SqliteCommand(sql, connection);
            for (int i = 0; i < values.Length; i++) command.Parameters.Add(new SqliteParameter("@p" + i, values[i]));
            return command;
        }

        private static string Quote(string name)
        {
            return "\"" + name.Replace("\"", "\"\"") + "\"";
        }
    }
}
