// Stand-in for SQL Server and its client (System.Data.SqlClient): the members the project calls,
// handing on to PostgreSQL through Npgsql. Only the T-SQL that the program's own SQL uses is
// translated (see TSql.Translate).
using System.Text.RegularExpressions;
using Npgsql;

namespace System.Data.SqlClient
{
    public sealed class SqlConnection
    {
        internal NpgsqlConnection Inner = new NpgsqlConnection();

        public string ConnectionString { get; set; } = "";

        public void Open()
        {
            Inner.ConnectionString = ConnectionString;
            Inner.Open();
        }

        public void Close() => Inner.Close();
    }

    public sealed class SqlParameter
    {
        public SqlParameter(string parameterName, object value)
        {
            ParameterName = parameterName;
            Value = value;
        }

        public string ParameterName { get; set; }
        public object Value { get; set; }
    }

    public sealed class SqlParameterCollection
    {
        private readonly NpgsqlParameterCollection _inner;

        internal SqlParameterCollection(NpgsqlParameterCollection inner) => _inner = inner;

        public void AddRange(SqlParameter[] values)
        {
            foreach (var p in values)
                _inner.Add(new NpgsqlParameter(p.ParameterName, p.Value ?? DBNull.Value));
        }
    }

    public sealed class SqlCommand
    {
        internal readonly NpgsqlCommand Inner;

        public SqlCommand(string cmdText, SqlConnection connection)
        {
            Inner = new NpgsqlCommand(TSql.Translate(cmdText), connection.Inner);
            Parameters = new SqlParameterCollection(Inner.Parameters);
        }

        public SqlParameterCollection Parameters { get; }

        public int ExecuteNonQuery() => Inner.ExecuteNonQuery();

        public object ExecuteScalar() => Inner.ExecuteScalar();

        public SqlDataReader ExecuteReader(CommandBehavior behavior) => new SqlDataReader(Inner.ExecuteReader(behavior));
    }

    public sealed class SqlDataReader
    {
        private readonly NpgsqlDataReader _inner;

        internal SqlDataReader(NpgsqlDataReader inner) => _inner = inner;

        public bool Read() => _inner.Read();
        public int GetInt32(int i) => _inner.GetInt32(i);
        public string GetString(int i) => _inner.GetString(i);
        public void Close() => _inner.Close();
    }

    public sealed class SqlDataAdapter
    {
        public SqlDataAdapter() { }

        public SqlDataAdapter(string selectCommandText, SqlConnection selectConnection)
        {
            SelectCommand = new SqlCommand(selectCommandText, selectConnection);
        }

        public SqlCommand SelectCommand { get; set; }

        public int Fill(DataSet dataSet)
        {
            using var adapter = new NpgsqlDataAdapter(SelectCommand.Inner);
            return adapter.Fill(dataSet);
        }
    }

    /// <summary>The few T-SQL forms of the program's own SQL that PostgreSQL reads otherwise.</summary>
    internal static class TSql
    {
        internal static string Translate(string sql)
        {
            // "Delete T Where ..." has no FROM in T-SQL.
            sql = Regex.Replace(sql, @"^\s*delete\s+(?!from\b)", "Delete from ", RegexOptions.IgnoreCase);
            // "insert ... select scope_identity()" gives the new identity value.
            sql = Regex.Replace(sql, @"\s*select\s+scope_identity\(\)\s*$", " returning lastval()", RegexOptions.IgnoreCase);
            // A number glued to a keyword ("5and") is one token in T-SQL only.
            sql = Regex.Replace(sql, @"(?<![\w'])(\d+)(and|or)\b", "$1 $2", RegexOptions.IgnoreCase);
            return sql;
        }
    }
}
