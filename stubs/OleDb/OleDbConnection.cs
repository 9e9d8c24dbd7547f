// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): System.Data.OleDb.OleDbConnection for
// "provider=microsoft.jet.oledb.4.0". The database file is an SQLite file; its path is resolved as
// Windows would (backslashes, a drive letter, names that differ only in case). With
// "Extended Properties=Excel 8.0" the file is an .xls workbook whose sheets are the tables.
using System.Collections.Generic;
using System.Data.Common;
using System.IO;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    /// <summary>
    /// Only the Jet 4.0 provider opens here, where System.Data.OleDb loads any OLE DB provider
    /// registered on the machine.
    /// </summary>
    public sealed class OleDbConnection : DbConnection
    {
        string _connectionString = "";
        string _dataSource = "";
        ConnectionState _state = ConnectionState.Closed;
        internal SqliteConnection Db;

        public OleDbConnection() { }

        public OleDbConnection(string connectionString) { ConnectionString = connectionString; }

        public override string ConnectionString
        {
            get { return _connectionString; }
            set
            {
                if (_state != ConnectionState.Closed) throw new InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.");
                _connectionString = value ?? "";
            }
        }

        public override string Database { get { return ""; } }
        public override string DataSource { get { return _dataSource; } }
        /// <summary>
        /// A fixed version string, returned even while closed, where System.Data.OleDb throws
        /// InvalidOperationException for a closed connection.
        /// </summary>
        public override string ServerVersion { get { return "04.00.0000"; } }
        public override ConnectionState State { get { return _state; } }

        public override void Open()
        {
            if (_state == ConnectionState.Open) throw new InvalidOperationException("The connection was not closed. The connection's current state is open.");
            var builder = new DbConnectionStringBuilder();
            builder.ConnectionString = _connectionString;
            string provider = Get(builder, "provider");
            if (provider == null) throw new InvalidOperationException("An OLE DB Provider was not specified in the ConnectionString.  An example would be, 'Provider=SQLOLEDB;'.");
            if (!string.Equals(provider.Trim(), "Microsoft.Jet.OLEDB.4.0", StringComparison.OrdinalIgnoreCase))
                throw new InvalidOperationException("The '" + provider.Trim() + "' provider is not registered on the local machine.");
            _dataSource = (Get(builder, "data source") ?? "").Trim();
            string extended = (Get(builder, "extended properties") ?? "").Trim();
            string path = ResolvePath(_dataSource);
            if (extended.Length > 0)
            {
                // Only the Excel 8.0 ISAM is accepted, where Jet also opens its other installable
                // ISAMs, such as Text and dBASE, through Extended Properties.
                if (!extended.StartsWith("Excel 8.0", StringComparison.OrdinalIgnoreCase))
                    throw new OleDbException("Could not find installable ISAM.");
                if (path == null) throw new OleDbException("The Microsoft Jet database engine could not find the object '" + _dataSource + "'.  Make sure the object exists and that you spell its name and the path name correctly.");
                bool header = extended.IndexOf("HDR=NO", StringComparison.OrdinalIgnoreCase) < 0;
                Db = ExcelWorkbook.Load(path, header);
                _state = ConnectionState.Open;
                return;
            }
            if (path == null) throw new OleDbException("Could not find file '" + _dataSource + "'.");
            var db = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = path, FailIfMissing = true, DefaultTimeout = 30 }.ConnectionString);
            try
            {
                db.Open();
                using (var check = new SqliteCommand("SELECT count(*) FROM sqlite_master", db)) check.ExecuteScalar();
            }
            catch (SqliteException)
            {
                db.Dispose();
                throw new OleDbException("Unrecognized database format '" + path + "'.");
            }
            Db = db;
            _state = ConnectionState.Open;
        }

        static string Get(DbConnectionStringBuilder b, string key)
        {
            object v;
            return b.TryGetValue(key, out v) ? Convert.ToString(v) : null;
        }

        // A path as Windows reads it: '\' separates, "C:" names the one root here, relative paths
        // start at the current folder, and a name matches a file whose name differs only in case.
        internal static string ResolvePath(string path)
        {
            if (string.IsNullOrEmpty(path)) return null;
            path = path.Replace('\\', '/');
            if (path.Length >= 2 && path[1] == ':' && char.IsLetter(path[0])) path = path.Substring(2);
            string full = Path.GetFullPath(path.StartsWith("/") ? path : Path.Combine(Environment.CurrentDirectory, path));
            // Real names from the folder listings: with MONO_IOMAP, File.Exists matches any case,
            // while SQLite opens only the exact name.
            string current = "/";
            foreach (string part in full.Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries))
            {
                if (!Directory.Exists(current)) return null;
                string[] entries = Directory.GetFileSystemEntries(current);
                string next = Array.Find(entries, e => Path.GetFileName(e) == part)
                    ?? Array.Find(entries, e => string.Equals(Path.GetFileName(e), part, StringComparison.OrdinalIgnoreCase));
                if (next == null) return null;
                current = next;
            }
            return File.Exists(current) ? current : null;
        }

        public override void Close()
        {
            if (Db != null) { Db.Dispose(); Db = null; }
            _state = ConnectionState.Closed;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Close();
            base.Dispose(disposing);
        }

        public override void ChangeDatabase(string databaseName) { throw new NotSupportedException(); }
        /// <summary>
        /// Transactions are refused here, while OleDbConnection over Jet supports BeginTransaction.
        /// </summary>
        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) { throw new NotSupportedException(); }
        protected override DbCommand CreateDbCommand() { return new OleDbCommand(null, this); }

        internal SqliteConnection OpenDb()
        {
            if (_state != ConnectionState.Open || Db == null) throw new InvalidOperationException("The connection's current state is closed.");
            return Db;
        }

        // The COLUMNS schema collection (Jet's rowset: one row per column of every table).
        public override DataTable GetSchema(string collectionName)
        {
            // Only the Columns collection is served, while System.Data.OleDb also answers
            // MetaDataCollections, Tables, Indexes and its other collections.
            if (string.Equals(collectionName, "Columns", StringComparison.OrdinalIgnoreCase))
                return Columns();
            throw new ArgumentException("The requested collection (" + collectionName + ") is not defined.");
        }

        public DataTable GetOleDbSchemaTable(Guid schema, object[] restrictions)
        {
            // Only the Tables rowset is served, while OleDbConnection hands any schema GUID the
            // provider supports, such as Columns or Indexes, to the provider.
            if (schema == OleDbSchemaGuid.Tables) return Tables(restrictions);
            throw new ArgumentException("The requested schema rowset is not supported.");
        }

        List<string> TableNames()
        {
            var names = new List<string>();
            using (var cmd = new SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite\\_%' ESCAPE '\\' ORDER BY name COLLATE NOCASE", OpenDb()))
            using (var r = cmd.ExecuteReader())
                while (r.Read()) names.Add(r.GetString(0));
            return names;
        }

        DataTable Tables(object[] restrictions)
        {
            var t = new DataTable("Tables");
            foreach (string c in new[] { "TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE" }) t.Columns.Add(c, typeof(string));
            t.Columns.Add("TABLE_GUID", typeof(Guid));
            t.Columns.Add("DESCRIPTION", typeof(string));
            t.Columns.Add("TABLE_PROPID", typeof(long));
            t.Columns.Add("DATE_CREATED", typeof(DateTime));
            t.Columns.Add("DATE_MODIFIED", typeof(DateTime));
            string name = restrictions != null && restrictions.Length > 2 ? restrictions[2] as string : null;
            string type = restrictions != null && restrictions.Length > 3 ? restrictions[3] as string : null;
            foreach (string table in TableNames())
            {
                if (name != null && !string.Equals(name, table, StringComparison.OrdinalIgnoreCase)) continue;
                // Only rows of type TABLE are made, so views and the tables Jet lists as SYSTEM
                // TABLE or ACCESS TABLE never appear, and DATE_CREATED and DATE_MODIFIED stay null
                // where Jet fills them.
                if (type != null && type != "TABLE") continue;
                var row = t.NewRow();
                row["TABLE_NAME"] = table;
                row["TABLE_TYPE"] = "TABLE";
                t.Rows.Add(row);
            }
            return t;
        }

        DataTable Columns()
        {
            var t = new DataTable("Columns");
            // The rowset has only these columns, while the COLUMNS rowset of System.Data.OleDb
            // also carries COLUMN_GUID, COLUMN_FLAGS, NUMERIC_PRECISION, NUMERIC_SCALE and others.
            foreach (string c in new[] { "TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "COLUMN_NAME" }) t.Columns.Add(c, typeof(string));
            t.Columns.Add("ORDINAL_POSITION", typeof(long));
            t.Columns.Add("COLUMN_HASDEFAULT", typeof(bool));
            t.Columns.Add("COLUMN_DEFAULT", typeof(string));
            t.Columns.Add("IS_NULLABLE", typeof(bool));
            t.Columns.Add("DATA_TYPE", typeof(int));
            t.Columns.Add("CHARACTER_MAXIMUM_LENGTH", typeof(long));
            foreach (string table in TableNames())
            {
                using (var cmd = new SqliteCommand("PRAGMA table_info(" + JetSql.Quote(table) + ")", OpenDb()))
                using (var r = cmd.ExecuteReader())
                    while (r.Read())
                    {
                        string type = r.IsDBNull(2) ? "" : r.GetString(2);
                        var row = t.NewRow();
                        row["TABLE_NAME"] = table;
                        row["COLUMN_NAME"] = r.GetString(1);
                        row["ORDINAL_POSITION"] = Convert.ToInt64(r.GetValue(0)) + 1;
                        row["COLUMN_HASDEFAULT"] = !r.IsDBNull(4);
                        if (!r.IsDBNull(4)) row["COLUMN_DEFAULT"] = r.GetValue(4).ToString();
                        row["IS_NULLABLE"] = Convert.ToInt64(r.GetValue(3)) == 0;
                        row["DATA_TYPE"] = OleDbDataReader.OleDbTypeCode(type);
                        int size = JetSql.TextSize(type);
                        if (size > 0) row["CHARACTER_MAXIMUM_LENGTH"] = (long)size;
                        else if (type.Equals("LONGTEXT", StringComparison.OrdinalIgnoreCase)) row["CHARACTER_MAXIMUM_LENGTH"] = 0L;
                        t.Rows.Add(row);
                    }
            }
            return t;
        }
    }
}
