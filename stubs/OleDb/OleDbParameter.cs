// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): System.Data.OleDb.OleDbParameter and
// OleDbParameterCollection. A parameter's name is kept but not used for binding (OLE DB binds by
// position); its value is handed to SQLite as Jet would store it.
using System.Collections;
using System.Collections.Generic;
using System.Data.Common;
using System.Globalization;

namespace System.Data.OleDb
{
    public sealed class OleDbParameter : DbParameter
    {
        string _name = "";
        string _sourceColumn = "";

        /// <summary>
        /// Internal here, while System.Data.OleDb has a public parameterless constructor and others
        /// that take an OleDbType.
        /// </summary>
        internal OleDbParameter() { }

        public OleDbParameter(string name, object value)
        {
            _name = name ?? "";
            Value = value;
        }

        /// <summary>
        /// Stays String when Value is set, and there is no OleDbType property, while the real
        /// parameter infers its type from Value.
        /// </summary>
        public override DbType DbType { get; set; } = DbType.String;
        public override ParameterDirection Direction { get; set; } = ParameterDirection.Input;
        public override bool IsNullable { get; set; }
        public override string ParameterName { get { return _name; } set { _name = value ?? ""; } }
        public override int Size { get; set; }
        public override string SourceColumn { get { return _sourceColumn; } set { _sourceColumn = value ?? ""; } }
        public override bool SourceColumnNullMapping { get; set; }
        public override DataRowVersion SourceVersion { get; set; } = DataRowVersion.Current;
        public override object Value { get; set; }
        public override void ResetDbType() { DbType = DbType.String; }

        // The value as SQLite stores it: whole numbers as integers (a text column then holds "5",
        // as Jet writes it), other numbers as doubles, Yes/No as 1/0, enums as their number.
        internal object Bound()
        {
            object v = Value;
            if (v == null) throw new OleDbException("Parameter " + (_name.Length > 0 ? _name : "?") + " has no default value.");
            if (v is DBNull) return DBNull.Value;
            if (v is Enum) v = Convert.ChangeType(v, Enum.GetUnderlyingType(v.GetType()), CultureInfo.InvariantCulture);
            if (v is bool) return (bool)v ? 1L : 0L;
            if (v is string || v is byte[]) return v;
            if (v is char) return v.ToString();
            if (v is DateTime) return ((DateTime)v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
            if (v is Guid) return ((Guid)v).ToString("B");
            if (v is byte || v is sbyte || v is short || v is ushort || v is int || v is uint || v is long) return Convert.ToInt64(v, CultureInfo.InvariantCulture);
            if (v is ulong || v is float || v is double || v is decimal)
            {
                double d = Convert.ToDouble(v, CultureInfo.InvariantCulture);
                if (v is decimal && decimal.Truncate((decimal)v) == (decimal)v && Math.Abs(d) < 9.2e18) return decimal.ToInt64((decimal)v);
                if (Math.Floor(d) == d && Math.Abs(d) < 9.2e18) return (long)d;
                return d;
            }
            return v.ToString();
        }
    }

    public sealed class OleDbParameterCollection : DbParameterCollection
    {
        readonly List<OleDbParameter> _items = new List<OleDbParameter>();

        internal OleDbParameterCollection() { }

        internal OleDbParameter Item(int index) { return _items[index]; }

        public void AddRange(OleDbParameter[] values)
        {
            if (values == null) throw new ArgumentNullException("values");
            foreach (var p in values) Add(p);
        }

        public OleDbParameter AddWithValue(string parameterName, object value)
        {
            var p = new OleDbParameter(parameterName, value);
            _items.Add(p);
            return p;
        }

        public override int Add(object value)
        {
            if (value == null) throw new ArgumentNullException("value");
            // There is no check that the parameter already belongs to another collection, which
            // the real collection rejects with ArgumentException.
            _items.Add((OleDbParameter)value);
            return _items.Count - 1;
        }

        public override void AddRange(Array values) { foreach (object v in values) Add(v); }
        public override void Clear() { _items.Clear(); }
        public override bool Contains(object value) { return _items.Contains(value as OleDbParameter); }
        public override bool Contains(string value) { return IndexOf(value) >= 0; }
        public override void CopyTo(Array array, int index) { ((ICollection)_items).CopyTo(array, index); }
        public override int Count { get { return _items.Count; } }
        public override IEnumerator GetEnumerator() { return _items.GetEnumerator(); }
        public override int IndexOf(object value) { return _items.IndexOf(value as OleDbParameter); }
        public override int IndexOf(string parameterName) { return _items.FindIndex(p => string.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase)); }
        public override void Insert(int index, object value) { _items.Insert(index, (OleDbParameter)value); }
        public override bool IsFixedSize { get { return false; } }
        public override bool IsReadOnly { get { return false; } }
        public override bool IsSynchronized { get { return false; } }
        public override void Remove(object value) { _items.Remove(value as OleDbParameter); }
        public override void RemoveAt(int index) { _items.RemoveAt(index); }
        public override void RemoveAt(string parameterName) { _items.RemoveAt(IndexOf(parameterName)); }
        public override object SyncRoot { get { return _items; } }
        protected override DbParameter GetParameter(int index) { return _items[index]; }
        /// <summary>
        /// An unknown name makes IndexOf give -1, so the list throws ArgumentOutOfRangeException,
        /// where the real collection throws IndexOutOfRangeException.
        /// </summary>
        protected override DbParameter GetParameter(string parameterName) { return _items[IndexOf(parameterName)]; }
        protected override void SetParameter(int index, DbParameter value) { _items[index] = (OleDbParameter)value; }
        protected override void SetParameter(string parameterName, DbParameter value) { _items[IndexOf(parameterName)] = (OleDbParameter)value; }
    }
}
