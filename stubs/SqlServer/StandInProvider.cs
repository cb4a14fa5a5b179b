// SQL Server stand-in: the ADO.NET provider (registered in a .config under the invariant name
// "SqlServerStandIn"). Connections, commands and parameters take what a SQL Server program
// gives them (SQL Server connection strings, T-SQL, @parameters, SqlParameter objects) and
// run it on PostgreSQL through Npgsql. Inside a transaction a failing statement is undone to a
// savepoint, so that, as on SQL Server, the transaction goes on and the caller decides.
using System;
using System.Collections;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;
using Npgsql;

namespace SqlServerStandIn
{
    public sealed class StandInFactory : DbProviderFactory
    {
        public static readonly StandInFactory Instance = new StandInFactory();
        public override DbConnection CreateConnection() => new StandInConnection();
        public override DbCommand CreateCommand() => new StandInCommand();
        public override DbParameter CreateParameter() => new StandInParameter();
        public override DbDataAdapter CreateDataAdapter() => new StandInDataAdapter();
        /// <summary>
        /// Returns a plain DbConnectionStringBuilder here, unlike SqlClientFactory, whose builder
        /// is a SqlConnectionStringBuilder that knows and checks SQL Server's keywords.
        /// </summary>
        public override DbConnectionStringBuilder CreateConnectionStringBuilder() => new DbConnectionStringBuilder();
    }

    public sealed class StandInDataAdapter : DbDataAdapter
    {
    }

    public sealed class StandInParameter : DbParameter
    {
        /// <summary>
        /// The type stays String until it is set here, unlike SqlParameter, which infers DbType
        /// from Value while no type has been set.
        /// </summary>
        DbType _dbType = DbType.String;
        public override DbType DbType { get => _dbType; set { _dbType = value; DbTypeSet = true; } }
        public override ParameterDirection Direction { get; set; } = ParameterDirection.Input;
        public override bool IsNullable { get; set; }
        public override string ParameterName { get; set; }
        public override string SourceColumn { get; set; }
        public override object Value { get; set; }
        public override bool SourceColumnNullMapping { get; set; }
        public override int Size { get; set; }
        internal bool DbTypeSet;
        public override void ResetDbType() { _dbType = DbType.String; DbTypeSet = false; }
    }

    public sealed class StandInConnection : DbConnection
    {
        static readonly ConcurrentDictionary<string, Dictionary<string, string>> Catalogs = new ConcurrentDictionary<string, Dictionary<string, string>>();
        string _cs = "";
        internal readonly NpgsqlConnection Inner = new NpgsqlConnection();

        public StandInConnection() { }
        public StandInConnection(string connectionString) { ConnectionString = connectionString; }

        public override string ConnectionString
        {
            get => _cs;
            set { _cs = value ?? ""; Inner.ConnectionString = ToNpgsql(_cs); }
        }

        /// <summary>SQL Server keys (Data Source, Initial Catalog, User ID...) to Npgsql's.</summary>
        internal static string ToNpgsql(string cs)
        {
            var src = new DbConnectionStringBuilder { ConnectionString = cs };
            var b = new NpgsqlConnectionStringBuilder();
            foreach (string key in src.Keys)
            {
                string v = Convert.ToString(src[key]);
                switch (key.ToLowerInvariant().Replace(" ", ""))
                {
                    case "server": case "datasource": case "host": case "address": case "addr": case "networkaddress":
                        string host = v.Split('\\')[0];
                        if (host.StartsWith("tcp:", StringComparison.OrdinalIgnoreCase)) host = host.Substring(4);
                        var hp = host.Split(',');
                        b.Host = hp[0] == "." || hp[0].Equals("(local)", StringComparison.OrdinalIgnoreCase) ? "127.0.0.1" : hp[0];
                        if (hp.Length > 1) b.Port = int.Parse(hp[1]);
                        break;
                    case "port": b.Port = int.Parse(v); break;
                    case "database": case "initialcatalog": b.Database = v.ToLowerInvariant(); break;
                    case "userid": case "uid": case "user": case "username": b.Username = v; break;
                    case "password": case "pwd": b.Password = v; break;
                    case "timeout": case "connecttimeout": case "connectiontimeout": b.Timeout = int.Parse(v); break;
                    case "pooling": b.Pooling = bool.Parse(v); break;
                    // Integrated Security and other unlisted keys are dropped here, unlike
                    // SqlConnection, which logs on with Windows authentication when Integrated
                    // Security is true.
                    default: break; // Integrated Security, MultipleActiveResultSets...: nothing to do here
                }
            }
            return b.ConnectionString;
        }

