// Stands in for SQL Server: a TDS listener on 127.0.0.1 that hands every statement on to PostgreSQL.
// Usage: SqlServerStandIn --port 14330 --pg "Host=/tmp/dir;Port=5432;Username=postgres" [--user sa] [--password secret] [--log file]
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServerStandIn
{
    /// <summary>
    /// Parses --name value pairs into settings, listens on loopback only, and runs each accepted
    /// connection as a Session on its own background thread, numbering sessions from 51.
    /// </summary>
    static class Program
    {
        static int Main(string[] args)
        {
            var opts = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            for (int i = 0; i + 1 < args.Length; i += 2) opts[args[i].TrimStart('-')] = args[i + 1];
            if (!opts.TryGetValue("port", out string port) || !opts.TryGetValue("pg", out string pg))
            {
                Console.Error.WriteLine("usage: SqlServerStandIn --port N --pg <Npgsql connection string> [--user sa] [--password P] [--log file]");
                return 2;
            }
            var server = new ServerSettings
            {
                PgConnectionString = pg,
                User = opts.TryGetValue("user", out string u) ? u : "sa",
                Password = opts.TryGetValue("password", out string p) ? p : "",
                Log = opts.TryGetValue("log", out string log) ? TextWriter.Synchronized(new StreamWriter(log, true) { AutoFlush = true }) : null,
            };
            var listener = new TcpListener(IPAddress.Loopback, int.Parse(port));
            listener.Start();
            Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," + port);
            int spid = 50;
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                client.NoDelay = true;
                var session = new Session(client, server, (short)Interlocked.Increment(ref spid));
                new Thread(session.Run) { IsBackground = true }.Start();
            }
        }
    }

    sealed class ServerSettings
    {
        public string PgConnectionString, User, Password;
        public TextWriter Log;
    }
}
