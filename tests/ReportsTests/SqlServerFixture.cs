using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Threading;
using Stimulsoft.Report;
using Stimulsoft.Report.Dictionary;
using Xunit;

namespace ReportsTests
{
    /// <summary>
    /// Starts the SQL Server stand-in on a free port with a fresh data folder and database/schema.sql;
    /// loads a report assembly as the add-on does (fields by name, databases pointed at the company database).
    /// </summary>
    public sealed class SqlServerFixture : IDisposable
    {
        public const string Database = "Prixus_76543210";
        private readonly string folder = Path.Combine(Path.GetTempPath(), "lannevex-sql-" + Guid.NewGuid().ToString("N"));
        private readonly Process server;

        public SqlServerFixture()
        {
            string root = AppDomain.CurrentDomain.BaseDirectory;
            while (!File.Exists(Path.Combine(root, "AddonRallaRexInformesLannevex.sln"))) root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar));
            string program = Directory.GetFiles(Path.Combine(root, "stubs", "SqlServer", "bin"), "SqlServerStandIn.dll", SearchOption.AllDirectories)[0];
            var start = new ProcessStartInfo("dotnet", $"\"{program}\" --port 0 --data \"{folder}\" --user sa --password Prueba.2026 --init \"{Path.Combine(root, "database", "schema.sql")}\"")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true,
            };
            server = Process.Start(start);
            // The stand-in prints "listening on 127.0.0.1:PORT" once it is ready.
            string line = server.StandardOutput.ReadLine();
            new Thread(() => server.StandardOutput.ReadToEnd()) { IsBackground = true }.Start();
            ConnectionString = $"Data Source={line.Substring(line.LastIndexOf(' ') + 1).Replace(':', ',')};Initial Catalog={Database};User ID=sa;Password=Prueba.2026";
        }

        public string ConnectionString { get; }

        public void Execute(string sql)
        {
            using (var connection = new SqlConnection(ConnectionString))
            using (var command = new SqlCommand(sql, connection))
            {
                connection.Open();
                command.ExecuteNonQuery();
            }
        }

        /// <summary>The report of that assembly beside the tests, its fields set and its databases on the test server.</summary>
        public StiReport Report(string assembly, params (string Name, object Value)[] fields)
        {
            var report = StiReport.GetReportFromAssembly(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, assembly));
            foreach (var field in fields) report[field.Name] = field.Value;
            foreach (StiSqlDatabase database in report.Dictionary.Databases) database.ConnectionString = ConnectionString;
            return report;
        }

        public void Dispose()
        {
            server.Kill();
            server.WaitForExit();
            Directory.Delete(folder, true);
        }
    }

    [CollectionDefinition("SqlServer")]
    public class SqlServerCollection : ICollectionFixture<SqlServerFixture> { }
}
