// Stand-in for SQL Server: entry point. Listens on <port> of every address of this machine, as SQL
// Server does (a server named by the machine's name is reached, under Mono, at the machine's network
// address, not 127.0.0.1), and serves each client connection on its own thread; databases are SQLite
// files in <data folder>.
// Usage: dotnet SqlServer.dll <port> <data folder>
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServerStandIn
{
    public class Server
    {
        public string Name = "STANDIN";
        public string DataFolder;
        public readonly object CatalogLock = new object();

        public static int Main(string[] args)
        {
            if (args.Length < 2 || !int.TryParse(args[0], out int port))
            {
                Console.Error.WriteLine("usage: dotnet SqlServer.dll <port> <data folder>");
                return 2;
            }
            var server = new Server { DataFolder = Path.GetFullPath(args[1]) };
            Directory.CreateDirectory(server.DataFolder);
            var listener = new TcpListener(IPAddress.Any, port);
            listener.Start();
            Console.WriteLine("SQL Server stand-in listening on port " + port + ", data in " + server.DataFolder);
            while (true)
            {
                var client = listener.AcceptTcpClient();
                client.NoDelay = true;
                var t = new Thread(() => new TdsConnection(client, server).Run()) { IsBackground = true };
                t.Start();
            }
        }

        /// <summary>The SQLite file that holds database <paramref name="name"/>.</summary>
        public string DatabaseFile(string name) => Path.Combine(DataFolder, name + ".sqlite");
    }
}
