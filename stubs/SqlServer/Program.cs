// Stand-in for SQL Server used by the project's programs and tests:
// a TDS 7.4 server on a loopback port; each database is a SQLite file in the data folder.
// Usage: mono SqlServer.exe [--port 1433] [--data DIR] [--user sa] --password PASS
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServer
{
    class Server
    {
        static readonly string[] SystemDatabases = { "master", "tempdb", "model", "msdb" };
        public string Data, User, Password;

        // The file of a database (created when missing); names match case-insensitively.
        public string DatabaseFile(string name)
        {
            if (string.IsNullOrWhiteSpace(name) || name.Length > 128 || name.Contains("..") || name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 || name.Contains("\\"))
                throw new Exception("Invalid database name '" + name + "'.");
            lock (this)
            {
                string existing = Directory.GetFiles(Data, "*.db").FirstOrDefault(f => string.Equals(Path.GetFileNameWithoutExtension(f), name, StringComparison.OrdinalIgnoreCase));
                string file = existing ?? Path.Combine(Data, name + ".db");
                if (existing == null) new SqliteDb(file).Dispose();
                return file;
            }
        }

        // master..sysdatabases: the system databases have dbid 1-4, the others follow by name.
        public string SysDatabases()
        {
            var user = Directory.GetFiles(Data, "*.db").Select(Path.GetFileNameWithoutExtension)
                .Where(n => !SystemDatabases.Contains(n, StringComparer.OrdinalIgnoreCase)).OrderBy(n => n, StringComparer.OrdinalIgnoreCase);
            var rows = SystemDatabases.Concat(user).Select((n, i) => "SELECT '" + n.Replace("'", "''") + "' AS name, " + (i + 1) + " AS dbid");
            return "(" + string.Join(" UNION ALL ", rows) + ")";
        }

        static int Main(string[] args)
        {
            var server = new Server { Data = "data", User = "sa" };
            int port = 1433;
            for (int i = 0; i + 1 < args.Length; i += 2)
            {
                if (args[i] == "--port") port = int.Parse(args[i + 1]);
                else if (args[i] == "--data") server.Data = args[i + 1];
                else if (args[i] == "--user") server.User = args[i + 1];
                else if (args[i] == "--password") server.Password = args[i + 1];
            }
            if (server.Password == null)
            {
                Console.Error.WriteLine("Usage: mono SqlServer.exe [--port 1433] [--data DIR] [--user sa] --password PASS");
                return 1;
            }
            Directory.CreateDirectory(server.Data);
            var listeners = new List<TcpListener> { new TcpListener(IPAddress.Loopback, port) };
            listeners[0].Start();
            try { var v6 = new TcpListener(IPAddress.IPv6Loopback, port); v6.Start(); listeners.Add(v6); } catch (SocketException) { }
            Console.WriteLine("Listening on 127.0.0.1:" + port + ", databases in " + Path.GetFullPath(server.Data));
            foreach (var l in listeners.Skip(1)) new Thread(() => Accept(server, l)) { IsBackground = true }.Start();
            Accept(server, listeners[0]);
            return 0;
        }

        static void Accept(Server server, TcpListener listener)
        {
            while (true)
            {
                var client = listener.AcceptTcpClient();
                new Thread(() => new Session(server, client).Run()) { IsBackground = true }.Start();
            }
        }
    }
}
