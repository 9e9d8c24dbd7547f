// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): System.Data.OleDb.OleDbDataReader over
// an SQLite reader. Values come back with the .NET types Jet gives for the column's Jet type
// (Long -> Int32, Byte -> Byte, Yes/No -> Boolean, Double -> Double, Text/Memo -> String, ...);
// Jet has no 64-bit integers, so computed integers come back as Int32 too.
using System.Collections;
using System.Data.Common;
using System.Globalization;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    public sealed class OleDbDataReader : DbDataReader
    {
        readonly SqliteDataReader _inner;
        readonly SqliteCommand _command;
        readonly OleDbConnection _connection;
        readonly CommandBehavior _behavior;
        bool _closed;

        internal OleDbDataReader(SqliteDataReader inner, SqliteCommand command, OleDbConnection connection, CommandBehavior behavior)
        {
            _inner = inner;
            _command = command;
            _connection = connection;
            _behavior = behavior;
        }

        // The .NET type Jet gives a column of this (SQLite-stored) type.
        internal static Type ClrType(string declared)
        {
            string t = (declared ?? "").ToUpperInvariant();
            int paren = t.IndexOf('(');
            if (paren >= 0) t = t.Substring(0, paren).Trim();
            switch (t)
            {
                case "TINYINT": case "BYTE": return typeof(byte);
                case "SMALLINT": case "SHORT": return typeof(short);
                case "BIT": case "BOOLEAN": case "YESNO": return typeof(bool);
                case "DOUBLE": case "FLOAT": return typeof(double);
                case "REAL": case "SINGLE": return typeof(float);
                case "CURRENCY": case "MONEY": case "DECIMAL": case "NUMERIC": return typeof(decimal);
                case "DATETIME": case "DATE": return typeof(DateTime);
                case "GUID": return typeof(Guid);
                case "BLOB": case "BINARY": return typeof(byte[]);
                case "": return typeof(object);
            }
            if (t.Contains("INT") || t == "LONG" || t == "COUNTER") return typeof(int);
            if (t.Contains("CHAR") || t.Contains("TEXT") || t.Contains("CLOB")) return typeof(string);
            return typeof(object);
        }

        internal static int OleDbTypeCode(string declared)
        {
            Type t = ClrType(declared);
            if (t == typeof(int)) return 3;
            if (t == typeof(byte)) return 17;
            if (t == typeof(short)) return 2;
            if (t == typeof(bool)) return 11;
            if (t == typeof(double)) return 5;
            if (t == typeof(float)) return 4;
            if (t == typeof(decimal)) return 6;
            if (t == typeof(DateTime)) return 7;
            if (t == typeof(Guid)) return 72;
            if (t == typeof(byte[])) return 128;
            return 130;
        }

        public override bool Read() { return _inner.Read(); }

        public override void Close()
        {
            if (_closed) return;
            _closed = true;
            _inner.Close();
            _command.Dispose();
            if ((_behavior & CommandBehavior.CloseConnection) != 0) _connection.Close();
        }

        public override int FieldCount { get { return _inner.FieldCount; } }
        public override object this[int ordinal] { get { return GetValue(ordinal); } }
        public override object this[string name] { get { return GetValue(GetOrdinal(name)); } }
        public override string GetName(int ordinal) { return _inner.GetName(ordinal); }

        public override int GetOrdinal(string name)
        {
            for (int i = 0; i < FieldCount; i++) if (GetName(i) == name) return i;
            for (int i = 0; i < FieldCount; i++) if (string.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase)) return i;
            throw new IndexOutOfRangeException(name);
        }

        /// <summary>
        /// Gives SQLite's declared type name, where OleDbDataReader gives OLE DB names such as
        /// DBTYPE_I4.
        /// </summary>
        public override string GetDataTypeName(int ordinal) { return _inner.GetDataTypeName(ordinal); }
        /// <summary>
        /// A column without a declared type, such as an expression, reports Object here, while Jet
        /// reports the type the expression computes.
        /// </summary>
        public override Type GetFieldType(int ordinal) { return ClrType(_inner.GetDataTypeName(ordinal)); }

        public override object GetValue(int ordinal)
        {
            object raw = _inner.GetValue(ordinal);
            if (raw == null || raw is DBNull) return DBNull.Value;
            Type t = GetFieldType(ordinal);
            if (t == typeof(object) && raw is long) t = typeof(int);
            if (t == typeof(object) || t == raw.GetType()) return raw;
            if (t == typeof(bool)) return raw is bool ? raw : Convert.ToDouble(raw, CultureInfo.InvariantCulture) != 0;
            if (t == typeof(Guid)) return new Guid(raw.ToString());
            return Convert.ChangeType(raw, t, CultureInfo.InvariantCulture);
        }

        public override int GetValues(object[] values)
        {
            int n = Math.Min(values.Length, FieldCount);
            for (int i = 0; i < n; i++) values[i] = GetValue(i);
            return n;
        }

        public override bool IsDBNull(int ordinal) { return _inner.IsDBNull(ordinal); }
        public override bool GetBoolean(int ordinal) { return (bool)GetValue(ordinal); }
        public override byte GetByte(int ordinal) { return Convert.ToByte(GetValue(ordinal)); }
        public override char GetChar(int ordinal) { return GetString(ordinal)[0]; }
        public override DateTime GetDateTime(int ordinal) { return (DateTime)GetValue(ordinal); }
        public override decimal GetDecimal(int ordinal) { return Convert.ToDecimal(GetValue(ordinal)); }
        public override double GetDouble(int ordinal) { return Convert.ToDouble(GetValue(ordinal)); }
        public override float GetFloat(int ordinal) { return Convert.ToSingle(GetValue(ordinal)); }
        public override Guid GetGuid(int ordinal) { return new Guid(GetString(ordinal)); }
        public override short GetInt16(int ordinal) { return Convert.ToInt16(GetValue(ordinal)); }
        public override int GetInt32(int ordinal) { return Convert.ToInt32(GetValue(ordinal)); }
        public override long GetInt64(int ordinal) { return Convert.ToInt64(GetValue(ordinal)); }
        public override string GetString(int ordinal) { return Convert.ToString(GetValue(ordinal), CultureInfo.InvariantCulture); }
        public override long GetBytes(int ordinal, long dataOffset, byte[] buffer, int bufferOffset, int length) { return _inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length); }
        public override long GetChars(int ordinal, long dataOffset, char[] buffer, int bufferOffset, int length) { return _inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length); }
        public override IEnumerator GetEnumerator() { return new DbEnumerator(this, (_behavior & CommandBehavior.CloseConnection) != 0); }
        public override bool HasRows { get { return _inner.HasRows; } }
        public override bool IsClosed { get { return _closed; } }
        public override int RecordsAffected { get { return _inner.RecordsAffected; } }
        public override int Depth { get { return 0; } }
        public override bool NextResult() { return false; }

        // Column metadata for OleDbCommandBuilder: SQLite's, with the .NET types above.
        public override DataTable GetSchemaTable()
        {
            DataTable schema = _inner.GetSchemaTable();
            if (schema == null) return null;
            for (int i = 0; i < schema.Rows.Count; i++)
            {
                DataRow row = schema.Rows[i];
                int ordinal = Convert.ToInt32(row["ColumnOrdinal"]);
                row["DataType"] = ClrType(_inner.GetDataTypeName(ordinal));
                if (schema.Columns.Contains("IsLong"))
                    row["IsLong"] = string.Equals(_inner.GetDataTypeName(ordinal), "LONGTEXT", StringComparison.OrdinalIgnoreCase);
            }
            return schema;
        }
    }
}
