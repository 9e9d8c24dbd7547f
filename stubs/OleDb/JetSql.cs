// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): turns one Jet SQL statement into the
// SQLite statements that do the same work. Jet features handled: TOP n, @@IDENTITY, ? and @name
// placeholders bound by position, Jet DDL types (AUTOINCREMENT, BYTE, LONG, LONGTEXT, Bit, ...),
// CONSTRAINT ... PRIMARY KEY, ALTER TABLE ... ADD [COLUMN] a t, b t and ALTER COLUMN x t, and one
// statement per command.
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    internal enum TokKind { Space, Word, Number, Text, Quoted, Bracket, Param, Symbol }

    internal struct Tok
    {
        public TokKind Kind;
        public string Value;
        public Tok(TokKind kind, string value) { Kind = kind; Value = value; }
        public bool Is(string word) { return Kind == TokKind.Word && string.Equals(Value, word, StringComparison.OrdinalIgnoreCase); }
        // The name an identifier token stands for ([x], "x" or x).
        public string Name
        {
            get { return Kind == TokKind.Bracket || Kind == TokKind.Quoted ? Value.Substring(1, Value.Length - 2) : Value; }
        }
    }

    internal static class JetSql
    {
        internal const string MismatchMessage = "Data type mismatch in criteria expression.";
        internal const string SizeMessage = "The field is too small to accept the amount of data you attempted to add.  Try inserting or pasting less data.";
        internal const string NoValueMessage = "No value given for one or more required parameters.";

        internal static List<Tok> Lex(string sql)
        {
            var toks = new List<Tok>();
            int i = 0;
            while (i < sql.Length)
            {
                char c = sql[i];
                int start = i;
                if (char.IsWhiteSpace(c))
                {
                    while (i < sql.Length && char.IsWhiteSpace(sql[i])) i++;
                    toks.Add(new Tok(TokKind.Space, sql.Substring(start, i - start)));
                }
                else if (c == '\'' || c == '"')
                {
                    i++;
                    while (i < sql.Length)
                    {
                        if (sql[i] == c && i + 1 < sql.Length && sql[i + 1] == c) { i += 2; continue; }
                        if (sql[i] == c) break;
                        i++;
                    }
                    i = Math.Min(i + 1, sql.Length);
                    toks.Add(new Tok(c == '\'' ? TokKind.Text : TokKind.Quoted, sql.Substring(start, i - start)));
                }
                else if (c == '[')
                {
                    while (i < sql.Length && sql[i] != ']') i++;
                    i = Math.Min(i + 1, sql.Length);
                    toks.Add(new Tok(TokKind.Bracket, sql.Substring(start, i - start)));
                }
                else if (c == '?')
                {
                    i++;
                    toks.Add(new Tok(TokKind.Param, "?"));
                }
                else if (c == '@')
                {
                    i++;
                    bool system = i < sql.Length && sql[i] == '@';
                    if (system) i++;
                    while (i < sql.Length && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_')) i++;
                    string word = sql.Substring(start, i - start);
                    toks.Add(system ? new Tok(TokKind.Word, word) : new Tok(TokKind.Param, word));
                }
                else if (char.IsLetter(c) || c == '_')
                {
                    while (i < sql.Length && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_' || sql[i] == '$')) i++;
                    toks.Add(new Tok(TokKind.Word, sql.Substring(start, i - start)));
                }
                else if (char.IsDigit(c) || (c == '.' && i + 1 < sql.Length && char.IsDigit(sql[i + 1])))
                {
                    while (i < sql.Length && (char.IsDigit(sql[i]) || sql[i] == '.')) i++;
                    toks.Add(new Tok(TokKind.Number, sql.Substring(start, i - start)));
                }
                else
                {
                    i++;
                    if (i < sql.Length && ((c == '<' && (sql[i] == '>' || sql[i] == '=')) || (c == '>' && sql[i] == '='))) i++;
                    toks.Add(new Tok(TokKind.Symbol, sql.Substring(start, i - start)));
                }
            }
            return toks;
        }

        static string Join(List<Tok> toks, int from, int to)
        {
            var sb = new StringBuilder();
            for (int i = from; i < to; i++) sb.Append(toks[i].Value);
            return sb.ToString();
        }

        static List<Tok> Words(List<Tok> toks)
        {
            var list = new List<Tok>();
            foreach (var t in toks) if (t.Kind != TokKind.Space) list.Add(t);
            return list;
        }

        internal static string Quote(string name) { return "\"" + name.Replace("\"", "\"\"") + "\""; }

        /// <summary>Translates one Jet statement; ALTER COLUMN needs the connection to read the table.</summary>
        internal static List<string> Translate(string sql, SqliteConnection db, out int placeholders)
        {
            var toks = Lex(sql);
            // One statement per command: a trailing ';' is allowed, anything after it is not.
            int end = toks.Count;
            while (end > 0 && (toks[end - 1].Kind == TokKind.Space || (toks[end - 1].Kind == TokKind.Symbol && toks[end - 1].Value == ";"))) end--;
            toks.RemoveRange(end, toks.Count - end);
            foreach (var t in toks)
                if (t.Kind == TokKind.Symbol && t.Value == ";")
                    throw new OleDbException("Characters found after end of SQL statement.");
            var words = Words(toks);
            if (words.Count == 0) throw new OleDbException("Invalid SQL statement; expected 'DELETE', 'INSERT', 'PROCEDURE', 'SELECT', or 'UPDATE'.");
            placeholders = 0;
            if (words[0].Is("CREATE") && words.Count > 1 && words[1].Is("TABLE"))
                return new List<string> { CreateTable(words) };
            if (words[0].Is("ALTER") && words.Count > 1 && words[1].Is("TABLE"))
                return AlterTable(words, db);
            return new List<string> { Dml(toks, out placeholders) };
        }

        // SELECT/INSERT/UPDATE/DELETE: placeholders become @p0, @p1, ... in order of appearance,
        // @@IDENTITY the connection's last autonumber, TOP n a LIMIT.
        static string Dml(List<Tok> toks, out int placeholders)
        {
            placeholders = 0;
            string limit = null;
            var sb = new StringBuilder();
            int firstWord = toks.FindIndex(t => t.Kind != TokKind.Space);
            for (int i = 0; i < toks.Count; i++)
            {
                var t = toks[i];
                if (t.Kind == TokKind.Param) { sb.Append("@p").Append(placeholders++); continue; }
                if (t.Is("@@IDENTITY")) { sb.Append("last_insert_rowid()"); continue; }
                // Only the number right after TOP becomes a LIMIT. Jet's TOP n PERCENT is
                // therefore not a percentage here, and the PERCENT word stays in the select list.
                // LIMIT also cuts at exactly n rows, whereas Jet's TOP also returns rows tied with
                // the last one in the ORDER BY.
                if (t.Is("TOP") && limit == null && toks[firstWord].Is("SELECT") && PrecededBySelect(toks, i, firstWord))
                {
                    int j = i + 1;
                    while (j < toks.Count && toks[j].Kind == TokKind.Space) j++;
                    if (j < toks.Count && toks[j].Kind == TokKind.Number)
                    {
                        limit = toks[j].Value;
                        i = j;
                        continue;
                    }
                }
                sb.Append(t.Value);
            }
            if (limit != null) sb.Append(" LIMIT ").Append(limit);
            return sb.ToString();
        }

        static bool PrecededBySelect(List<Tok> toks, int i, int firstWord)
        {
            for (int k = i - 1; k >= firstWord; k--)
            {
                if (toks[k].Kind == TokKind.Space) continue;
                if (toks[k].Is("DISTINCT") || toks[k].Is("ALL") || toks[k].Is("DISTINCTROW")) continue;
                return k == firstWord;
            }
            return false;
        }

        // ---- DDL ----

        // Splits the words between the parentheses starting at words[open] at top-level commas.
        static List<List<Tok>> Items(List<Tok> words, int open, out int close)
        {
            var items = new List<List<Tok>>();
            var cur = new List<Tok>();
            int depth = 0;
            int i = open;
            for (; i < words.Count; i++)
            {
                var t = words[i];
                if (t.Kind == TokKind.Symbol && t.Value == "(") { if (depth++ == 0) continue; }
                else if (t.Kind == TokKind.Symbol && t.Value == ")") { if (--depth == 0) break; }
                else if (depth == 1 && t.Kind == TokKind.Symbol && t.Value == ",") { items.Add(cur); cur = new List<Tok>(); continue; }
                cur.Add(t);
            }
            if (cur.Count > 0) items.Add(cur);
            close = i;
            return items;
        }

        // A Jet column definition: name type[(n[,m])] [NOT NULL] [DEFAULT x] [PRIMARY KEY|UNIQUE|CONSTRAINT c ...]
        sealed class ColumnDef
        {
            public string Name;
            public string Type;      // Jet type word
            public string Size;      // "(n)" or "(n,m)" or null
            public bool NotNull;
            public bool PrimaryKey;
            public bool Unique;
            public string Default;
        }

        static ColumnDef ParseColumn(List<Tok> item, int from)
        {
            var c = new ColumnDef { Name = item[from].Name };
            int i = from + 1;
            if (i < item.Count) c.Type = item[i++].Value;
            if (i < item.Count && item[i].Value == "(")
            {
                int j = i;
                while (j < item.Count && item[j].Value != ")") j++;
                var sb = new StringBuilder();
                for (int k = i; k <= j && k < item.Count; k++) sb.Append(item[k].Value);
                c.Size = sb.ToString();
                i = j + 1;
            }
            for (; i < item.Count; i++)
            {
                if (item[i].Is("NOT") && i + 1 < item.Count && item[i + 1].Is("NULL")) { c.NotNull = true; i++; }
                else if (item[i].Is("PRIMARY")) { c.PrimaryKey = true; i++; }
                else if (item[i].Is("UNIQUE")) c.Unique = true;
                else if (item[i].Is("DEFAULT") && i + 1 < item.Count) c.Default = item[++i].Value;
            }
            return c;
        }

        /// <summary>SQLite type for a Jet type name; null when Jet has no such type.</summary>
        internal static string StorageType(string jetType, string size, out bool identity)
        {
            identity = false;
            string t = (jetType ?? "").ToUpperInvariant();
            switch (t)
            {
                // Jet's seed and step in parentheses, as in COUNTER(100, 10), are ignored here, so
                // numbering follows SQLite's AUTOINCREMENT, starting at 1 and going up by 1.
                case "AUTOINCREMENT": case "COUNTER": case "IDENTITY":
                    identity = true; return "INTEGER";
                case "LONG": case "INT": case "INTEGER": case "INTEGER4":
                    return "INTEGER";
                case "BYTE": case "TINYINT": case "INTEGER1":
                    return "TINYINT";
                case "SHORT": case "SMALLINT": case "INTEGER2":
                    return "SMALLINT";
                case "DOUBLE": case "FLOAT": case "FLOAT8": case "NUMBER":
                    return "DOUBLE";
                case "SINGLE": case "REAL": case "FLOAT4": case "IEEESINGLE":
                    return "REAL";
                case "CURRENCY": case "MONEY":
                    return "CURRENCY";
                case "DECIMAL": case "NUMERIC": case "DEC":
                    return "DECIMAL";
                case "BIT": case "YESNO": case "LOGICAL": case "LOGICAL1": case "BOOLEAN":
                    return "BIT";
                case "DATETIME": case "DATE": case "TIME": case "TIMESTAMP":
                    return "DATETIME";
                case "LONGTEXT": case "MEMO": case "NOTE": case "NTEXT": case "LONGCHAR":
                    return "LONGTEXT";
                case "TEXT":
                    // Through the OLE DB provider (ANSI-92 mode) TEXT without a size is a Memo.
                    return size == null ? "LONGTEXT" : "VARCHAR" + size;
                case "VARCHAR": case "CHAR": case "CHARACTER": case "NCHAR": case "NVARCHAR": case "STRING": case "ALPHANUMERIC": case "VARYING":
                    return "VARCHAR" + (size ?? "(255)");
                case "BINARY": case "VARBINARY":
                    return "BINARY" + (size ?? "(255)");
                case "LONGBINARY": case "IMAGE": case "OLEOBJECT": case "GENERAL":
                    return "BLOB";
                case "GUID": case "UNIQUEIDENTIFIER":
                    return "GUID";
            }
            return null;
        }

        // The SQLite column definition for a column of the given SQLite storage type. Text columns
        // compare like Jet (case-insensitive) and refuse text longer than their size; numeric
        // columns refuse text; a Bit column is never Null (a Null becomes No).
        internal static string ColumnSql(string name, string storage, bool identity, bool primaryKey, bool notNull, string dflt)
        {
            string q = Quote(name);
            // An autonumber column always becomes the table's INTEGER PRIMARY KEY here, whereas in
            // Jet it need not be the key. A Jet table with an autonumber and a separate primary
            // key therefore gets two primary keys, and SQLite refuses to create it.
            if (identity) return q + " INTEGER PRIMARY KEY AUTOINCREMENT";
            var sb = new StringBuilder(q).Append(' ').Append(storage);
            string upper = storage.ToUpperInvariant();
            if (upper == "BIT")
            {
                sb.Append(" NOT NULL ON CONFLICT REPLACE DEFAULT 0");
                return sb.ToString();
            }
            if (primaryKey) sb.Append(" PRIMARY KEY");
            if (notNull) sb.Append(" NOT NULL");
            if (dflt != null) sb.Append(" DEFAULT ").Append(dflt);
            if (upper.StartsWith("VARCHAR") || upper == "LONGTEXT")
            {
                // SQLite's NOCASE folds only ASCII letters, so unlike Jet, accented letters such
                // as é and É compare as different here.
                sb.Append(" COLLATE NOCASE");
                int size = TextSize(storage);
                if (size > 0)
                    sb.Append(" CONSTRAINT ").Append(Quote("size:" + name)).Append(" CHECK (length(").Append(q).Append(") <= ").Append(size).Append(')');
            }
            else if (upper == "INTEGER" || upper == "TINYINT" || upper == "SMALLINT" || upper == "DOUBLE" || upper == "REAL" || upper == "CURRENCY" || upper.StartsWith("DECIMAL"))
            {
                sb.Append(" CONSTRAINT ").Append(Quote("type:" + name)).Append(" CHECK (typeof(").Append(q).Append(") IN ('integer', 'real', 'null')");
                if (upper == "TINYINT") sb.Append(" AND ifnull(").Append(q).Append(" BETWEEN 0 AND 255, 1)");
                if (upper == "SMALLINT") sb.Append(" AND ifnull(").Append(q).Append(" BETWEEN -32768 AND 32767, 1)");
                if (upper == "INTEGER") sb.Append(" AND ifnull(").Append(q).Append(" BETWEEN -2147483648 AND 2147483647, 1)");
                sb.Append(')');
            }
            return sb.ToString();
        }

        internal static int TextSize(string storage)
        {
            int open = storage.IndexOf('(');
            if (!storage.ToUpperInvariant().StartsWith("VARCHAR") || open < 0) return 0;
            int n;
            return int.TryParse(storage.Substring(open + 1).TrimEnd(')', ' '), NumberStyles.Integer, CultureInfo.InvariantCulture, out n) ? n : 0;
        }

        static string ColumnSql(ColumnDef c, bool primaryKey)
        {
            bool identity;
            string storage = StorageType(c.Type, c.Size, out identity);
            if (storage == null) throw new OleDbException("Syntax error in field definition.");
            return ColumnSql(c.Name, storage, identity, primaryKey && !identity, c.NotNull, c.Default);
        }

        static string CreateTable(List<Tok> words)
        {
            if (words.Count < 4) throw new OleDbException("Syntax error in CREATE TABLE statement.");
            string table = words[2].Name;
            int close;
            var items = Items(words, 3, out close);
            var columns = new List<ColumnDef>();
            var keys = new List<string>();
            var extra = new List<string>();
            foreach (var item in items)
            {
                int k = 0;
                if (item.Count > 2 && item[0].Is("CONSTRAINT")) k = 2;
                if (item.Count > k && (item[k].Is("PRIMARY") || item[k].Is("UNIQUE")))
                {
                    var names = new List<string>();
                    for (int j = k + 1; j < item.Count; j++)
                        if (item[j].Kind == TokKind.Word || item[j].Kind == TokKind.Bracket || item[j].Kind == TokKind.Quoted)
                            if (!item[j].Is("KEY")) names.Add(item[j].Name);
                    if (item[k].Is("PRIMARY")) keys.AddRange(names);
                    else extra.Add("UNIQUE (" + string.Join(", ", names.ConvertAll(Quote)) + ")");
                    continue;
                }
                var col = ParseColumn(item, 0);
                if (col.PrimaryKey) keys.Add(col.Name);
                columns.Add(col);
            }
            var defs = new List<string>();
            bool keyInColumn = keys.Count == 1;
            foreach (var c in columns)
            {
                bool isKey = keyInColumn && string.Equals(keys[0], c.Name, StringComparison.OrdinalIgnoreCase);
                defs.Add(ColumnSql(c, isKey));
                if (c.Unique) extra.Add("UNIQUE (" + Quote(c.Name) + ")");
            }
            if (keys.Count > 1) extra.Insert(0, "PRIMARY KEY (" + string.Join(", ", keys.ConvertAll(Quote)) + ")");
            defs.AddRange(extra);
            return "CREATE TABLE " + Quote(table) + " (" + string.Join(", ", defs) + ")";
        }

        static List<string> AlterTable(List<Tok> words, SqliteConnection db)
        {
            if (words.Count < 5) throw new OleDbException("Syntax error in ALTER TABLE statement.");
            string table = words[2].Name;
            var result = new List<string>();
            if (words[3].Is("ADD"))
            {
                int from = words[4].Is("COLUMN") ? 5 : 4;
                // ADD [COLUMN] a type, b type, ...: one SQLite ALTER per column.
                var item = new List<Tok>();
                for (int i = from; i <= words.Count; i++)
                {
                    if (i == words.Count || (words[i].Kind == TokKind.Symbol && words[i].Value == "," && !InParens(item)))
                    {
                        if (item.Count == 0) throw new OleDbException("Syntax error in ALTER TABLE statement.");
                        var col = ParseColumn(item, 0);
                        result.Add("ALTER TABLE " + Quote(table) + " ADD COLUMN " + ColumnSql(col, false));
                        item = new List<Tok>();
                    }
                    else item.Add(words[i]);
                }
                return result;
            }
            if (words[3].Is("ALTER"))
            {
                int from = words[4].Is("COLUMN") ? 5 : 4;
                var col = ParseColumn(words, from);
                return Rebuild(table, col, db);
            }
            if (words[3].Is("DROP"))
            {
                int from = words[4].Is("COLUMN") ? 5 : 4;
                result.Add("ALTER TABLE " + Quote(table) + " DROP COLUMN " + Quote(words[from].Name));
                return result;
            }
            throw new OleDbException("Syntax error in ALTER TABLE statement.");
        }

        static bool InParens(List<Tok> item)
        {
            int depth = 0;
            foreach (var t in item) { if (t.Value == "(") depth++; else if (t.Value == ")") depth--; }
            return depth > 0;
        }

        // ALTER COLUMN: SQLite cannot change a column's type, so the table is built anew with the
        // new type and its rows copied over (text is cut to the new size, numbers in text become numbers).
        static List<string> Rebuild(string table, ColumnDef changed, SqliteConnection db)
        {
            bool newIdentity;
            string newStorage = StorageType(changed.Type, changed.Size, out newIdentity);
            if (newStorage == null) throw new OleDbException("Syntax error in field definition.");
            string createSql = null;
            using (var cmd = new SqliteCommand("SELECT name, sql FROM sqlite_master WHERE type = 'table' AND name = @t COLLATE NOCASE", db))
            {
                cmd.Parameters.Add(new SqliteParameter("@t", table));
                using (var r = cmd.ExecuteReader())
                    if (r.Read()) { table = r.GetString(0); createSql = r.GetString(1); }
            }
            if (createSql == null)
                throw new OleDbException("The Microsoft Jet database engine cannot find the input table or query '" + table + "'.  Make sure it exists and that its name is spelled correctly.");
            bool hasAutoIncrement = createSql.IndexOf("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase) >= 0;
            var defs = new List<string>();
            var names = new List<string>();
            var selects = new List<string>();
            bool found = false;
            using (var cmd = new SqliteCommand("PRAGMA table_info(" + Quote(table) + ")", db))
            using (var r = cmd.ExecuteReader())
            {
                while (r.Read())
                {
                    string name = r.GetString(1);
                    string type = r.IsDBNull(2) ? "" : r.GetString(2);
                    bool notNull = Convert.ToInt64(r.GetValue(3)) != 0;
                    string dflt = r.IsDBNull(4) ? null : r.GetValue(4).ToString();
                    bool pk = Convert.ToInt64(r.GetValue(5)) != 0;
                    bool identity = pk && hasAutoIncrement && type.Equals("INTEGER", StringComparison.OrdinalIgnoreCase);
                    names.Add(Quote(name));
                    if (string.Equals(name, changed.Name, StringComparison.OrdinalIgnoreCase))
                    {
                        found = true;
                        defs.Add(ColumnSql(name, newStorage, newIdentity || identity, pk, changed.NotNull, changed.Default));
                        int size = TextSize(newStorage);
                        selects.Add(size > 0 ? "substr(" + Quote(name) + ", 1, " + size + ")" : Quote(name));
                    }
                    else
                    {
                        defs.Add(ColumnSql(name, type, identity, pk, notNull && type.ToUpperInvariant() != "BIT", dflt));
                        selects.Add(Quote(name));
                    }
                }
            }
            if (!found) throw new OleDbException("Invalid field definition '" + changed.Name + "' in definition of index or relationship.");
            string temp = Quote(table + "_jetalter");
            string cols = string.Join(", ", names);
            var list = new List<string>
            {
                "CREATE TABLE " + temp + " (" + string.Join(", ", defs) + ")",
                "INSERT INTO " + temp + " (" + cols + ") SELECT " + string.Join(", ", selects) + " FROM " + Quote(table),
                "DROP TABLE " + Quote(table),
                "ALTER TABLE " + temp + " RENAME TO " + Quote(table),
            };
            if (hasAutoIncrement)
            {
                // Keep the autonumber counter where it was (numbers of deleted rows are not reused).
                string lit = "'" + table.Replace("'", "''") + "'";
                list.Insert(0, "CREATE TEMP TABLE jetalter_seq AS SELECT seq FROM sqlite_sequence WHERE name = " + lit);
                list.Add("UPDATE sqlite_sequence SET seq = max(seq, ifnull((SELECT max(seq) FROM temp.jetalter_seq), 0)) WHERE name = " + lit);
                list.Add("DROP TABLE temp.jetalter_seq");
            }
            return list;
        }
    }
}
