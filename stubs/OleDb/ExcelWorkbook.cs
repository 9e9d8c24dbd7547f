// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): Jet's Excel 8.0 ISAM. The .xls workbook
// is read with ExcelDataReader into an in-memory SQLite database: each sheet is a table named
// "<sheet>$", the first row names the columns (HDR=Yes, Jet's default; a blank name becomes F<n>),
// and a column's type is the one most of its first 8 data values have (TypeGuessRows=8); values of
// another type read as Null, as with Jet.
using System.Collections.Generic;
using System.IO;
using System.Text;
using ExcelDataReader;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    internal static class ExcelWorkbook
    {
        internal static SqliteConnection Load(string path, bool header)
        {
            var sheets = new List<KeyValuePair<string, List<object[]>>>();
            try
            {
                using (var stream = File.Open(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                using (var reader = ExcelReaderFactory.CreateBinaryReader(stream))
                {
                    do
                    {
                        var rows = new List<object[]>();
                        while (reader.Read())
                        {
                            var row = new object[reader.FieldCount];
                            for (int i = 0; i < row.Length; i++) row[i] = reader.GetValue(i);
                            rows.Add(row);
                        }
                        // Only worksheets become tables here. Jet's Excel ISAM also offers each
                        // named range of the workbook as a table of its own, which this stub does
                        // not.
                        sheets.Add(new KeyValuePair<string, List<object[]>>(reader.Name + "$", rows));
                    } while (reader.NextResult());
                }
            }
            catch (Exception e) when (!(e is OleDbException))
            {
                throw new OleDbException("External table is not in the expected format.");
            }

            var db = new SqliteConnection("Data Source=:memory:");
            db.Open();
            foreach (var sheet in sheets) AddSheet(db, sheet.Key, sheet.Value, header);
            return db;
        }

        static string Kind(object v)
        {
            if (v == null || v is DBNull || (v is string && ((string)v).Length == 0)) return null;
            if (v is double || v is int || v is long || v is float || v is decimal) return "DOUBLE";
            if (v is bool) return "BIT";
            if (v is DateTime) return "DATETIME";
            return "LONGTEXT";
        }

        static void AddSheet(SqliteConnection db, string name, List<object[]> rows, bool header)
        {
            int width = 0;
            foreach (var r in rows) width = Math.Max(width, r.Length);
            if (width == 0) width = 1;
            int first = header && rows.Count > 0 ? 1 : 0;
            var names = new List<string>();
            var kinds = new List<string>();
            for (int c = 0; c < width; c++)
            {
                string n = header && rows.Count > 0 && c < rows[0].Length && rows[0][c] != null ? Convert.ToString(rows[0][c]).Trim() : "";
                if (n.Length == 0 || names.Exists(x => string.Equals(x, n, StringComparison.OrdinalIgnoreCase))) n = "F" + (c + 1);
                names.Add(n);
                var votes = new Dictionary<string, int>();
                for (int r = first, seen = 0; r < rows.Count && seen < 8; r++)
                {
                    string k = c < rows[r].Length ? Kind(rows[r][c]) : null;
                    if (k == null) continue;
                    seen++;
                    int v;
                    votes.TryGetValue(k, out v);
                    votes[k] = v + 1;
                }
                string best = "LONGTEXT";
                int most = 0;
                foreach (var pair in votes)
                    if (pair.Value > most || (pair.Value == most && pair.Key == "DOUBLE")) { best = pair.Key; most = pair.Value; }
                kinds.Add(best);
            }
            var defs = new StringBuilder();
            var marks = new StringBuilder();
            for (int c = 0; c < width; c++)
            {
                if (c > 0) { defs.Append(", "); marks.Append(", "); }
                defs.Append(JetSql.Quote(names[c])).Append(' ').Append(kinds[c]);
                marks.Append("@c").Append(c);
            }
            using (var create = new SqliteCommand("CREATE TABLE " + JetSql.Quote(name) + " (" + defs + ")", db)) create.ExecuteNonQuery();
            using (var tx = db.BeginTransaction())
            using (var insert = new SqliteCommand("INSERT INTO " + JetSql.Quote(name) + " VALUES (" + marks + ")", db))
            {
                for (int r = first; r < rows.Count; r++)
                {
                    insert.Parameters.Clear();
                    for (int c = 0; c < width; c++)
                    {
                        object v = c < rows[r].Length ? rows[r][c] : null;
                        if (Kind(v) != kinds[c]) v = null;
                        if (v is DateTime) v = ((DateTime)v).ToString("yyyy-MM-dd HH:mm:ss");
                        if (v is bool) v = (bool)v ? 1 : 0;
                        insert.Parameters.Add(new SqliteParameter("@c" + c, v ?? DBNull.Value));
                    }
                    insert.ExecuteNonQuery();
                }
                tx.Commit();
            }
        }
    }
}
