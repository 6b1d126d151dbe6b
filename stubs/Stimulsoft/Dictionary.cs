// Stand-in for the Stimulsoft report library (a plain engine, not the real product).
// Data: SQL data sources filled over System.Data.SqlClient, their columns and parameters, databases, aggregates.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;

namespace Stimulsoft.Report.Dictionary
{
    public enum StiSqlSourceType { Table, StoredProcedure }

    public class StiDataColumn
    {
        public StiDataColumn(string nameInSource, string name, string alias, Type type) { NameInSource = nameInSource; Name = name; Alias = alias; Type = type; }
        public string NameInSource { get; set; }
        public string Name { get; set; }
        public string Alias { get; set; }
        public Type Type { get; set; }
    }

    public class StiDataColumnsCollection : List<StiDataColumn> { }

    /// <summary>A query parameter: Type is a System.Data.SqlDbType code (8 = Int, 22 = VarChar), Size 0 = taken from the value.</summary>
    public class StiDataParameter
    {
        public StiDataParameter(string name, int type, int size) : this(name, "", type, size) { }
        public StiDataParameter(string name, string expression, int type, int size) { Name = name; Expression = expression; Type = type; Size = size; }
        public string Name { get; set; }
        public string Expression { get; set; }
        public int Type { get; set; }
        public int Size { get; set; }
        public object ParameterValue { get; set; }
    }

    public class StiDataParametersCollection : List<StiDataParameter>
    {
        /// <summary>The parameter with that name, or null.</summary>
        public StiDataParameter this[string name] => this.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
    }

    public class StiSqlDatabase
    {
        public StiSqlDatabase(string name, string alias, string connectionString, bool promptUserNameAndPassword)
        {
            Name = name; Alias = alias; ConnectionString = connectionString; PromptUserNameAndPassword = promptUserNameAndPassword;
        }
        public string Name { get; set; }
        public string Alias { get; set; }
        public string ConnectionString { get; set; }
        public bool PromptUserNameAndPassword { get; set; }
    }

    public class StiDatabaseCollection : List<StiSqlDatabase>
    {
        /// <summary>The database with that name, or null.</summary>
        public StiSqlDatabase this[string name] => this.FirstOrDefault(d => d.Name == name);
    }

    public class StiDataSourcesCollection : List<StiSqlSource>
    {
        /// <summary>The data source with that name, or null.</summary>
        public StiSqlSource this[string name] => this.FirstOrDefault(d => d.Name == name);
    }

    public class StiDictionary
    {
        public StiDatabaseCollection Databases { get; } = new StiDatabaseCollection();
        public StiDataSourcesCollection DataSources { get; internal set; } = new StiDataSourcesCollection();
    }

    /// <summary>
    /// A data source filled by running <see cref="SqlCommand"/> (set in the Connecting handler) as command text against the
    /// database whose Name is <see cref="NameInSource"/>. The indexer reads the current row (DBNull gives null).
    /// </summary>
    public class StiSqlSource
    {
        public StiSqlSource(string nameInSource, string name, string alias, string sqlCommand, bool connectOnStart, bool reconnectOnEachRow, int commandTimeout)
        {
            NameInSource = nameInSource; Name = name; Alias = alias; SqlCommand = sqlCommand;
            ConnectOnStart = connectOnStart; ReconnectOnEachRow = reconnectOnEachRow; CommandTimeout = commandTimeout;
        }
        /// <summary>The connection's name.</summary>
        public string NameInSource { get; set; }
        public string Name { get; set; }
        public string Alias { get; set; }
        public string SqlCommand { get; set; }
        public bool ConnectOnStart { get; set; }
        public bool ReconnectOnEachRow { get; set; }
        public int CommandTimeout { get; set; }
        public StiSqlSourceType Type { get; set; }
        public StiDataColumnsCollection Columns { get; } = new StiDataColumnsCollection();
        public StiDataParametersCollection Parameters { get; } = new StiDataParametersCollection();
        public event EventHandler Connecting;

        /// <summary>The rows of the last fill (null before the first).</summary>
        public DataTable DataTable { get; private set; }
        /// <summary>The rows in the order being read, and the current one's index.</summary>
        internal List<DataRow> Rows = new List<DataRow>();
        public int Position { get; internal set; } = -1;
        public int Count => Rows.Count;

        public object this[string column] => ValueAt(Position, column);

        internal object ValueAt(int position, string column)
        {
            if (position < 0 || position >= Rows.Count || !Rows[position].Table.Columns.Contains(column)) return null;
            object value = Rows[position][column];
            return value is DBNull ? null : value;
        }

        internal void OnConnecting() => Connecting?.Invoke(this, EventArgs.Empty);

        internal void Fill(StiSqlDatabase database)
        {
            var table = new DataTable(Name);
            if (!string.IsNullOrWhiteSpace(SqlCommand))
            {
                using (var connection = new SqlConnection(database.ConnectionString))
                using (var command = new SqlCommand(SqlCommand, connection) { CommandType = CommandType.Text, CommandTimeout = CommandTimeout })
                {
                    foreach (var p in Parameters)
                    {
                        var sqlParameter = new SqlParameter(p.Name, (SqlDbType)p.Type) { Value = p.ParameterValue ?? DBNull.Value };
                        if (p.Size > 0) sqlParameter.Size = p.Size;
                        command.Parameters.Add(sqlParameter);
                    }
                    new SqlDataAdapter(command).Fill(table);
                }
            }
            DataTable = table;
            SetOrder(table.Rows.Cast<DataRow>().ToList());
        }

        internal void SetOrder(List<DataRow> rows) { Rows = rows; Position = rows.Count > 0 ? 0 : -1; }

        /// <summary>The filled rows sorted by direction/column pairs (stable; unknown columns are ignored).</summary>
        internal List<DataRow> SortedRows(string[] sort)
        {
            IEnumerable<DataRow> rows = DataTable == null ? Enumerable.Empty<DataRow>() : DataTable.Rows.Cast<DataRow>();
            IOrderedEnumerable<DataRow> ordered = null;
            for (int i = 0; sort != null && i + 1 < sort.Length; i += 2)
            {
                string column = sort[i + 1];
                if (DataTable == null || !DataTable.Columns.Contains(column)) continue;
                bool descending = string.Equals(sort[i], "DESC", StringComparison.OrdinalIgnoreCase);
                Func<DataRow, object> key = r => r[column] is DBNull ? null : r[column];
                ordered = ordered == null
                    ? (descending ? rows.OrderByDescending(key, Comparer<object>.Default) : rows.OrderBy(key, Comparer<object>.Default))
                    : (descending ? ordered.ThenByDescending(key, Comparer<object>.Default) : ordered.ThenBy(key, Comparer<object>.Default));
            }
            return (ordered ?? rows).ToList();
        }
    }

    public abstract class StiAggregateFunctionService
    {
        public abstract void Init();
        public abstract void CalcItem(object value);
        public abstract object GetValue();
    }

    /// <summary>Sums decimals: Init resets to 0, CalcItem adds (null adds 0), GetValue gives the boxed decimal.</summary>
    public class StiSumDecimalFunctionService : StiAggregateFunctionService
    {
        private decimal sum;
        public override void Init() => sum = 0;
        public override void CalcItem(object value) { if (value != null && !(value is DBNull)) sum += Convert.ToDecimal(value); }
        public override object GetValue() => sum;
    }

    public static class StiFunctionsPrintState
    {
        /// <summary>The column's value in the row read before the current one (null at the first row).</summary>
        public static object Previous(StiSqlSource source, string column) => source == null ? null : source.ValueAt(source.Position - 1, column);
    }
}
