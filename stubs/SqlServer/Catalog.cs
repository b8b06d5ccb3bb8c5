// Stand-in for Microsoft SQL Server: the schema side of the SQLite file. SQLite keeps no T-SQL column
// types, so the declared types, identities and primary keys live in two side tables (__tsql_tables,
// __tsql_columns); INFORMATION_SCHEMA and sys views are built over them, and CREATE/ALTER/DROP TABLE
// keep them and the SQLite tables in step. Also the T-SQL functions SQLite lacks.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn
{
    sealed class ColDef
    {
        public string Name, Default;
        public SqlType Type;
        public bool Nullable = true, Identity;
        public int PkOrd;
    }

    sealed class TableDef
    {
        public string Name, PkName;
        public long ObjectId;
        public List<ColDef> Cols = new();
        public ColDef Col(string n) => Cols.FirstOrDefault(c => string.Equals(c.Name, n, StringComparison.OrdinalIgnoreCase));
        public bool RowidIdentity => Cols.Count(c => c.PkOrd > 0) == 1 && Cols.Any(c => c.PkOrd > 0 && c.Identity && c.Type.Name is "int" or "bigint" or "smallint" or "tinyint");
    }

    sealed class Catalog
    {
        public const string LogicalData = "IXSATOR_BASIC", LogicalLog = "IXSATOR_BASIC_LOG";
        static readonly object Gate = new();
        static Dictionary<string, TableDef> _tables = new(StringComparer.OrdinalIgnoreCase);
        static Dictionary<string, List<SqlType>> _byColumn = new(StringComparer.OrdinalIgnoreCase);
        readonly SqliteConnection _c;

        public Catalog(SqliteConnection c) { _c = c; }

        const string SideTables =
            "CREATE TABLE IF NOT EXISTS __tsql_tables(object_id INTEGER PRIMARY KEY AUTOINCREMENT, name nvarchar(128) COLLATE TSQL_CI UNIQUE, pk_name nvarchar(128));" +
            "CREATE TABLE IF NOT EXISTS __tsql_columns(tbl nvarchar(128) COLLATE TSQL_CI, name nvarchar(128) COLLATE TSQL_CI, ord int, type nvarchar(128), len int, prec tinyint, scale int, " +
            "nullable bit, is_identity bit, pk_ord int, dflt nvarchar(4000), PRIMARY KEY(tbl, name));";

        /// <summary>
        /// The views list only tables recorded in __tsql_tables, under one fixed catalog and schema
        /// dbo, and sys_databases holds a single row. sys_columns gives max_length as the declared
        /// length, so nvarchar(50) shows 50, while SQL Server's sys.columns counts bytes and shows
        /// 100. sys_indexes holds only primary keys, while SQL Server also lists heaps and every
        /// other index.
        /// </summary>
        const string Views =
            "CREATE TEMP VIEW IF NOT EXISTS INFORMATION_SCHEMA_TABLES AS SELECT 'Ixsator' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, 'BASE TABLE' AS TABLE_TYPE FROM __tsql_tables;" +
            "CREATE TEMP VIEW IF NOT EXISTS INFORMATION_SCHEMA_COLUMNS AS SELECT 'Ixsator' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, c.tbl AS TABLE_NAME, c.name AS COLUMN_NAME, " +
            "c.ord AS ORDINAL_POSITION, c.dflt AS COLUMN_DEFAULT, CASE WHEN c.nullable THEN 'YES' ELSE 'NO' END AS IS_NULLABLE, c.type AS DATA_TYPE, " +
            "CASE WHEN c.type IN ('char','varchar','nchar','nvarchar','binary','varbinary') THEN c.len WHEN c.type IN ('text','image') THEN 2147483647 WHEN c.type = 'ntext' THEN 1073741823 END AS CHARACTER_MAXIMUM_LENGTH, " +
            "CASE WHEN c.type IN ('char','varchar','text') THEN c.len WHEN c.type IN ('nchar','nvarchar') THEN CASE WHEN c.len < 0 THEN -1 ELSE c.len * 2 END END AS CHARACTER_OCTET_LENGTH, " +
            "CASE c.type WHEN 'int' THEN 10 WHEN 'bigint' THEN 19 WHEN 'smallint' THEN 5 WHEN 'tinyint' THEN 3 WHEN 'money' THEN 19 WHEN 'float' THEN 53 WHEN 'real' THEN 24 WHEN 'decimal' THEN c.prec WHEN 'numeric' THEN c.prec END AS NUMERIC_PRECISION, " +
            "CASE WHEN c.type IN ('int','bigint','smallint','tinyint') THEN 0 WHEN c.type = 'money' THEN 4 WHEN c.type IN ('decimal','numeric') THEN c.scale END AS NUMERIC_SCALE " +
            "FROM __tsql_columns c;" +
            "CREATE TEMP VIEW IF NOT EXISTS INFORMATION_SCHEMA_TABLE_CONSTRAINTS AS SELECT 'Ixsator' AS CONSTRAINT_CATALOG, 'dbo' AS CONSTRAINT_SCHEMA, pk_name AS CONSTRAINT_NAME, " +
            "'Ixsator' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, 'PRIMARY KEY' AS CONSTRAINT_TYPE FROM __tsql_tables WHERE pk_name IS NOT NULL;" +
            "CREATE TEMP VIEW IF NOT EXISTS INFORMATION_SCHEMA_KEY_COLUMN_USAGE AS SELECT t.pk_name AS CONSTRAINT_NAME, 'dbo' AS TABLE_SCHEMA, c.tbl AS TABLE_NAME, c.name AS COLUMN_NAME, c.pk_ord AS ORDINAL_POSITION " +
            "FROM __tsql_columns c JOIN __tsql_tables t ON t.name = c.tbl WHERE c.pk_ord > 0;" +
            "CREATE TEMP VIEW IF NOT EXISTS sys_tables AS SELECT name, object_id, 'U' AS type, 'USER_TABLE' AS type_desc, 1 AS schema_id FROM __tsql_tables;" +
            "CREATE TEMP VIEW IF NOT EXISTS sys_objects AS SELECT name, object_id, 'U' AS type, 'USER_TABLE' AS type_desc, 1 AS schema_id FROM __tsql_tables;" +
            "CREATE TEMP VIEW IF NOT EXISTS sys_columns AS SELECT t.object_id, c.ord AS column_id, c.name, c.is_identity, c.nullable AS is_nullable, c.len AS max_length " +
            "FROM __tsql_columns c JOIN __tsql_tables t ON t.name = c.tbl;" +
            "CREATE TEMP VIEW IF NOT EXISTS sys_indexes AS SELECT object_id, 1 AS index_id, pk_name AS name, 1 AS is_primary_key, 1 AS is_unique, 'CLUSTERED' AS type_desc FROM __tsql_tables WHERE pk_name IS NOT NULL;" +
            "CREATE TEMP VIEW IF NOT EXISTS sys_index_columns AS SELECT t.object_id, 1 AS index_id, c.ord AS column_id, c.pk_ord AS key_ordinal " +
            "FROM __tsql_columns c JOIN __tsql_tables t ON t.name = c.tbl WHERE c.pk_ord > 0;" +
            "CREATE TEMP VIEW IF NOT EXISTS sys_databases AS SELECT 'Ixsator' AS name, 5 AS database_id;";

        /// <summary>Prepares a freshly opened connection: pragmas, side tables, views, functions.</summary>
        public void Init()
        {
            Functions.Register(_c);
            Exec("PRAGMA busy_timeout = 10000; PRAGMA journal_mode = WAL;");
            Exec(SideTables);
            Exec(Views);
            if (_tables.Count == 0) Reload();
        }

        public void Exec(string sql)
        {
            using var k = _c.CreateCommand();
            k.CommandText = sql;
            k.ExecuteNonQuery();
        }

        object Scalar(string sql, params (string, object)[] ps)
        {
            using var k = _c.CreateCommand();
            k.CommandText = sql;
            foreach (var (n, v) in ps) k.Parameters.AddWithValue(n, v ?? DBNull.Value);
            return k.ExecuteScalar();
        }

        /// <summary>Reads the side tables into the shared in-memory model.</summary>
        public void Reload()
        {
            var t = new Dictionary<string, TableDef>(StringComparer.OrdinalIgnoreCase);
            using (var k = _c.CreateCommand())
            {
                k.CommandText = "SELECT object_id, name, pk_name FROM __tsql_tables";
                using var r = k.ExecuteReader();
                while (r.Read()) t[r.GetString(1)] = new TableDef { ObjectId = r.GetInt64(0), Name = r.GetString(1), PkName = r.IsDBNull(2) ? null : r.GetString(2) };
            }
            using (var k = _c.CreateCommand())
            {
                k.CommandText = "SELECT tbl, name, type, len, prec, scale, nullable, is_identity, pk_ord, dflt FROM __tsql_columns ORDER BY tbl, ord";
                using var r = k.ExecuteReader();
                while (r.Read())
                    if (t.TryGetValue(r.GetString(0), out var td))
                        td.Cols.Add(new ColDef
                        {
                            Name = r.GetString(1),
                            Type = new SqlType { Name = r.GetString(2), Len = r.GetInt32(3), Prec = r.GetInt32(4), Scale = r.GetInt32(5) },
                            Nullable = r.GetInt64(6) != 0, Identity = r.GetInt64(7) != 0, PkOrd = r.GetInt32(8),
                            Default = r.IsDBNull(9) ? null : r.GetString(9)
                        });
            }
            var by = new Dictionary<string, List<SqlType>>(StringComparer.OrdinalIgnoreCase);
            foreach (var td in t.Values)
                foreach (var c in td.Cols)
                {
                    if (!by.TryGetValue(c.Name, out var l)) by[c.Name] = l = new List<SqlType>();
                    l.Add(c.Type);
                }
            lock (Gate) { _tables = t; _byColumn = by; }
        }

        public TableDef Table(string name) { lock (Gate) return _tables.TryGetValue(name ?? "", out var t) ? t : null; }

        public bool ColumnIs(string col, Func<SqlType, bool> test)
        {
            lock (Gate) return _byColumn.TryGetValue(col, out var l) && l.Any(test);
        }

        // ---- type names ----------------------------------------------------------------------

        public static SqlType ParseType(string s)
        {
            var t = new SqlType();
            s = s.Replace("[", "").Replace("]", "").Trim();
            int p = s.IndexOf('(');
            t.Name = (p < 0 ? s : s.Substring(0, p)).Trim().ToLowerInvariant();
            if (t.Name == "sysname") { t.Name = "nvarchar"; t.Len = 128; }
            if (t.Name is "integer") t.Name = "int";
            if (t.Name is "double") t.Name = "float";
            string[] a = p < 0 ? new string[0] : s.Substring(p + 1).TrimEnd(')', ' ').Split(',');
            if (t.IsChar || t.IsBinary)
                t.Len = t.Name is "text" or "ntext" or "image" || t.Name == "xml" ? -1
                    : a.Length == 0 ? 1 : a[0].Trim().Equals("max", StringComparison.OrdinalIgnoreCase) ? -1 : int.Parse(a[0]);
            else if (t.Name is "decimal" or "numeric")
            {
                t.Prec = a.Length > 0 ? int.Parse(a[0]) : 18;
                t.Scale = a.Length > 1 ? int.Parse(a[1]) : 0;
            }
            else if (t.Name is "float" && a.Length > 0 && int.Parse(a[0]) <= 24) t.Name = "real";
            return t;
        }

        static string Affinity(SqlType t) =>
            t.IsChar ? "TEXT" : t.Name is "int" or "bigint" or "smallint" or "tinyint" or "bit" ? "INTEGER"
            : t.Name is "float" or "real" ? "REAL" : t.IsBinary || t.IsRowVersion ? "BLOB" : "NUMERIC";

        // ---- DDL -----------------------------------------------------------------------------

        static string Q(string n) => "\"" + n.Replace("\"", "\"\"") + "\"";

        string TableSql(TableDef t, string name)
        {
            var parts = new List<string>();
            bool rowid = t.RowidIdentity;
            foreach (var c in t.Cols)
            {
                if (rowid && c.PkOrd > 0) { parts.Add(Q(c.Name) + " INTEGER PRIMARY KEY AUTOINCREMENT"); continue; }
                // Only the type name is declared, without length, precision or scale. SQLite
                // therefore stores a string of any length in an nvarchar(10) column, where SQL
                // Server rejects the insert with a truncation error.
                var s = new StringBuilder(Q(c.Name) + " " + c.Type.Name);
                if (c.Type.IsChar) s.Append(" COLLATE TSQL_CI");
                if (!c.Nullable && !(c.Identity && !rowid)) s.Append(" NOT NULL");
                if (c.Type.IsRowVersion) s.Append(" DEFAULT (randomblob(8))");
                else if (c.Default != null) s.Append(" DEFAULT (" + c.Default + ")");
                parts.Add(s.ToString());
            }
            if (!rowid && t.Cols.Any(c => c.PkOrd > 0))
                parts.Add("PRIMARY KEY (" + string.Join(", ", t.Cols.Where(c => c.PkOrd > 0).OrderBy(c => c.PkOrd).Select(c => Q(c.Name))) + ")");
            return "CREATE TABLE " + Q(name) + " (" + string.Join(", ", parts) + ")";
        }

        // Datetime and bit values are normalised after each write, a rowversion renewed on update,
        // an identity that is not the rowid filled in.
        void Triggers(TableDef t)
        {
            foreach (var s in new[] { "i", "u", "id" }) Exec($"DROP TRIGGER IF EXISTS {Q("__n_" + t.Name + "_" + s)}");
            var norm = t.Cols.Where(c => c.Type.IsDate || c.Type.Name == "bit")
                .Select(c => $"{Q(c.Name)} = {(c.Type.IsDate ? "tsql_dt" : "tsql_bit")}({Q(c.Name)})").ToList();
            if (norm.Count > 0)
                Exec($"CREATE TRIGGER {Q("__n_" + t.Name + "_i")} AFTER INSERT ON {Q(t.Name)} BEGIN UPDATE {Q(t.Name)} SET {string.Join(", ", norm)} WHERE rowid = NEW.rowid; END");
            var upd = norm.Concat(t.Cols.Where(c => c.Type.IsRowVersion).Select(c => $"{Q(c.Name)} = randomblob(8)")).ToList();
            if (upd.Count > 0)
                Exec($"CREATE TRIGGER {Q("__n_" + t.Name + "_u")} AFTER UPDATE ON {Q(t.Name)} BEGIN UPDATE {Q(t.Name)} SET {string.Join(", ", upd)} WHERE rowid = NEW.rowid; END");
            var id = t.Cols.FirstOrDefault(c => c.Identity);
            // A missing identity becomes the current maximum plus one. After the rows holding the
            // highest values are deleted, those values are given out again, whereas SQL Server's
            // identity keeps counting from the last value it issued and honours a seed and
            // increment.
            if (id != null && !t.RowidIdentity)
                Exec($"CREATE TRIGGER {Q("__n_" + t.Name + "_id")} AFTER INSERT ON {Q(t.Name)} WHEN NEW.{Q(id.Name)} IS NULL BEGIN " +
                     $"UPDATE {Q(t.Name)} SET {Q(id.Name)} = (SELECT ifnull(max({Q(id.Name)}), 0) + 1 FROM {Q(t.Name)}) WHERE rowid = NEW.rowid; END");
        }

        void SaveColumns(TableDef t)
        {
            Exec($"DELETE FROM __tsql_columns WHERE tbl = '{t.Name.Replace("'", "''")}'");
            int ord = 1;
            foreach (var c in t.Cols)
                using (var k = _c.CreateCommand())
                {
                    k.CommandText = "INSERT INTO __tsql_columns VALUES (@t, @n, @o, @ty, @l, @p, @s, @nu, @i, @pk, @d)";
                    k.Parameters.AddWithValue("@t", t.Name); k.Parameters.AddWithValue("@n", c.Name); k.Parameters.AddWithValue("@o", ord++);
                    k.Parameters.AddWithValue("@ty", c.Type.Name); k.Parameters.AddWithValue("@l", c.Type.Len); k.Parameters.AddWithValue("@p", c.Type.Prec);
                    k.Parameters.AddWithValue("@s", c.Type.Scale); k.Parameters.AddWithValue("@nu", c.Nullable ? 1 : 0); k.Parameters.AddWithValue("@i", c.Identity ? 1 : 0);
                    k.Parameters.AddWithValue("@pk", c.PkOrd); k.Parameters.AddWithValue("@d", (object)c.Default ?? DBNull.Value);
                    k.ExecuteNonQuery();
                }
            using (var k = _c.CreateCommand())
            {
                k.CommandText = "UPDATE __tsql_tables SET pk_name = @p WHERE name = @n";
                k.Parameters.AddWithValue("@p", (object)t.PkName ?? DBNull.Value); k.Parameters.AddWithValue("@n", t.Name);
                k.ExecuteNonQuery();
            }
        }

        public void CreateTable(TableDef t)
        {
            if (Table(t.Name) != null || Scalar("SELECT count(*) FROM sqlite_master WHERE name = @n COLLATE TSQL_CI", ("@n", t.Name)) is long n && n > 0)
                throw new TdsError(2714, $"There is already an object named '{t.Name}' in the database.");
            if (t.Cols.Any(c => c.PkOrd > 0) && t.PkName == null) t.PkName = "PK__" + t.Name + "__" + Guid.NewGuid().ToString("N").Substring(0, 16).ToUpperInvariant();
            Exec(TableSql(t, t.Name));
            Scalar("INSERT INTO __tsql_tables(name) VALUES (@n)", ("@n", t.Name));
            SaveColumns(t);
            Triggers(t);
            Reload();
        }

        /// <summary>Copies a table into a new one built from the changed definition.</summary>
        public void Rebuild(TableDef t, IEnumerable<string> oldCols)
        {
            string tmp = "__rebuild_" + t.Name;
            Exec($"DROP TABLE IF EXISTS {Q(tmp)}");
            Exec(TableSql(t, tmp));
            var common = t.Cols.Select(c => c.Name).Where(c => oldCols.Contains(c, StringComparer.OrdinalIgnoreCase)).Select(Q).ToList();
            Exec($"INSERT INTO {Q(tmp)} ({string.Join(", ", common)}) SELECT {string.Join(", ", common)} FROM {Q(t.Name)}");
            Exec($"DROP TABLE {Q(t.Name)}");
            Exec($"ALTER TABLE {Q(tmp)} RENAME TO {Q(t.Name)}");
            SaveColumns(t);
            Triggers(t);
            Reload();
        }

        public void AddColumn(TableDef t, ColDef c)
        {
            if (t.Col(c.Name) != null)
                throw new TdsError(2705, $"Column names in each table must be unique. Column name '{c.Name}' in table '{t.Name}' is specified more than once.");
            var old = t.Cols.Select(x => x.Name).ToList();
            t.Cols.Add(c);
            bool simple = c.Nullable && !c.Identity && c.PkOrd == 0 && !c.Type.IsRowVersion && (c.Default == null || IsConstant(c.Default));
            if (!simple) { Rebuild(t, old); return; }
            Exec($"ALTER TABLE {Q(t.Name)} ADD COLUMN {Q(c.Name)} {c.Type.Name}{(c.Type.IsChar ? " COLLATE TSQL_CI" : "")}{(c.Default != null ? " DEFAULT " + c.Default : "")}");
            SaveColumns(t);
            Triggers(t);
            Reload();
        }

        static bool IsConstant(string d) => !d.Contains('(') || d.Trim('(', ')', ' ').All(ch => char.IsDigit(ch) || ch is '.' or '-');

        public void AlterColumn(TableDef t, ColDef c)
        {
            var old = t.Col(c.Name) ?? throw new TdsError(4924, $"ALTER TABLE ALTER COLUMN failed because column '{c.Name}' does not exist in table '{t.Name}'.");
            bool rebuild = Affinity(old.Type) != Affinity(c.Type) || old.Type.IsDate != c.Type.IsDate || (old.Type.Name == "bit") != (c.Type.Name == "bit");
            old.Type = c.Type;
            old.Nullable = c.Nullable;
            // Without a rebuild only the side tables change, and the SQLite column keeps its old
            // constraint. Making a column NOT NULL then neither checks existing nulls nor blocks
            // new ones, and shortening a varchar truncates nothing. SQL Server refuses both
            // changes when the data does not fit.
            if (rebuild) Rebuild(t, t.Cols.Select(x => x.Name).ToList());
            else { SaveColumns(t); Reload(); }
        }

        public void DropColumn(TableDef t, string name)
        {
            var c = t.Col(name) ?? throw new TdsError(4924, $"ALTER TABLE DROP COLUMN failed because column '{name}' does not exist in table '{t.Name}'.");
            var old = t.Cols.Select(x => x.Name).ToList();
            t.Cols.Remove(c);
            Rebuild(t, old);
        }

        public void SetPrimaryKey(TableDef t, string name, List<string> cols)
        {
            if (cols == null)
            {
                if (t.PkName == null || !string.Equals(t.PkName, name, StringComparison.OrdinalIgnoreCase))
                    throw new TdsError(3728, $"'{name}' is not a constraint.");
                t.PkName = null;
                foreach (var c in t.Cols) c.PkOrd = 0;
            }
            else
            {
                if (t.Cols.Any(c => c.PkOrd > 0)) throw new TdsError(1779, $"Table '{t.Name}' already has a primary key defined on it.");
                t.PkName = name ?? "PK__" + t.Name + "__" + Guid.NewGuid().ToString("N").Substring(0, 16).ToUpperInvariant();
                for (int i = 0; i < cols.Count; i++)
                {
                    var c = t.Col(cols[i]) ?? throw new TdsError(1911, $"Column name '{cols[i]}' does not exist in the target table or view.");
                    c.PkOrd = i + 1;
                    c.Nullable = false;
                }
            }
            Rebuild(t, t.Cols.Select(x => x.Name).ToList());
        }

        public void DropTable(string name)
        {
            var t = Table(name);
            if (t == null) throw new TdsError(3701, $"Cannot drop the table '{name}', because it does not exist or you do not have permission.");
            Exec($"DROP TABLE {Q(t.Name)}");
            Scalar("DELETE FROM __tsql_columns WHERE tbl = @n", ("@n", t.Name));
            Scalar("DELETE FROM __tsql_tables WHERE name = @n", ("@n", t.Name));
            Reload();
        }

        public int Truncate(string name)
        {
            var t = Table(name) ?? throw new TdsError(4701, $"Cannot find the object \"{name}\" because it does not exist or you do not have permissions.");
            Exec($"DELETE FROM {Q(t.Name)}");
            if (Scalar("SELECT count(*) FROM sqlite_master WHERE name = 'sqlite_sequence'") is long n && n > 0)
                Scalar("DELETE FROM sqlite_sequence WHERE name = @n", ("@n", t.Name));
            return 0;
        }
    }

    /// <summary>Conversions between SQLite values and T-SQL ones.</summary>
    static class Values
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        /// <summary>The stored text form of a datetime, rounded to SQL Server's 1/300 second.</summary>
        public static string DateText(DateTime d)
        {
            long ms3 = (long)Math.Round((d - d.Date).Ticks / (TimeSpan.TicksPerMillisecond * 10m / 3m));
            var r = d.Date.AddTicks((long)(ms3 * (TimeSpan.TicksPerMillisecond * 10m / 3m)));
            // Ticks are rounded to the nearest 1/300 s, but the fff format cuts off the remainder.
            // Two steps, 6.667 ms, are written as .006 here, while SQL Server shows .007.
            return r.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv);
        }

        static readonly string[] Formats =
        {
            "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss",
            "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFF", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss",
            "M.d.yyyy", "M.d.yyyy H:mm:ss", "M.d.yyyy H:mm", "M/d/yyyy", "M/d/yyyy H:mm:ss", "M/d/yyyy H:mm", "M-d-yyyy", "M-d-yyyy H:mm:ss",
            "d.M.yyyy", "d.M.yyyy H:mm:ss", "d.M.yyyy H:mm", "d/M/yyyy", "d/M/yyyy H:mm:ss",
            "M.d.yy", "d.M.yy", "HH:mm:ss", "HH:mm"
        };

        /// <summary>Date strings as SQL Server reads them with us_english (month before day).</summary>
        public static DateTime? ParseDate(string s)
        {
            s = s.Trim();
            if (s.Length == 0) return new DateTime(1900, 1, 1);
            // A day-first string is tried after the month-first formats fail, so 13.05.2024 gives
            // 13 May 2024 here. SQL Server with month-before-day order rejects it as out of range.
            if (DateTime.TryParseExact(s, Formats, Inv, DateTimeStyles.AllowWhiteSpaces, out var d)) return d;
            if (DateTimeOffset.TryParse(s, Inv, DateTimeStyles.None, out var o)) return o.DateTime;
            return null;
        }

        public static DateTime? ToDate(object v) => v switch
        {
            null or DBNull => null,
            DateTime d => d,
            string s => ParseDate(s) ?? throw new TdsError(241, "Conversion failed when converting date and/or time from character string."),
            long l => new DateTime(1900, 1, 1).AddDays(l),
            double f => new DateTime(1900, 1, 1).AddDays(f),
            _ => null
        };

        /// <summary>
        /// Text with a fraction or the words true/false converts here: '1.5' gives 1 and 'true'
        /// gives 1. SQL Server raises error 245 when converting either to int.
        /// </summary>
        public static long? ToLong(object v) => v switch
        {
            null or DBNull => null,
            long l => l,
            double d => (long)d,
            bool b => b ? 1 : 0,
            string s => long.TryParse(s.Trim(), NumberStyles.Any, Inv, out var l) ? l
                : double.TryParse(s.Trim(), NumberStyles.Any, Inv, out var d) ? (long)d
                : s.Trim().Equals("true", StringComparison.OrdinalIgnoreCase) ? 1 : s.Trim().Equals("false", StringComparison.OrdinalIgnoreCase) ? 0
                : throw new TdsError(245, $"Conversion failed when converting the varchar value '{s}' to data type int."),
            _ => Convert.ToInt64(v, Inv)
        };

        public static double? ToDouble(object v) => v switch
        {
            null or DBNull => null,
            double d => d,
            long l => l,
            string s => double.TryParse(s.Trim(), NumberStyles.Any, Inv, out var d) ? d : throw new TdsError(8114, $"Error converting data type varchar to float."),
            _ => Convert.ToDouble(v, Inv)
        };

        public static decimal? ToDecimal(object v)
        {
            // The value passes through double, so only about 15 to 17 significant digits survive.
            // A decimal(38,10) value loses the rest, which SQL Server's exact decimal keeps.
            var d = ToDouble(v);
            return d == null ? null : (decimal)d.Value;
        }

        public static Guid? ToGuid(object v) => v switch
        {
            null or DBNull => null,
            byte[] b when b.Length == 16 => new Guid(b),
            _ => Guid.TryParse(Convert.ToString(v, Inv), out var g) ? g : null
        };

        /// <summary>
        /// A float becomes plain digits with up to twelve decimals, so 1234567.0 gives 1234567. SQL
        /// Server's CAST of float to varchar keeps at most six significant digits and gives
        /// 1.23457e+006.
        /// </summary>
        public static string ToText(object v) => v switch
        {
            null or DBNull => null,
            string s => s,
            double d => d.ToString("0.############", Inv),
            byte[] b => Encoding.UTF8.GetString(b),
            _ => Convert.ToString(v, Inv)
        };
    }

    /// <summary>T-SQL functions that SQLite lacks, registered on each connection.</summary>
    static class Functions
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        static bool Null(object v) => v == null || v is DBNull;

        /// <summary>Latin1_General_CI_AS-like comparison: case-insensitive, trailing blanks ignored.</summary>
        public static int CompareCi(string a, string b) =>
            string.Compare(a.TrimEnd(' '), b.TrimEnd(' '), CultureInfo.InvariantCulture, CompareOptions.IgnoreCase);

        public static void Register(SqliteConnection c)
        {
            c.CreateCollation("TSQL_CI", CompareCi);
            c.CreateFunction("getdate", () => Values.DateText(DateTime.Now), false);
            c.CreateFunction("newid", () => Guid.NewGuid().ToString().ToUpperInvariant(), false);
            c.CreateFunction<object, object>("len", v => Null(v) ? DBNull.Value : (object)(long)Values.ToText(v).TrimEnd(' ').Length, true);
            c.CreateFunction<object, object>("month", v => Part("month", v), true);
            c.CreateFunction<object, object>("year", v => Part("year", v), true);
            c.CreateFunction<object, object>("day", v => Part("day", v), true);
            c.CreateFunction<string, object, object>("datepart", (p, v) => Part(p, v), true);
            // Gives the part's number as text, so DATENAME(month, …) of a May date returns '5'
            // here. SQL Server returns the name 'May' for month, and a day name for weekday.
            c.CreateFunction<string, object, object>("datename", (p, v) => Null(v) ? DBNull.Value : (object)Convert.ToString(Part(p, v), Inv), true);
            c.CreateFunction<string, object, object, object>("dateadd", DateAdd, true);
            c.CreateFunction<string, object, object, object>("datediff", DateDiff, true);
            c.CreateFunction<object, object>("tsql_dt", v => Null(v) ? DBNull.Value : (object)Values.DateText(Values.ToDate(v).Value), true);
            c.CreateFunction<object, object>("tsql_bit", v => Null(v) ? DBNull.Value : (object)(Values.ToLong(v) != 0 ? 1L : 0L), true);
            c.CreateFunction<object, object>("tsql_objname", v => Null(v) ? DBNull.Value : (object)Values.ToText(v).Split('.').Last().Trim('[', ']', '"'), true);
            c.CreateFunction<object, object, object>("tsql_left", (s, n) => Null(s) || Null(n) ? DBNull.Value : (object)new string(Values.ToText(s).Take((int)Values.ToLong(n)).ToArray()), true);
            c.CreateFunction<object, object, object>("tsql_right", (s, n) =>
            {
                if (Null(s) || Null(n)) return DBNull.Value;
                var t = Values.ToText(s); int k = (int)Math.Min(t.Length, Values.ToLong(n).Value);
                return t.Substring(t.Length - k);
            }, true);
            // Only the two-argument form is registered, so SQL Server's optional start position
            // fails here with a wrong-argument-count error.
            c.CreateFunction<object, object, object>("charindex", (f, s) => Null(f) || Null(s) ? DBNull.Value
                : (object)(long)(Values.ToText(s).IndexOf(Values.ToText(f), StringComparison.OrdinalIgnoreCase) + 1), true);
            c.CreateFunction<object, string, object>("tsql_cast", (v, t) => Cast(v, t, null), true);
            c.CreateFunction<object, string, object, object>("tsql_cast", (v, t, st) => Cast(v, t, st), true);
        }

        static object Part(string p, object v)
        {
            if (Null(v)) return DBNull.Value;
            var d = Values.ToDate(v).Value;
            return (long)(p.ToLowerInvariant() switch
            {
                "year" or "yy" or "yyyy" => d.Year, "month" or "mm" or "m" => d.Month, "day" or "dd" or "d" => d.Day,
                "hour" or "hh" => d.Hour, "minute" or "mi" or "n" => d.Minute, "second" or "ss" or "s" => d.Second,
                "dayofyear" or "dy" or "y" => d.DayOfYear, "weekday" or "dw" => (int)d.DayOfWeek + 1, "quarter" or "qq" or "q" => (d.Month - 1) / 3 + 1,
                "week" or "wk" or "ww" => CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday),
                "millisecond" or "ms" => d.Millisecond,
                _ => throw new TdsError(155, $"'{p}' is not a recognized datepart option.")
            });
        }

        static object DateAdd(string p, object n, object v)
        {
            if (Null(v) || Null(n)) return DBNull.Value;
            var d = Values.ToDate(v).Value;
            long k = Values.ToLong(n).Value;
            d = p.ToLowerInvariant() switch
            {
                "year" or "yy" or "yyyy" => d.AddYears((int)k), "quarter" or "qq" or "q" => d.AddMonths((int)k * 3), "month" or "mm" or "m" => d.AddMonths((int)k),
                "day" or "dd" or "d" or "dayofyear" or "dy" or "y" or "weekday" or "dw" => d.AddDays(k), "week" or "wk" or "ww" => d.AddDays(7 * k),
                "hour" or "hh" => d.AddHours(k), "minute" or "mi" or "n" => d.AddMinutes(k), "second" or "ss" or "s" => d.AddSeconds(k),
                "millisecond" or "ms" => d.AddMilliseconds(k),
                _ => throw new TdsError(155, $"'{p}' is not a recognized dateadd option.")
            };
            return Values.DateText(d);
        }

        static object DateDiff(string p, object a, object b)
        {
            if (Null(a) || Null(b)) return DBNull.Value;
            var x = Values.ToDate(a).Value; var y = Values.ToDate(b).Value;
            return p.ToLowerInvariant() switch
            {
                "year" or "yy" or "yyyy" => (long)(y.Year - x.Year),
                "quarter" or "qq" or "q" => (long)((y.Year - x.Year) * 4 + (y.Month - 1) / 3 - (x.Month - 1) / 3),
                "month" or "mm" or "m" => (long)((y.Year - x.Year) * 12 + y.Month - x.Month),
                "day" or "dd" or "d" or "dayofyear" or "dy" or "y" => (long)(y.Date - x.Date).TotalDays,
                "week" or "wk" or "ww" => (long)((y.Date.AddDays(-(int)y.DayOfWeek) - x.Date.AddDays(-(int)x.DayOfWeek)).TotalDays / 7),
                "hour" or "hh" => (long)(new DateTime(y.Year, y.Month, y.Day, y.Hour, 0, 0) - new DateTime(x.Year, x.Month, x.Day, x.Hour, 0, 0)).TotalHours,
                "minute" or "mi" or "n" => (long)(y.AddSeconds(-y.Second).AddMilliseconds(-y.Millisecond) - x.AddSeconds(-x.Second).AddMilliseconds(-x.Millisecond)).TotalMinutes,
                "second" or "ss" or "s" => (long)(y.AddMilliseconds(-y.Millisecond) - x.AddMilliseconds(-x.Millisecond)).TotalSeconds,
                "millisecond" or "ms" => (long)(y - x).TotalMilliseconds,
                _ => throw new TdsError(155, $"'{p}' is not a recognized datediff option.")
            };
        }

        static object Cast(object v, string type, object style)
        {
            if (Null(v)) return DBNull.Value;
            var t = Catalog.ParseType(type);
            if (t.IsChar)
            {
                string s;
                // A style changes only text that looks like a stored datetime, one with a dash at
                // index 4 and at least 19 characters. Without a style that text is returned as
                // stored, such as 2024-05-13 10:00:00.000, where SQL Server's default conversion
                // gives May 13 2024 10:00AM.
                if (v is string str && Values.ParseDate(str) is DateTime dd && str.Length >= 19 && str[4] == '-' && !Null(style))
                    s = Convert.ToInt32(style) switch
                    {
                        104 => dd.ToString("dd.MM.yyyy", Inv), 103 => dd.ToString("dd/MM/yyyy", Inv), 101 => dd.ToString("MM/dd/yyyy", Inv),
                        112 => dd.ToString("yyyyMMdd", Inv), 108 => dd.ToString("HH:mm:ss", Inv), 120 => dd.ToString("yyyy-MM-dd HH:mm:ss", Inv),
                        _ => str
                    };
                else s = Values.ToText(v);
                // A type written without a length gets length 1 from ParseType, so CAST(x AS
                // varchar) keeps one character here. SQL Server uses 30 in CAST and CONVERT.
                return t.Len > 0 && s.Length > t.Len ? s.Substring(0, t.Len) : s;
            }
            if (t.Name is "int" or "bigint" or "smallint" or "tinyint" or "bit")
            {
                // No range check is made, so CAST(300 AS tinyint) returns 300 here, while SQL
                // Server raises an arithmetic overflow.
                long n = Values.ToLong(v).Value;
                return t.Name == "bit" ? (n != 0 ? 1L : 0L) : n;
            }
            if (t.Name is "float" or "real" or "money" or "smallmoney" or "decimal" or "numeric")
            {
                double d = Values.ToDouble(v).Value;
                // Math.Round rounds halves to even, so CAST(2.5 AS decimal(5,0)) gives 2 here. SQL
                // Server rounds halves away from zero and gives 3.
                return t.Name is "decimal" or "numeric" ? Math.Round(d, t.Scale) : t.Name.EndsWith("money") ? Math.Round(d, 4) : d;
            }
            if (t.IsDate)
            {
                if (v is string s && !Null(style) && Convert.ToInt32(style) is 104 or 103)
                    return Values.DateText(DateTime.ParseExact(s.Trim(), new[] { "d.M.yyyy", "d/M/yyyy", "d.M.yyyy H:mm:ss", "d/M/yyyy H:mm:ss" }, Inv, DateTimeStyles.None));
                var d = Values.ToDate(v).Value;
                // A date keeps a midnight time in its text, 2024-05-13 00:00:00.000, where SQL
                // Server's date type has no time part.
                return Values.DateText(t.Name == "date" ? d.Date : d);
            }
            return v;
        }
    }
}
