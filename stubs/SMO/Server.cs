// Stand-in for SQL Server Management Objects (namespace Microsoft.SqlServer.Management.Smo): a
// Server names an instance (the local default one when none is given) and hands DetachDatabase to
// it as sp_detach_db through System.Data.SqlClient, with Windows authentication, or the SQL login
// set in ConnectionContext. Only the members 010 uses.
using System.Data;
using System.Data.SqlClient;

namespace Microsoft.SqlServer.Management.Smo
{
    public class ServerConnection
    {
        public string ServerInstance { get; set; }
        public bool LoginSecure { get; set; } = true;
        public string Login { get; set; }
        public string Password { get; set; }

        internal string ConnectionString()
        {
            var b = new SqlConnectionStringBuilder { DataSource = ServerInstance, InitialCatalog = "master", Pooling = false };
            if (LoginSecure) b.IntegratedSecurity = true;
            else { b.UserID = Login; b.Password = Password; }
            return b.ConnectionString;
        }
    }

    public class Server
    {
        public Server() : this("(local)") { }

        public Server(string name)
        {
            ConnectionContext = new ServerConnection { ServerInstance = name };
        }

        public string Name => ConnectionContext.ServerInstance;
        public ServerConnection ConnectionContext { get; }

        /// <summary>Detaches the database; updateStatistics false skips the statistics update, as sp_detach_db's @skipchecks says.</summary>
        public void DetachDatabase(string databaseName, bool updateStatistics)
        {
            using (var cnn = new SqlConnection(ConnectionContext.ConnectionString()))
            using (var cmd = new SqlCommand("master.dbo.sp_detach_db", cnn) { CommandType = CommandType.StoredProcedure })
            {
                cmd.Parameters.AddWithValue("@dbname", databaseName);
                cmd.Parameters.AddWithValue("@skipchecks", updateStatistics ? "false" : "true");
                cnn.Open();
                cmd.ExecuteNonQuery();
            }
        }
    }
}
