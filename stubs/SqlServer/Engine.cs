// Stand-in for Microsoft SQL Server: runs a parsed T-SQL batch for one session on SQLite and writes the
// results (column metadata from the declared T-SQL types, rows, row counts, errors) as TDS tokens.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn
{
    sealed class Engine
    {
        readonly Session _s;
        readonly Catalog _cat;
        TdsOut _o;
        bool _inProc;
        Dictionary<string, object> _params;

        public Engine(Session s, Catalog cat) { _s = s; _cat = cat; }

        /// <summary>Runs a batch; errors end it with an ERROR token. Returns false on error.</summary>
        public bool Run(string sql, Dictionary<string, object> prms, TdsOut o, bool inProc)
        {
            _o = o; _inProc = inProc; _params = prms ?? new Dictionary<string, object>();
            try
            {
                foreach (var n in Parser.Parse(Lexer.Lex(sql))) Exec(n);
                return true;
            }
            catch (Exception e)
            {
                var (num, msg) = Translate(e);
                Log("error " + num + ": " + msg + "  <- " + OneLine(sql));
                o.Message(true, num, 16, msg);
                // Only error 3234 is followed by message 3013 here. SQL Server ends any failed
                // RESTORE with 3013, including failures 3201 and 3241, and ends a failed BACKUP
                // with its own 3013 message.
                if (num == 3234) o.Message(true, 3013, 16, "RESTORE DATABASE is terminating abnormally.");
                return false;
            }
        }

        public static void Log(string s) { if (Program.Verbose) Console.Error.WriteLine(s); }
        static string OneLine(string s) => s.Replace("\r", " ").Replace("\n", " ");

        (int, string) Translate(Exception e)
        {
            if (e is TdsError t) return (t.Number, t.Message);
            var m = e.Message;
            if (e is SqliteException se)
            {
                m = m.Replace("SQLite Error " + se.SqliteErrorCode + ": ", "").Trim('\'', ' ', '.');
                if (m.StartsWith("no such table: ")) return (208, $"Invalid object name '{m.Substring(15)}'.");
                if (m.StartsWith("no such column: ")) return (207, $"Invalid column name '{m.Substring(16)}'.");
                if (m.StartsWith("UNIQUE constraint failed: "))
                {
                    var tab = m.Substring(26).Split('.')[0];
                    return (2627, $"Violation of PRIMARY KEY constraint '{_cat.Table(tab)?.PkName}'. Cannot insert duplicate key in object 'dbo.{tab}'.");
                }
                if (m.StartsWith("NOT NULL constraint failed: "))
                {
                    var p = m.Substring(28).Split('.');
                    // The table part of this message names a fixed database, while SQL Server
                    // names the database the statement actually ran in.
                    return (515, $"Cannot insert the value NULL into column '{p.Last()}', table 'Ixsator.dbo.{p[0]}'; column does not allow nulls. INSERT fails.");
                }
                if (m.Contains("syntax error")) return (102, "Incorrect syntax: " + m);
                if (se.InnerException is TdsError inner) return (inner.Number, inner.Message);
            }
            return (50000, m);
        }

        void Exec(Node n)
        {
            switch (n)
            {
                case Seq s: foreach (var x in s.Body) Exec(x); break;
                case IfNode i:
                    if (Condition(i.Cond)) { if (i.Then != null) Exec(i.Then); }
                    else if (i.Else != null) Exec(i.Else);
                    break;
                case Stmt st: Statement(st.T); break;
            }
        }

        bool Condition(List<Tok> cond)
        {
            var sql = "SELECT CASE WHEN (" + new Rewriter(_cat, _params).Sql(cond) + ") THEN 1 ELSE 0 END";
            using var k = Command(sql);
            return Convert.ToInt64(k.ExecuteScalar()) == 1;
        }

        SqliteCommand Command(string sql)
        {
            var k = _s.Db.CreateCommand();
            k.CommandText = sql;
            k.CommandTimeout = 15;
            foreach (var p in _params)
                if (sql.Contains(p.Key, StringComparison.OrdinalIgnoreCase)) k.Parameters.AddWithValue(p.Key, p.Value ?? DBNull.Value);
            return k;
        }

        void Done(int status, int curCmd, long rows) => _o.Done(_inProc ? 0xFF : 0xFD, status | TdsOut.More, curCmd, rows);

        void Statement(List<Tok> t)
        {
            string w = t[0].V.ToUpperInvariant();
            Tok At(int i) => i < t.Count ? t[i] : new Tok(K.Op, "");
            switch (w)
            {
                case "SELECT": case "INSERT": case "UPDATE": case "DELETE": case "WITH":
                    if (t.Count > 1 && t[0].Is("SELECT") && t[1].K == K.Var && At(2).IsOp("="))
                        throw new TdsError(50000, "SELECT into variables is not supported by this stand-in.");
                    if (_s.FmtOnly && w != "SELECT") { Done(0, 0, 0); return; }
                    Query(new Rewriter(_cat, _params).Sql(t), w);
                    return;
                case "CREATE":
                    if (At(1).Is("TABLE")) { if (!_s.FmtOnly) _cat.CreateTable(TableFromDdl(t)); Done(0, 0, 0); return; }
                    if (At(1).Is("INDEX") || At(1).Is("UNIQUE") || At(1).Is("CLUSTERED") || At(1).Is("NONCLUSTERED")) { if (!_s.FmtOnly) CreateIndex(t); Done(0, 0, 0); return; }
                    if (At(1).Is("VIEW")) { if (!_s.FmtOnly) _cat.Exec(new Rewriter(_cat, _params).Sql(t)); Done(0, 0, 0); return; }
                    break;
                case "ALTER":
                    // ALTER DATABASE is accepted and does nothing here. SQL Server applies the
                    // requested database settings.
                    if (At(1).Is("DATABASE")) { Done(0, 0, 0); return; }
                    if (At(1).Is("TABLE")) { if (!_s.FmtOnly) AlterTable(t); Done(0, 0, 0); return; }
                    break;
                case "DROP":
                    if (At(1).Is("TABLE"))
                    {
                        int i = 2;
                        bool ifExists = At(2).Is("IF") && At(3).Is("EXISTS");
                        if (ifExists) i = 4;
                        string name = Name(t, ref i);
                        if (!_s.FmtOnly && (!ifExists || _cat.Table(name) != null)) _cat.DropTable(name);
                        Done(0, 0, 0);
                        return;
                    }
                    // IF EXISTS is always added, so dropping an index that does not exist succeeds
                    // silently. SQL Server raises an error unless the statement itself says IF
                    // EXISTS.
                    if (At(1).Is("INDEX")) { int i = 2; if (!_s.FmtOnly) _cat.Exec("DROP INDEX IF EXISTS \"" + Name(t, ref i) + "\""); Done(0, 0, 0); return; }
                    break;
                case "TRUNCATE":
                {
                    int i = 2;
                    if (!_s.FmtOnly) _cat.Truncate(Name(t, ref i));
                    Done(0, 0, 0);
                    return;
                }
                case "SET":
                    if (At(1).K == K.Var) throw new TdsError(50000, "Variables are not supported by this stand-in.");
                    bool on = t.Any(x => x.Is("ON"));
                    if (At(1).Is("FMTONLY")) _s.FmtOnly = on;
                    else if (At(1).Is("NO_BROWSETABLE")) _s.Browse = on;
                    // Every SET option other than FMTONLY and NO_BROWSETABLE is accepted without
                    // effect and sends no DONE token. SQL Server applies these options.
                    return;
                // USE does not switch the database and PRINT sends nothing to the client. SQL
                // Server changes the database context on USE and returns the PRINT text as an
                // informational message.
                case "USE": case "PRINT":
                    return;
                case "BACKUP": Backup(t); Done(0, 0, 0); return;
                case "RESTORE": Restore(t); Done(0, 0, 0); return;
                case "BEGIN": case "COMMIT": case "ROLLBACK":
                    if (w == "BEGIN") _s.Begin(); else if (w == "COMMIT") _s.Commit(); else _s.Rollback();
                    Done(0, 0, 0);
                    return;
                case "EXEC": case "EXECUTE":
                    // Every EXEC fails with 2812, even for system procedures that exist on SQL
                    // Server.
                    throw new TdsError(2812, $"Could not find stored procedure '{(t.Count > 1 ? t[1].V : "")}'.");
                case "DECLARE":
                    throw new TdsError(50000, "DECLARE is not supported by this stand-in.");
            }
            throw new TdsError(156, $"Incorrect syntax near the keyword '{t[0].V}'" + (t.Count > 1 ? $" '{t[1].V}'." : "."));
        }

        // ---- queries ---------------------------------------------------------------------------

        void Query(string sql, string verb)
        {
            Log("sql: " + sql);
            using var k = Command(sql);
            using var r = k.ExecuteReader();
            if (r.FieldCount == 0)
            {
                int cmd = verb == "INSERT" ? 0xC3 : verb == "DELETE" ? 0xC4 : verb == "UPDATE" ? 0xC5 : 0;
                Done(cmd == 0 ? 0 : TdsOut.Count, cmd, Math.Max(0, r.RecordsAffected));
                return;
            }
            var cols = Describe(r);
            var rows = new List<object[]>();
            while (r.Read())
            {
                var v = new object[r.FieldCount];
                r.GetValues(v);
                rows.Add(v);
            }
            for (int i = 0; i < cols.Count; i++) if (cols[i].Type == null) cols[i].Type = Infer(rows, i);
            _o.ColMetadata(cols);
            if (_s.Browse)
            {
                var tables = cols.Where(c => !c.Expression).Select(c => c.BaseTable).Distinct(StringComparer.OrdinalIgnoreCase).ToList();
                _o.TabName(tables);
                _o.ColInfo(cols, tables);
            }
            if (!_s.FmtOnly) foreach (var row in rows) _o.Row(cols, row);
            Done(TdsOut.Count, 0xC1, _s.FmtOnly ? 0 : rows.Count);
        }

        List<Col> Describe(SqliteDataReader r)
        {
            var schema = r.GetSchemaTable();
            var cols = new List<Col>();
            for (int i = 0; i < r.FieldCount; i++)
            {
                var row = schema.Rows[i];
                var c = new Col { Name = r.GetName(i) };
                string bt = row["BaseTableName"] as string, bc = row["BaseColumnName"] as string;
                var td = _cat.Table(bt);
                var cd = td?.Col(bc);
                if (cd != null)
                {
                    c.Type = cd.Type; c.Nullable = cd.Nullable; c.Identity = cd.Identity; c.Key = cd.PkOrd > 0;
                    c.BaseTable = td.Name; c.BaseColumn = cd.Name; c.Expression = false;
                }
                else if (!string.IsNullOrEmpty(bt) && row["DataTypeName"] is string dt && dt.Length > 0)
                    c.Type = Catalog.ParseType(dt);
                // an expression without alias has no name, as on SQL Server
                if (c.Expression && string.IsNullOrEmpty(bt) && (c.Name.IndexOfAny("()*+-/'| ".ToCharArray()) >= 0 || c.Name.Length > 0 && char.IsDigit(c.Name[0])))
                    c.Name = "";
                cols.Add(c);
            }
            return cols;
        }

        static SqlType Infer(List<object[]> rows, int i)
        {
            bool any = false, allLong = true, allNum = true, allDate = true, allBlob = true, fitsInt = true;
            int maxLen = 1;
            foreach (var row in rows)
            {
                var v = row[i];
                if (v == null || v is DBNull) continue;
                any = true;
                if (v is not long) allLong = false; else if ((long)v > int.MaxValue || (long)v < int.MinValue) fitsInt = false;
                if (v is not long && v is not double) allNum = false;
                if (v is not byte[]) allBlob = false;
                if (v is not string s || s.Length != 23 || s[4] != '-' || s[13] != ':' || Values.ParseDate(s) == null) allDate = false;
                if (v is string str) maxLen = Math.Max(maxLen, str.Length);
            }
            // A column with no catalog type is typed from the values it returned, and becomes int
            // when no rows come back or every value is null. SQL Server types an expression from
            // the query itself, whatever the data.
            if (!any) return new SqlType { Name = "int" };
            if (allLong) return new SqlType { Name = fitsInt ? "int" : "bigint" };
            if (allNum) return new SqlType { Name = "float" };
            if (allDate) return new SqlType { Name = "datetime" };
            if (allBlob) return new SqlType { Name = "varbinary", Len = -1 };
            return new SqlType { Name = "nvarchar", Len = maxLen <= 4000 ? 4000 : -1 };
        }

        // ---- DDL ---------------------------------------------------------------------------------

        static string Name(List<Tok> t, ref int i)
        {
            string n = t[i++].V;
            while (i + 1 < t.Count && t[i].IsOp(".") && t[i + 1].IsName) { n = t[i + 1].V; i += 2; }
            return n;
        }

        static List<List<Tok>> Items(List<Tok> t, int open)
        {
            int close = Rewriter.Match(t, open);
            var r = new List<List<Tok>> { new() };
            int d = 0;
            for (int i = open + 1; i < close; i++)
            {
                if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
                if (d == 0 && t[i].IsOp(",")) { r.Add(new()); continue; }
                r[^1].Add(t[i]);
            }
            return r;
        }

        TableDef TableFromDdl(List<Tok> t)
        {
            int i = 2;
            var td = new TableDef { Name = Name(t, ref i) };
            if (i >= t.Count || !t[i].IsOp("(")) throw new TdsError(102, $"Incorrect syntax near '{td.Name}'.");
            foreach (var item in Items(t, i))
            {
                if (item.Count == 0) continue;
                if (!KeyConstraint(td, item)) td.Cols.Add(Column(item, out bool pk));
                if (td.Cols.Count > 0 && td.Cols[^1].PkOrd == -1) { td.Cols[^1].PkOrd = 1; td.Cols[^1].Nullable = false; }
            }
            return td;
        }

        /// <summary>[CONSTRAINT n] PRIMARY KEY [CLUSTERED] (cols) / UNIQUE / FOREIGN KEY / CHECK as a table item.</summary>
        static bool KeyConstraint(TableDef td, List<Tok> item)
        {
            int i = 0;
            string name = null;
            if (item[0].Is("CONSTRAINT")) { name = item[1].V; i = 2; }
            if (i >= item.Count) return false;
            if (item[i].Is("PRIMARY"))
            {
                int open = item.FindIndex(i, x => x.IsOp("("));
                var cols = Items(item, open).Select(x => x[0].V).ToList();
                td.PkName = name;
                for (int k = 0; k < cols.Count; k++)
                {
                    var c = td.Col(cols[k]) ?? throw new TdsError(1911, $"Column name '{cols[k]}' does not exist in the target table or view.");
                    c.PkOrd = k + 1; c.Nullable = false;
                }
                return true;
            }
            // UNIQUE, FOREIGN KEY and CHECK table constraints are accepted but never created, so
            // nothing enforces them. SQL Server enforces all three.
            return item[i].Is("UNIQUE") || item[i].Is("FOREIGN") || item[i].Is("CHECK") || item[0].Is("CONSTRAINT");
        }

        ColDef Column(List<Tok> t, out bool pk)
        {
            pk = false;
            var c = new ColDef { Name = t[0].V };
            int i = 1;
            if (i >= t.Count) throw new TdsError(173, $"The definition for column '{c.Name}' must include a data type.");
            string type = t[i++].V;
            if (i < t.Count && t[i].IsOp("(")) { int e = Rewriter.Match(t, i); type += string.Concat(t.GetRange(i, e - i + 1).Select(x => x.V)); i = e + 1; }
            c.Type = Catalog.ParseType(type);
            while (i < t.Count)
            {
                var k = t[i];
                if (k.Is("IDENTITY")) { c.Identity = true; i++; if (i < t.Count && t[i].IsOp("(")) i = Rewriter.Match(t, i) + 1; continue; }
                if (k.Is("NOT") && i + 1 < t.Count && t[i + 1].Is("NULL")) { c.Nullable = false; i += 2; continue; }
                if (k.Is("NULL")) { i++; continue; }
                if (k.Is("PRIMARY")) { pk = true; c.PkOrd = -1; i += 2; continue; }
                if (k.Is("CONSTRAINT") || k.Is("COLLATE")) { i += 2; continue; }
                if (k.Is("DEFAULT"))
                {
                    i++;
                    int st = i;
                    if (i < t.Count && t[i].IsOp("(")) i = Rewriter.Match(t, i) + 1;
                    else { if (t[i].IsOp("-")) i++; i++; }
                    c.Default = new Rewriter(_cat, null).Sql(t.GetRange(st, i - st));
                    continue;
                }
                if (k.IsOp("(")) { i = Rewriter.Match(t, i) + 1; continue; }
                // Column-level UNIQUE, CHECK and REFERENCES clauses are skipped and not enforced,
                // unlike on SQL Server.
                i++; // CLUSTERED, UNIQUE, ROWGUIDCOL, SPARSE, CHECK, REFERENCES t, ...
            }
            return c;
        }

        void AlterTable(List<Tok> t)
        {
            int i = 2;
            string name = Name(t, ref i);
            var td = _cat.Table(name) ?? throw new TdsError(4902, $"Cannot find the object \"{name}\" because it does not exist or you do not have permissions.");
            if (i >= t.Count) throw new TdsError(102, $"Incorrect syntax near '{name}'.");
            var verb = t[i++];
            var rest = t.GetRange(i, t.Count - i);
            if (verb.Is("ADD"))
            {
                var tmp = new TableDef { Name = td.Name, Cols = td.Cols.Select(c => new ColDef { Name = c.Name, Type = c.Type }).ToList() };
                if (rest.Count > 0 && (rest[0].Is("CONSTRAINT") || rest[0].Is("PRIMARY")) && KeyConstraint(tmp, rest))
                {
                    if (rest.Any(x => x.Is("PRIMARY")))
                        _cat.SetPrimaryKey(td, tmp.PkName, tmp.Cols.Where(c => c.PkOrd > 0).OrderBy(c => c.PkOrd).Select(c => c.Name).ToList());
                    return;
                }
                if (rest.Count > 0 && rest[0].Is("COLUMN")) rest.RemoveAt(0);
                var items = new List<List<Tok>> { new() };
                int d = 0;
                foreach (var k in rest)
                {
                    if (k.IsOp("(")) d++; else if (k.IsOp(")")) d--;
                    if (d == 0 && k.IsOp(",")) { items.Add(new()); continue; }
                    items[^1].Add(k);
                }
                foreach (var item in items.Where(x => x.Count > 0))
                {
                    var c = Column(item, out _);
                    if (c.PkOrd == -1) c.PkOrd = 0;
                    _cat.AddColumn(_cat.Table(name), c);
                }
                return;
            }
            if (verb.Is("ALTER") && rest.Count > 0 && rest[0].Is("COLUMN"))
            {
                _cat.AlterColumn(td, Column(rest.GetRange(1, rest.Count - 1), out _));
                return;
            }
            if (verb.Is("DROP") && rest.Count > 1 && rest[0].Is("CONSTRAINT"))
            {
                _cat.SetPrimaryKey(td, rest[1].V, null);
                return;
            }
            if (verb.Is("DROP") && rest.Count > 1 && rest[0].Is("COLUMN"))
            {
                foreach (var c in rest.Skip(1).Where(x => x.IsName)) _cat.DropColumn(_cat.Table(name), c.V);
                return;
            }
            throw new TdsError(102, $"Incorrect syntax near '{verb.V}'.");
        }

        void CreateIndex(List<Tok> t)
        {
            bool unique = t.Any(x => x.Is("UNIQUE"));
            int at = t.FindIndex(x => x.Is("INDEX"));
            string idx = t[at + 1].V;
            int on = t.FindIndex(x => x.Is("ON"));
            int i = on + 1;
            string table = Name(t, ref i);
            var cols = Items(t, i).Select(x => "\"" + x[0].V + "\"");
            _cat.Exec($"CREATE {(unique ? "UNIQUE " : "")}INDEX IF NOT EXISTS \"{idx}\" ON \"{table}\" ({string.Join(", ", cols)})");
        }

        // ---- BACKUP / RESTORE as copies of the SQLite file -----------------------------------------

        static string DiskPath(List<Tok> t)
        {
            int i = t.FindIndex(x => x.Is("DISK"));
            if (i < 0 || i + 2 >= t.Count || t[i + 2].K != K.Str) throw new TdsError(102, "Incorrect syntax near 'DISK'.");
            return Path.DirectorySeparatorChar == '/' ? t[i + 2].V.Replace('\\', '/') : t[i + 2].V;
        }

        void Backup(List<Tok> t)
        {
            if (!t[1].Is("DATABASE")) throw new TdsError(102, $"Incorrect syntax near '{t[1].V}'.");
            if (_s.InTransaction) throw new TdsError(3021, "Cannot perform a backup or restore operation within a transaction.");
            string file = DiskPath(t);
            try
            {
                // An existing backup file is replaced. SQL Server by default appends the new
                // backup set to the existing media.
                if (File.Exists(file)) File.Delete(file);
                using var dst = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, Pooling = false }.ToString());
                dst.Open();
                _s.Db.BackupDatabase(dst);
            }
            catch (Exception e) when (e is IOException or UnauthorizedAccessException or SqliteException)
            {
                throw new TdsError(3201, $"Cannot open backup device '{file}'. Operating system error: {e.Message}");
            }
            // This message carries no page count, while SQL Server reports the number of pages
            // processed.
            _o.Message(false, 4035, 0, $"Processed pages for database '{_s.Database}', file '{Catalog.LogicalData}'.");
            _o.Message(false, 3014, 0, "BACKUP DATABASE successfully processed.");
        }

        void Restore(List<Tok> t)
        {
            if (!t[1].Is("DATABASE")) throw new TdsError(102, $"Incorrect syntax near '{t[1].V}'.");
            if (_s.InTransaction) throw new TdsError(3021, "Cannot perform a backup or restore operation within a transaction.");
            string file = DiskPath(t);
            // The database name after RESTORE DATABASE is never read, and the backup always
            // overwrites this session's database. SQL Server restores the database that is named.
            for (int i = 0; i < t.Count - 1; i++)
                if (t[i].Is("MOVE") && t[i + 1].K == K.Str && !t[i + 1].V.Equals(Catalog.LogicalData, StringComparison.OrdinalIgnoreCase) && !t[i + 1].V.Equals(Catalog.LogicalLog, StringComparison.OrdinalIgnoreCase))
                    throw new TdsError(3234, $"Logical file '{t[i + 1].V}' is not part of database '{_s.Database}'. Use RESTORE FILELISTONLY to list the logical file names.");
            if (!File.Exists(file)) throw new TdsError(3201, $"Cannot open backup device '{file}'. Operating system error 2(The system cannot find the file specified.).");
            try
            {
                using var src = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, Mode = SqliteOpenMode.ReadOnly, Pooling = false }.ToString());
                src.Open();
                Functions.Register(src);
                using (var k = src.CreateCommand()) { k.CommandText = "SELECT count(*) FROM __tsql_tables"; k.ExecuteScalar(); }
                src.BackupDatabase(_s.Db);
            }
            catch (SqliteException e)
            {
                throw new TdsError(3241, $"The media family on device '{file}' is incorrectly formed. SQL Server cannot process this media family. ({e.Message})");
            }
            _cat.Init();
            _cat.Reload();
            _o.Message(false, 3014, 0, "RESTORE DATABASE successfully processed.");
        }
    }
}
