// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): System.Data.OleDb.OleDbCommand. The
// Jet SQL text is translated (JetSql) and run on the connection's SQLite database; parameters are
// bound by position, as OLE DB does, whatever their names. SQLite errors surface as OleDbException
// with Jet's messages where the code can meet them.
using System.Collections.Generic;
using System.Data.Common;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    public sealed class OleDbCommand : DbCommand
    {
        string _text = "";
        OleDbConnection _connection;
        readonly OleDbParameterCollection _parameters = new OleDbParameterCollection();

        public OleDbCommand() { }

        public OleDbCommand(string cmdText, OleDbConnection connection)
        {
            CommandText = cmdText;
            _connection = connection;
        }

        public override string CommandText { get { return _text; } set { _text = value ?? ""; } }
        /// <summary>
        /// This starts at 0 and is never used; the real class defaults to 30 seconds.
        /// </summary>
        public override int CommandTimeout { get; set; }
        public override CommandType CommandType { get; set; } = CommandType.Text;
        public override bool DesignTimeVisible { get; set; }
        public override UpdateRowSource UpdatedRowSource { get; set; }

        public new OleDbConnection Connection { get { return _connection; } set { _connection = value; } }
        protected override DbConnection DbConnection { get { return _connection; } set { _connection = (OleDbConnection)value; } }

        public new OleDbParameterCollection Parameters { get { return _parameters; } }
        protected override DbParameterCollection DbParameterCollection { get { return _parameters; } }

        /// <summary>
        /// Transaction always reads null and a value set is dropped. The real OleDbCommand keeps it
        /// and refuses to execute without it while the connection has a pending transaction.
        /// </summary>
        protected override DbTransaction DbTransaction { get { return null; } set { } }

        public override void Cancel() { }
        public override void Prepare() { }
        protected override DbParameter CreateDbParameter() { return new OleDbParameter(); }

        SqliteConnection Db(string method)
        {
            if (_connection == null) throw new InvalidOperationException(method + ": Connection property has not been initialized.");
            if (_connection.State != ConnectionState.Open)
                throw new InvalidOperationException(method + " requires an open and available Connection. The connection's current state is closed.");
            return _connection.OpenDb();
        }

        // The SQLite commands for this statement, parameters bound. Several commands (ALTER) run
        // in one transaction.
        List<SqliteCommand> Prepare(SqliteConnection db)
        {
            // Only CommandType.Text runs here; the real class also executes StoredProcedure and
            // TableDirect commands.
            if (CommandType != CommandType.Text) throw new OleDbException("Invalid SQL statement; expected 'DELETE', 'INSERT', 'PROCEDURE', 'SELECT', or 'UPDATE'.");
            int placeholders;
            List<string> sql = JetSql.Translate(_text, db, out placeholders);
            if (placeholders > _parameters.Count) throw new OleDbException(JetSql.NoValueMessage);
            var list = new List<SqliteCommand>();
            foreach (string s in sql)
            {
                var cmd = new SqliteCommand(s, db);
                for (int i = 0; i < placeholders && sql.Count == 1; i++)
                    cmd.Parameters.Add(new SqliteParameter("@p" + i, _parameters.Item(i).Bound()));
                list.Add(cmd);
            }
            return list;
        }

        internal static OleDbException Error(SqliteException e)
        {
            string m = e.Message;
            int i;
            if (m.Contains("CHECK constraint failed: size:")) return new OleDbException(JetSql.SizeMessage);
            if (m.Contains("CHECK constraint failed: type:")) return new OleDbException(JetSql.MismatchMessage);
            if (m.Contains("no such column")) return new OleDbException(JetSql.NoValueMessage);
            if ((i = m.IndexOf("no such table: ", StringComparison.Ordinal)) >= 0)
                return new OleDbException("The Microsoft Jet database engine cannot find the input table or query '" + m.Substring(i + 15).Trim() + "'.  Make sure it exists and that its name is spelled correctly.");
            if ((i = m.IndexOf("table ", StringComparison.Ordinal)) >= 0 && m.Contains("already exists"))
                return new OleDbException("Table '" + m.Substring(i + 6).Replace("already exists", "").Trim().Trim('"') + "' already exists.");
            if ((i = m.IndexOf("duplicate column name: ", StringComparison.Ordinal)) >= 0)
                return new OleDbException("Field '" + m.Substring(i + 23).Trim() + "' already exists in table.");
            if (m.Contains("UNIQUE constraint failed") || m.Contains("PRIMARY KEY"))
                return new OleDbException("The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship.  Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again.");
            if (m.Contains("NOT NULL constraint failed"))
                return new OleDbException("The field cannot contain a Null value because the Required property for this field is set to True.  Enter a value in this field.");
            if (m.Contains("syntax error")) return new OleDbException("Syntax error in query expression. (" + m.Replace(Environment.NewLine, " ") + ")");
            return new OleDbException(m.Replace(Environment.NewLine, " "));
        }

        T Run<T>(string method, Func<List<SqliteCommand>, T> work)
        {
            var db = Db(method);
            List<SqliteCommand> cmds = null;
            try
            {
                cmds = Prepare(db);
                if (cmds.Count == 1) return work(cmds);
                using (var tx = db.BeginTransaction())
                {
                    T result = work(cmds);
                    tx.Commit();
                    return result;
                }
            }
            catch (SqliteException e) { throw Error(e); }
            finally { if (cmds != null && typeof(T) != typeof(OleDbDataReader)) foreach (var c in cmds) c.Dispose(); }
        }

        public override int ExecuteNonQuery()
        {
            return Run("ExecuteNonQuery", cmds =>
            {
                int n = 0;
                foreach (var c in cmds) n = c.ExecuteNonQuery();
                return cmds.Count == 1 ? n : 0;
            });
        }

        public override object ExecuteScalar()
        {
            using (var r = ExecuteReader())
                return r.Read() && r.FieldCount > 0 ? r.GetValue(0) : null;
        }

        public new OleDbDataReader ExecuteReader() { return Reader(CommandBehavior.Default); }

        internal OleDbDataReader Reader(CommandBehavior behavior)
        {
            return Run("ExecuteReader", cmds =>
            {
                for (int i = 0; i < cmds.Count - 1; i++) cmds[i].ExecuteNonQuery();
                var last = cmds[cmds.Count - 1];
                return new OleDbDataReader(last.ExecuteReader(behavior), last, _connection, behavior);
            });
        }

        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior) { return Reader(behavior); }
    }
}
