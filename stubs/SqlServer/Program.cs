// Stand-in for Microsoft SQL Server: command line, start-up scripts and the TCP listener. This is a small
// TDS server over SQLite that serves this program; it is not the real product.
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using SqlServerStandIn;

Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
// The default port is 14330, unlike a default SQL Server instance, which uses 1433.
int port = 14330;
string? data = null, user = null, pass = null;
var inits = new List<string>();
for (int i = 0; i < args.Length; i++)
{
    string Next() => i + 1 < args.Length ? args[++i] : throw new ArgumentException($"{args[i]} needs a value");
    switch (args[i])
    {
        case "--port": port = int.Parse(Next()); break;
        case "--data": data = Next(); break;
        case "--user": user = Next(); break;
        case "--password": pass = Next(); break;
        case "--init": inits.Add(Next()); break;
        default:
            Console.Error.WriteLine("usage: SqlServerStandIn --port N --data DIR --user U --password P [--init FILE]...");
            return 2;
    }
}
if (data == null || user == null || pass == null)
{
    Console.Error.WriteLine("--data, --user and --password are required");
    return 2;
}

var srv = new Server(data, user, pass);
bool fresh = !Directory.EnumerateFiles(srv.Dir, "*.db").Any();
srv.RefreshSysfiles();                                   // creates Master (with sysfiles) when missing
if (fresh)
    foreach (var file in inits)
    {
        using var session = new Session(srv, "master");
        var batches = Regex.Split(File.ReadAllText(file), @"^[ \t]*GO[ \t]*\r?$", RegexOptions.Multiline | RegexOptions.IgnoreCase);
        for (int b = 0; b < batches.Length; b++)
        {
            if (string.IsNullOrWhiteSpace(batches[b])) continue;
            try { Engine.RunBatch(new Ctx(session, null, false), batches[b]); }
            catch (Exception e) { Console.Error.WriteLine($"{file}: batch {b + 1}: error {(e as SqlErr)?.Number ?? 50000}: {e.Message}"); }
        }
    }
srv.RefreshSysfiles();

// Binds only the loopback address, so other machines cannot connect, unlike SQL Server, which can
// listen on every address.
var listener = new TcpListener(IPAddress.Loopback, port);
listener.Start();
Console.WriteLine($"listening on 127.0.0.1:{((IPEndPoint)listener.LocalEndpoint).Port}");
Console.Out.Flush();
for (int spid = 51; ; spid++)
{
    var client = listener.AcceptTcpClient();
    client.NoDelay = true;
    var conn = new TdsConn(client, srv, spid);
    new Thread(conn.Run) { IsBackground = true }.Start();
}
