// SQL Server stand-in for 001_ZenvezaLook: listens on 127.0.0.1 (port from settings.json), speaks TDS 7.4 to
// System.Data.SqlClient and runs every batch and RPC on PostgreSQL (schema dbo) through Npgsql.
// Usage: dotnet SqlServer.dll [settings.json]   (stubs/SqlServer/serve.sh starts it with its PostgreSQL)
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.Json;

namespace SqlServerStandIn;

class Settings
{
    public int Port { get; set; } = 1433;
    public string User { get; set; } = "";
    public string Password { get; set; } = "";
    public string Postgres { get; set; } = "";
    public string Names { get; set; } = "";   // folder of .sql files whose mixed-case names give result columns their case
}

static class Program
{
    static void Main(string[] args)
    {
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
        var file = Path.GetFullPath(args.Length > 0 ? args[0] : Path.Combine(AppContext.BaseDirectory, "settings.json"));
        var cfg = JsonSerializer.Deserialize<Settings>(File.ReadAllText(file));
        if (cfg.Names != "")
            TSql.LoadNames(Path.Combine(Path.GetDirectoryName(file), cfg.Names));
        var listener = new TcpListener(IPAddress.Loopback, cfg.Port);
        listener.Start();
        Console.WriteLine($"SQL Server stand-in on 127.0.0.1:{cfg.Port} -> PostgreSQL");
        int spid = 51;
        while (true)
        {
            var client = listener.AcceptTcpClient();
            client.NoDelay = true;
            var session = new Session(client, cfg, (ushort)Interlocked.Increment(ref spid));
            new Thread(session.Run) { IsBackground = true }.Start();
        }
    }
}