        public override string Database => Inner.Database;
        public override string DataSource => Inner.Host;
        /// <summary>
        /// A closed connection gives an empty string here, unlike SqlConnection, which throws
        /// InvalidOperationException.
        /// </summary>
        public override string ServerVersion => Inner.State == ConnectionState.Open ? Inner.ServerVersion : "";
        public override ConnectionState State => Inner.State;
        protected override DbProviderFactory DbProviderFactory => StandInFactory.Instance;
        public override void ChangeDatabase(string databaseName) => Inner.ChangeDatabase(databaseName.ToLowerInvariant());
        public override void Open() => Inner.Open();
        public override void Close() => Inner.Close();
        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) =>
            Inner.BeginTransaction(isolationLevel == IsolationLevel.Unspecified ? IsolationLevel.ReadCommitted : isolationLevel);
        protected override DbCommand CreateDbCommand() => new StandInCommand { Connection = this };
        protected override void Dispose(bool disposing) { if (disposing) Inner.Dispose(); base.Dispose(disposing); }

        /// <summary>Table and column names as the database script wrote them (lower case -> spelling).</summary>
        internal Dictionary<string, string> Catalog
        {
            get
            {
                return Catalogs.GetOrAdd(Inner.ConnectionString, _ =>
                {
                    var d = new Dictionary<string, string>();
                    using (var cmd = new NpgsqlCommand("SELECT nombre FROM standin_nombres", Inner))
                    {
                        try
                        {
                            using (var r = cmd.ExecuteReader())
                                while (r.Read()) d[r.GetString(0).ToLowerInvariant()] = r.GetString(0);
                        }
                        catch (PostgresException) { }
                    }
                    return d;
                });
            }
        }
    }

    public sealed class StandInCommand : DbCommand
    {
        readonly ParameterList _parameters = new ParameterList();
        StandInConnection _connection;

        public override string CommandText { get; set; } = "";
        public override int CommandTimeout { get; set; } = 30;
        public override CommandType CommandType { get; set; } = CommandType.Text;
        public override bool DesignTimeVisible { get; set; }
        public override UpdateRowSource UpdatedRowSource { get; set; }
        protected override DbConnection DbConnection { get => _connection; set => _connection = (StandInConnection)value; }
        protected override DbParameterCollection DbParameterCollection => _parameters;
        protected override DbTransaction DbTransaction { get; set; }
        /// <summary>
        /// This and Prepare below do nothing here, unlike SqlCommand, which cancels a running
        /// command or prepares the statement on the server.
        /// </summary>
        public override void Cancel() { }
        public override void Prepare() { }
        protected override DbParameter CreateDbParameter() => new StandInParameter();

        NpgsqlCommand Build(out Dictionary<string, string> names)
        {
            // The message names ExecuteNonQuery whatever method was called, unlike SqlCommand,
            // which names the method in use, such as ExecuteReader.
            if (_connection == null) throw new InvalidOperationException("ExecuteNonQuery: Connection property has not been initialized.");
            var tx = DbTransaction as NpgsqlTransaction;
            string sql = CommandText ?? "";
            // Parameters go by position in collection order here, unlike SqlCommand, which binds
            // stored procedure parameters by name.
            if (CommandType == CommandType.StoredProcedure)
                sql = "CALL " + sql + "(" + string.Join(", ", _parameters.Items.Select(p => p.ParameterName)) + ")";
            var cmd = new NpgsqlCommand(TSqlRewriter.Rewrite(sql), _connection.Inner, tx) { CommandTimeout = CommandTimeout };
            foreach (DbParameter p in _parameters.Items)
            {
                var np = new NpgsqlParameter { ParameterName = p.ParameterName.TrimStart('@'), Value = p.Value ?? DBNull.Value, Direction = p.Direction };
                bool typed = !(p is StandInParameter sp) || sp.DbTypeSet;
                // A set DbType reaches Npgsql only for null or Binary values; otherwise Npgsql
                // infers the type from the value, unlike SqlParameter, which sends the value as
                // the set type.
                if (typed && (p.Value == null || p.Value == DBNull.Value || p.DbType == DbType.Binary))
                    np.DbType = p.DbType == DbType.AnsiString || p.DbType == DbType.AnsiStringFixedLength || p.DbType == DbType.StringFixedLength ? DbType.String : p.DbType;
                cmd.Parameters.Add(np);
            }
            names = new Dictionary<string, string>(_connection.Catalog);
            var fromSql = new Dictionary<string, string>();
            TSqlRewriter.CollectNames(sql, fromSql);
            foreach (var kv in fromSql) names[kv.Key] = kv.Value;
            return cmd;
        }

        T Run<T>(Func<NpgsqlCommand, T> f)
        {
            var cmd = Build(out _);
            var tx = cmd.Transaction;
            if (tx == null) return f(cmd);
            tx.Save("standin");
            try
            {
                var r = f(cmd);
                tx.Release("standin");
                return r;
            }
            catch (PostgresException)
            {
                tx.Rollback("standin");
                throw;
            }
        }

        public override int ExecuteNonQuery() => Run(c => c.ExecuteNonQuery());

        public override object ExecuteScalar() => Run(c => c.ExecuteScalar());

        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior)
        {
            var cmd = Build(out var names);
            var tx = cmd.Transaction;
            if (tx != null) tx.Save("standin");
            try
            {
                return new StandInDataReader(cmd.ExecuteReader(behavior), names);
            }
            catch (PostgresException)
            {
                if (tx != null) tx.Rollback("standin");
                throw;
            }
        }
    }

    /// <summary>Takes any DbParameter (SqlParameter included) and keeps it for the command.</summary>
    public sealed class ParameterList : DbParameterCollection
    {
        internal readonly List<DbParameter> Items = new List<DbParameter>();
        public override int Count => Items.Count;
        public override object SyncRoot => Items;
        public override int Add(object value)
        {
            Items.Add((DbParameter)value);
            return Items.Count - 1;
        }
        public override void AddRange(Array values) { foreach (var v in values) Add(v); }
        public override void Clear() => Items.Clear();
        public override bool Contains(object value) => Items.Contains((DbParameter)value);
        public override bool Contains(string value) => IndexOf(value) >= 0;
        public override void CopyTo(Array array, int index) => ((ICollection)Items).CopyTo(array, index);
        public override IEnumerator GetEnumerator() => Items.GetEnumerator();
        public override int IndexOf(object value) => Items.IndexOf((DbParameter)value);
        public override int IndexOf(string parameterName) =>
            Items.FindIndex(p => string.Equals(p.ParameterName.TrimStart('@'), parameterName.TrimStart('@'), StringComparison.OrdinalIgnoreCase));
        public override void Insert(int index, object value) => Items.Insert(index, (DbParameter)value);
        public override void Remove(object value) => Items.Remove((DbParameter)value);
        public override void RemoveAt(int index) => Items.RemoveAt(index);
        public override void RemoveAt(string parameterName) => Items.RemoveAt(IndexOf(parameterName));
        protected override DbParameter GetParameter(int index) => Items[index];
        /// <summary>
        /// A name not in the list gives IndexOf -1, and List then throws
        /// ArgumentOutOfRangeException here, unlike SqlParameterCollection, which throws
        /// IndexOutOfRangeException.
        /// </summary>
        protected override DbParameter GetParameter(string parameterName) => Items[IndexOf(parameterName)];
        protected override void SetParameter(int index, DbParameter value) => Items[index] = value;
        protected override void SetParameter(string parameterName, DbParameter value) => Items[IndexOf(parameterName)] = value;
    }

    /// <summary>
    /// Hands on Npgsql's reader with the column names spelled as the SQL or the database script
    /// wrote them, and with the numeric getters converting as SQL Server's reader would.
    /// </summary>
    public sealed class StandInDataReader : DbDataReader
    {
        readonly NpgsqlDataReader _r;
        readonly Dictionary<string, string> _names;

        internal StandInDataReader(NpgsqlDataReader r, Dictionary<string, string> names) { _r = r; _names = names; }

        public override string GetName(int ordinal)
        {
            string n = _r.GetName(ordinal);
            if (n == "?column?") return "";
            return _names.TryGetValue(n.ToLowerInvariant(), out var s) ? s : n;
        }
        public override int GetOrdinal(string name)
        {
            for (int i = 0; i < FieldCount; i++) if (string.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase)) return i;
            throw new IndexOutOfRangeException(name);
        }
        public override object this[int ordinal] => GetValue(ordinal);
        public override object this[string name] => GetValue(GetOrdinal(name));
        public override int Depth => _r.Depth;
        public override int FieldCount => _r.FieldCount;
        public override bool HasRows => _r.HasRows;
        public override bool IsClosed => _r.IsClosed;
        public override int RecordsAffected => _r.RecordsAffected;
        /// <summary>
        /// These getters convert with System.Convert, so a bigint column read with GetInt32 or a
        /// number read with GetString succeeds here, unlike SqlDataReader, which throws
        /// InvalidCastException unless the column already has that type.
        /// </summary>
        public override bool GetBoolean(int ordinal) => System.Convert.ToBoolean(_r.GetValue(ordinal));
        public override byte GetByte(int ordinal) => System.Convert.ToByte(_r.GetValue(ordinal));
        public override long GetBytes(int ordinal, long dataOffset, byte[] buffer, int bufferOffset, int length) => _r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length);
        public override char GetChar(int ordinal) => _r.GetChar(ordinal);
        public override long GetChars(int ordinal, long dataOffset, char[] buffer, int bufferOffset, int length) => _r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length);
        public override string GetDataTypeName(int ordinal) => _r.GetDataTypeName(ordinal);
        public override DateTime GetDateTime(int ordinal) => System.Convert.ToDateTime(_r.GetValue(ordinal));
        public override decimal GetDecimal(int ordinal) => System.Convert.ToDecimal(_r.GetValue(ordinal));
        public override double GetDouble(int ordinal) => System.Convert.ToDouble(_r.GetValue(ordinal));
        public override IEnumerator GetEnumerator() => new DbEnumerator(this);
        public override Type GetFieldType(int ordinal) => _r.GetFieldType(ordinal);
        public override float GetFloat(int ordinal) => System.Convert.ToSingle(_r.GetValue(ordinal));
        public override Guid GetGuid(int ordinal) => _r.GetGuid(ordinal);
        public override short GetInt16(int ordinal) => System.Convert.ToInt16(_r.GetValue(ordinal));
        public override int GetInt32(int ordinal) => System.Convert.ToInt32(_r.GetValue(ordinal));
        public override long GetInt64(int ordinal) => System.Convert.ToInt64(_r.GetValue(ordinal));
        /// <summary>
        /// A NULL column gives an empty string here, as Convert.ToString turns DBNull into one,
        /// unlike SqlDataReader, which throws SqlNullValueException.
        /// </summary>
        public override string GetString(int ordinal) => System.Convert.ToString(_r.GetValue(ordinal));
        public override object GetValue(int ordinal) => _r.GetValue(ordinal);
        public override int GetValues(object[] values)
        {
            int n = Math.Min(values.Length, FieldCount);
            for (int i = 0; i < n; i++) values[i] = GetValue(i);
            return n;
        }
        public override bool IsDBNull(int ordinal) => _r.IsDBNull(ordinal);
        public override bool NextResult() => _r.NextResult();
        public override bool Read() => _r.Read();
        public override DataTable GetSchemaTable()
        {
            var t = _r.GetSchemaTable();
            if (t != null && t.Columns.Contains("ColumnName"))
                for (int i = 0; i < t.Rows.Count; i++) t.Rows[i]["ColumnName"] = GetName(i);
            return t;
        }
        public override void Close() => _r.Close();
        protected override void Dispose(bool disposing) { if (disposing) _r.Dispose(); base.Dispose(disposing); }
    }
}
