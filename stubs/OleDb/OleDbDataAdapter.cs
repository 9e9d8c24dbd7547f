// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): System.Data.OleDb.OleDbDataAdapter and
// OleDbCommandBuilder. Fill and Update are DbDataAdapter's own; the builder writes Jet's
// INSERT/UPDATE/DELETE with '?' placeholders from the select's key and columns.
using System.Data.Common;

namespace System.Data.OleDb
{
    public sealed class OleDbDataAdapter : DbDataAdapter, IDbDataAdapter
    {
        OleDbCommand _select, _insert, _update, _delete;
        /// <summary>
        /// Internal and typed by the base args, while the real adapter has public RowUpdating and
        /// RowUpdated events.
        /// </summary>
        internal event Action<RowUpdatingEventArgs> Updating;

        /// <summary>
        /// There is no parameterless or (string, OleDbConnection) constructor here, unlike the real
        /// adapter.
        /// </summary>
        public OleDbDataAdapter(OleDbCommand selectCommand) { _select = selectCommand; }

        public OleDbDataAdapter(string selectCommandText, string selectConnectionString)
        {
            _select = new OleDbCommand(selectCommandText, new OleDbConnection(selectConnectionString));
        }

        public new OleDbCommand SelectCommand { get { return _select; } set { _select = value; } }

        IDbCommand IDbDataAdapter.SelectCommand { get { return _select; } set { _select = (OleDbCommand)value; } }
        IDbCommand IDbDataAdapter.InsertCommand { get { return _insert; } set { _insert = (OleDbCommand)value; } }
        IDbCommand IDbDataAdapter.UpdateCommand { get { return _update; } set { _update = (OleDbCommand)value; } }
        IDbCommand IDbDataAdapter.DeleteCommand { get { return _delete; } set { _delete = (OleDbCommand)value; } }

        protected override void OnRowUpdating(RowUpdatingEventArgs value)
        {
            var handler = Updating;
            if (handler != null) handler(value);
        }
    }

    public sealed class OleDbCommandBuilder : DbCommandBuilder
    {
        public OleDbCommandBuilder(OleDbDataAdapter adapter) { DataAdapter = adapter; }

        protected override void ApplyParameterInfo(DbParameter parameter, DataRow row, StatementType statementType, bool whereClause) { }
        protected override string GetParameterName(int parameterOrdinal) { return "p" + parameterOrdinal; }
        protected override string GetParameterName(string parameterName) { return "@" + parameterName; }
        protected override string GetParameterPlaceholder(int parameterOrdinal) { return "?"; }

        protected override void SetRowUpdatingHandler(DbDataAdapter adapter)
        {
            var a = (OleDbDataAdapter)adapter;
            if (adapter == DataAdapter) a.Updating -= RowUpdatingHandler;
            else a.Updating += RowUpdatingHandler;
        }
    }
}
