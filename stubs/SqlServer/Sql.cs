// Stand-in for Microsoft SQL Server: T-SQL lexer, batch parser (IF/BEGIN/END/ELSE, statements with or
// without semicolons) and the rewriting of the T-SQL constructs the program sends into SQLite SQL.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace SqlServerStandIn
{
    enum K { Id, QId, Str, Num, Var, Op, Hex, Raw }

    sealed class Tok
    {
        public K K;
        public string V;
        public bool Text; // a rewritten expression known to give a string
        public Tok(K k, string v) { K = k; V = v; }
        public bool Is(string w) => K == K.Id && string.Equals(V, w, StringComparison.OrdinalIgnoreCase);
        public bool IsOp(string o) => K == K.Op && V == o;
        public bool IsName => K == K.Id || K == K.QId;
        public string Sql => K switch
        {
            K.QId => "\"" + V.Replace("\"", "\"\"") + "\"",
            K.Str => "'" + V.Replace("'", "''") + "'",
            K.Var => V.ToLowerInvariant(),
            _ => V
        };
        public override string ToString() => Sql;
    }

    static class Lexer
    {
        public static List<Tok> Lex(string s)
        {
            var r = new List<Tok>();
            int i = 0, n = s.Length;
            while (i < n)
            {
                char c = s[i];
                if (char.IsWhiteSpace(c)) { i++; continue; }
                if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; continue; }
                if (c == '/' && i + 1 < n && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2, StringComparison.Ordinal); i = e < 0 ? n : e + 2; continue; }
                if ((c == 'N' || c == 'n') && i + 1 < n && s[i + 1] == '\'') { i++; c = '\''; }
                if (c == '\'') { r.Add(new Tok(K.Str, Quoted(s, ref i, '\'', '\''))); continue; }
                if (c == '[') { r.Add(new Tok(K.QId, Quoted(s, ref i, '[', ']'))); continue; }
                // Double-quoted text is always read as an identifier here, whereas SQL Server
                // reads it as a string literal when QUOTED_IDENTIFIER is OFF.
                if (c == '"') { r.Add(new Tok(K.QId, Quoted(s, ref i, '"', '"'))); continue; }
                if (c == '0' && i + 1 < n && (s[i + 1] == 'x' || s[i + 1] == 'X'))
                {
                    int st = i; i += 2;
                    while (i < n && Uri.IsHexDigit(s[i])) i++;
                    r.Add(new Tok(K.Hex, "X'" + s.Substring(st + 2, i - st - 2) + "'"));
                    continue;
                }
                if (char.IsDigit(c) || c == '.' && i + 1 < n && char.IsDigit(s[i + 1]))
                {
                    int st = i;
                    while (i < n && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                    if (i < n && (s[i] == 'e' || s[i] == 'E') && i + 1 < n && (char.IsDigit(s[i + 1]) || s[i + 1] == '-' || s[i + 1] == '+'))
                    { i += 2; while (i < n && char.IsDigit(s[i])) i++; }
                    r.Add(new Tok(K.Num, s.Substring(st, i - st)));
                    continue;
                }
                if (c == '@' || char.IsLetter(c) || c == '_' || c == '#')
                {
                    int st = i; i++;
                    while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '@' || s[i] == '#' || s[i] == '$')) i++;
                    var w = s.Substring(st, i - st);
                    r.Add(new Tok(c == '@' ? K.Var : K.Id, w));
                    continue;
                }
                string two = i + 1 < n ? s.Substring(i, 2) : "";
                if (two is "<>" or "!=" or ">=" or "<=" or "||" or "!<" or "!>") { r.Add(new Tok(K.Op, two == "!<" ? ">=" : two == "!>" ? "<=" : two)); i += 2; continue; }
                r.Add(new Tok(K.Op, c.ToString()));
                i++;
            }
            return r;
        }

        static string Quoted(string s, ref int i, char open, char close)
        {
            var b = new StringBuilder();
            i++;
            while (i < s.Length)
            {
                if (s[i] == close)
                {
                    if (i + 1 < s.Length && s[i + 1] == close) { b.Append(close); i += 2; continue; }
                    i++;
                    return b.ToString();
                }
                b.Append(s[i++]);
            }
            throw new TdsError(105, "Unclosed quotation mark after the character string '" + b + "'.");
        }
    }

    abstract class Node { }
    sealed class Stmt : Node { public List<Tok> T; }
    sealed class Seq : Node { public List<Node> Body; }
    sealed class IfNode : Node { public List<Tok> Cond; public Node Then, Else; }

    /// <summary>Splits a batch into statements and IF/BEGIN/END/ELSE blocks.</summary>
    static class Parser
    {
        static readonly HashSet<string> Always = new(StringComparer.OrdinalIgnoreCase)
        { "INSERT", "UPDATE", "DELETE", "IF", "WHILE", "BEGIN", "ELSE", "CREATE", "TRUNCATE", "DECLARE", "EXEC", "EXECUTE",
          "BACKUP", "RESTORE", "USE", "PRINT", "RETURN", "COMMIT", "ROLLBACK", "ALTER", "DROP", "SET", "SELECT" };
        static readonly HashSet<string> Options = new(StringComparer.OrdinalIgnoreCase)
        { "FMTONLY", "NO_BROWSETABLE", "NOCOUNT", "XACT_ABORT", "ANSI_NULLS", "ANSI_PADDING", "ANSI_WARNINGS", "QUOTED_IDENTIFIER",
          "ARITHABORT", "DATEFORMAT", "LANGUAGE", "IDENTITY_INSERT", "TRANSACTION", "CONCAT_NULL_YIELDS_NULL", "LOCK_TIMEOUT",
          "TEXTSIZE", "DEADLOCK_PRIORITY", "IMPLICIT_TRANSACTIONS", "NUMERIC_ROUNDABORT", "ROWCOUNT", "ANSI_NULL_DFLT_ON", "DATEFIRST" };

        public static List<Node> Parse(List<Tok> t)
        {
            int i = 0;
            return Block(t, ref i, false);
        }

        static List<Node> Block(List<Tok> t, ref int i, bool inBegin)
        {
            var list = new List<Node>();
            while (i < t.Count)
            {
                if (t[i].IsOp(";")) { i++; continue; }
                if (t[i].Is("END"))
                {
                    if (inBegin) return list;
                    throw new TdsError(156, "Incorrect syntax near the keyword 'END'.");
                }
                list.Add(One(t, ref i));
            }
            if (inBegin) throw new TdsError(102, "Incorrect syntax near the end of the batch: BEGIN without END.");
            return list;
        }

        static Node One(List<Tok> t, ref int i)
        {
            if (t[i].Is("IF"))
            {
                i++;
                var node = new IfNode { Cond = Collect(t, ref i, null) };
                if (node.Cond.Count == 0 || i >= t.Count) throw new TdsError(102, "Incorrect syntax near 'IF'.");
                node.Then = One(t, ref i);
                int j = i;
                while (j < t.Count && t[j].IsOp(";")) j++;
                if (j < t.Count && t[j].Is("ELSE")) { i = j + 1; node.Else = One(t, ref i); }
                return node;
            }
            if (t[i].Is("BEGIN") && !(i + 1 < t.Count && (t[i + 1].Is("TRAN") || t[i + 1].Is("TRANSACTION"))))
            {
                i++;
                var body = Block(t, ref i, true);
                i++; // END
                return new Seq { Body = body };
            }
            var s = new List<Tok> { t[i++] };
            s.AddRange(Collect(t, ref i, s));
            return new Stmt { T = s };
        }

        /// <summary>Takes tokens up to the end of the current statement (or IF condition when cur is null).</summary>
        static List<Tok> Collect(List<Tok> t, ref int i, List<Tok> cur)
        {
            var r = new List<Tok>();
            int depth = 0, cases = 0;
            while (i < t.Count)
            {
                var k = t[i];
                if (depth == 0 && cases == 0)
                {
                    if (k.IsOp(";")) break;
                    if (k.Is("END")) break;
                    if (k.K == K.Id && Always.Contains(k.V) && StartsHere(t, i, cur, r)) break;
                }
                if (k.IsOp("(")) depth++;
                else if (k.IsOp(")")) depth--;
                else if (k.Is("CASE")) cases++;
                else if (k.Is("END") && cases > 0) cases--;
                r.Add(k);
                i++;
            }
            return r;
        }

        static bool StartsHere(List<Tok> t, int i, List<Tok> cur, List<Tok> sofar)
        {
            string w = t[i].V.ToUpperInvariant();
            string first = cur == null ? "IF" : cur[0].V.ToUpperInvariant();
            var prev = i > 0 ? t[i - 1] : null;
            var next = i + 1 < t.Count ? t[i + 1] : null;
            switch (w)
            {
                case "SELECT":
                    if (prev != null && (prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT"))) return false;
                    if (first == "INSERT" && !sofar.Any(x => x.Is("VALUES"))) return false;
                    return cur != null || sofar.Count > 0;
                case "INSERT": case "UPDATE": case "DELETE":
                    return prev == null || !prev.Is("ON");
                case "SET":
                    if (next != null && (Options.Contains(next.V) || next.K == K.Var)) return true;
                    return first != "UPDATE" && first != "ALTER";
                case "ALTER": case "DROP":
                    if (first == "ALTER" || first == "CREATE") return next != null && (next.Is("TABLE") || next.Is("DATABASE") || next.Is("VIEW") || next.Is("PROCEDURE"));
                    return true;
                case "ROLLBACK": case "COMMIT":
                    return first != "ALTER";
                default:
                    return true;
            }
        }
    }

    /// <summary>Rewrites T-SQL tokens into SQLite SQL text.</summary>
    sealed class Rewriter
    {
        readonly Catalog _cat;
        readonly IDictionary<string, object> _params;
        public Rewriter(Catalog cat, IDictionary<string, object> prms) { _cat = cat; _params = prms; }

        public string Sql(List<Tok> t) => string.Join(" ", Rw(t).Select(x => x.Sql));

        public static int Match(List<Tok> t, int i)
        {
            int d = 0;
            for (int j = i; j < t.Count; j++)
            {
                if (t[j].IsOp("(")) d++;
                else if (t[j].IsOp(")") && --d == 0) return j;
            }
            throw new TdsError(102, "Incorrect syntax: missing ')'.");
        }

        static List<List<Tok>> Args(List<Tok> t)
        {
            var r = new List<List<Tok>> { new List<Tok>() };
            int d = 0;
            foreach (var k in t)
            {
                if (k.IsOp("(")) d++; else if (k.IsOp(")")) d--;
                if (d == 0 && k.IsOp(",")) { r.Add(new List<Tok>()); continue; }
                r[^1].Add(k);
            }
            return r;
        }

        static Tok Raw(string s, bool text = false) => new Tok(K.Raw, s) { Text = text };

        public List<Tok> Rw(List<Tok> t)
        {
            var o = new List<Tok>();
            for (int i = 0; i < t.Count; i++)
            {
                var k = t[i];
                var next = i + 1 < t.Count ? t[i + 1] : null;
                // schema prefixes and system views
                if (k.IsName && next != null && next.IsOp(".") && i + 2 < t.Count && t[i + 2].IsName)
                {
                    if (k.V.Equals("dbo", StringComparison.OrdinalIgnoreCase)) { i++; continue; }
                    if (k.V.Equals("information_schema", StringComparison.OrdinalIgnoreCase))
                    { o.Add(new Tok(K.QId, "INFORMATION_SCHEMA_" + t[i + 2].V.ToUpperInvariant())); i += 2; continue; }
                    if (k.V.Equals("sys", StringComparison.OrdinalIgnoreCase))
                    { o.Add(new Tok(K.QId, "sys_" + t[i + 2].V.ToLowerInvariant())); i += 2; continue; }
                }
                if (k.K == K.Var && k.V.StartsWith("@@"))
                {
                    string v = k.V.ToUpperInvariant();
                    // @@TRANCOUNT always gives 0, even inside a transaction, unlike SQL Server,
                    // which gives the nesting level. @@VERSION is a fixed text, and any other @@
                    // name fails with error 137, though SQL Server defines many more of them.
                    o.Add(v == "@@IDENTITY" ? Raw("last_insert_rowid()") : v == "@@ROWCOUNT" ? Raw("changes()")
                        : v == "@@TRANCOUNT" ? Raw("0") : v == "@@VERSION" ? Raw("'Microsoft SQL Server stand-in'", true)
                        : throw new TdsError(137, $"Must declare the scalar variable \"{k.V}\"."));
                    continue;
                }
                if (k.IsOp("("))
                {
                    int j = Match(t, i);
                    o.Add(k);
                    o.AddRange(Rw(t.GetRange(i + 1, j - i - 1)));
                    o.Add(t[j]);
                    i = j;
                    continue;
                }
                if (k.K == K.Id && next != null && next.IsOp("("))
                {
                    int j = Match(t, i + 1);
                    var inner = t.GetRange(i + 2, j - i - 2);
                    var f = Function(k, inner);
                    if (f != null) { o.AddRange(f); i = j; continue; }
                }
                // Whatever collation name follows COLLATE is dropped and replaced by TSQL_CI,
                // unlike SQL Server, which applies the named collation.
                if (k.Is("COLLATE") && next != null) { o.Add(k); o.Add(Raw("TSQL_CI")); i++; continue; }
                // Locking hints such as NOLOCK or UPDLOCK are removed together with their
                // parentheses and have no effect, whereas SQL Server changes its locking for them.
                if (k.Is("WITH") && next != null && next.IsOp("(") && i + 2 < t.Count &&
                    (t[i + 2].Is("NOLOCK") || t[i + 2].Is("ROWLOCK") || t[i + 2].Is("UPDLOCK") || t[i + 2].Is("HOLDLOCK") || t[i + 2].Is("READUNCOMMITTED") || t[i + 2].Is("TABLOCK")))
                { i = Match(t, i + 1); continue; }
                o.Add(k);
            }
            if (o.Count > 1 && o[0].Is("DELETE") && !o[1].Is("FROM")) o.Insert(1, new Tok(K.Id, "FROM"));
            Top(o);
            Operators(o);
            return o;
        }

        List<Tok> Function(Tok name, List<Tok> inner)
        {
            string n = name.V.ToUpperInvariant();
            List<Tok> Call(string fn, IEnumerable<List<Tok>> args, bool text = false)
            {
                var r = new List<Tok> { Raw(fn, text), new Tok(K.Op, "(") };
                bool first = true;
                foreach (var a in args)
                {
                    if (!first) r.Add(new Tok(K.Op, ","));
                    r.AddRange(Rw(a));
                    first = false;
                }
                r.Add(new Tok(K.Op, ")"));
                return r;
            }
            List<Tok> Lit(string s) => new List<Tok> { new Tok(K.Str, s) };
            var args = Args(inner);
            switch (n)
            {
                case "ISNULL": return Call("ifnull", args, args.Any(a => IsText(a, 0, a.Count)));
                case "LEN": return Call("len", args);
                // GETDATE, CURRENT_TIMESTAMP and SYSDATETIME all become the same getdate() call,
                // so they give the same value here. In SQL Server, SYSDATETIME returns a datetime2
                // with finer precision.
                case "GETDATE": case "CURRENT_TIMESTAMP": case "SYSDATETIME": return new List<Tok> { Raw("getdate()") };
                case "SCOPE_IDENTITY": return new List<Tok> { Raw("last_insert_rowid()") };
                case "LEFT": return Call("tsql_left", args, true);
                case "RIGHT": return Call("tsql_right", args, true);
                case "SUBSTRING": return Call("substr", args, true);
                case "UPPER": case "LOWER": case "LTRIM": case "RTRIM": case "REPLACE": return Call(n.ToLowerInvariant(), args, true);
                case "CAST":
                {
                    int asAt = inner.FindLastIndex(x => x.Is("AS"));
                    if (asAt < 0) throw new TdsError(102, "Incorrect syntax near 'CAST'.");
                    string type = string.Concat(inner.Skip(asAt + 1).Select(x => x.V));
                    return Call("tsql_cast", new[] { inner.GetRange(0, asAt), Lit(type) }, Catalog.ParseType(type).IsChar);
                }
                case "CONVERT":
                {
                    string type = string.Concat(args[0].Select(x => x.V));
                    var list = new List<List<Tok>> { args[1], Lit(type) };
                    if (args.Count > 2) list.Add(args[2]);
                    return Call("tsql_cast", list, Catalog.ParseType(type).IsChar);
                }
                case "DATEADD": case "DATEDIFF": case "DATEPART": case "DATENAME":
                    return Call(n.ToLowerInvariant(), new[] { Lit(args[0][0].V) }.Concat(args.Skip(1)), n == "DATENAME");
                case "OBJECT_ID":
                {
                    var r = new List<Tok> { Raw("(SELECT object_id FROM __tsql_tables WHERE name = tsql_objname(") };
                    r.AddRange(Rw(args[0]));
                    r.Add(Raw("))"));
                    return r;
                }
            }
            return null;
        }

        // TOP n after SELECT [DISTINCT] becomes LIMIT n at the end of the same level.
        static void Top(List<Tok> o)
        {
            for (int i = 0; i < o.Count; i++)
            {
                if (!o[i].Is("SELECT")) continue;
                int j = i + 1;
                if (j < o.Count && (o[j].Is("DISTINCT") || o[j].Is("ALL"))) j++;
                if (j >= o.Count || !o[j].Is("TOP")) continue;
                List<Tok> count;
                if (o[j + 1].IsOp("(")) { int e = Match(o, j + 1); count = o.GetRange(j + 1, e - j); o.RemoveRange(j, e - j + 1); }
                else { count = new List<Tok> { o[j + 1] }; o.RemoveRange(j, 2); }
                // PERCENT is dropped, so TOP 10 PERCENT gives at most 10 rows rather than ten
                // percent of the rows as in SQL Server.
                if (j < o.Count && o[j].Is("PERCENT")) o.RemoveAt(j);
                o.Add(new Tok(K.Id, "LIMIT"));
                o.AddRange(count);
                return;
            }
        }

        // Operand span helpers on one level (groups are balanced token runs).
        static int OperandEnd(List<Tok> o, int i)
        {
            if (i >= o.Count) return i;
            if (o[i].IsOp("-") || o[i].IsOp("+")) i++;
            if (i >= o.Count) return i;
            if (o[i].IsOp("(")) return Match(o, i) + 1;
            if ((o[i].K == K.Id || o[i].K == K.Raw) && i + 1 < o.Count && o[i + 1].IsOp("(")) return Match(o, i + 1) + 1;
            int e = i + 1;
            while (e + 1 < o.Count && o[e].IsOp(".") && o[e + 1].IsName) e += 2;
            return e;
        }

        static int OperandStart(List<Tok> o, int e)
        {
            int s = e - 1;
            if (s < 0) return 0;
            if (o[s].IsOp(")"))
            {
                int d = 0;
                for (; s >= 0; s--)
                {
                    if (o[s].IsOp(")")) d++;
                    else if (o[s].IsOp("(") && --d == 0) break;
                }
                if (s > 0 && (o[s - 1].K == K.Id || o[s - 1].K == K.Raw) && !IsKeyword(o[s - 1])) s--;
                return s;
            }
            while (s >= 2 && o[s - 1].IsOp(".") && o[s - 2].IsName) s -= 2;
            return s;
        }

        static bool IsKeyword(Tok t) => t.K == K.Id && (t.Is("IN") || t.Is("EXISTS") || t.Is("AND") || t.Is("OR") || t.Is("NOT") || t.Is("WHERE") || t.Is("ON") || t.Is("SELECT") || t.Is("VALUES") || t.Is("AS") || t.Is("THEN") || t.Is("ELSE") || t.Is("WHEN"));

        bool IsText(List<Tok> o, int s, int e)
        {
            if (e - s <= 0) return false;
            var first = o[s];
            if (first.K == K.Str || first.Text) return true;
            if (first.K == K.Var) return _params != null && _params.TryGetValue(first.V.ToLowerInvariant(), out var v) && v is string;
            if (first.IsOp("("))
            {
                var inner = o.GetRange(s + 1, Match(o, s) - s - 1);
                foreach (var a in Args(inner)) if (a.Count > 0 && IsText(a, 0, a.Count) && a.Count == OperandEnd(a, 0)) return true;
                return false;
            }
            if (first.IsName && e - s == 1 || e - s >= 3 && o[e - 1].IsName && o[e - 2].IsOp("."))
                return _cat.ColumnIs(o[e - 1].V, t => t.IsChar);
            return false;
        }

        bool IsDateColumn(List<Tok> o, int s, int e) =>
            e - s >= 1 && o[e - 1].IsName && (e - s == 1 || e - s >= 3 && o[e - 2].IsOp(".")) && _cat.ColumnIs(o[e - 1].V, t => t.IsDate);

        bool IsBitColumn(List<Tok> o, int s, int e) =>
            e - s >= 1 && o[e - 1].IsName && (e - s == 1 || e - s >= 3 && o[e - 2].IsOp(".")) && _cat.ColumnIs(o[e - 1].V, t => t.Name == "bit");

        // '+' between strings becomes '||'; a string literal compared with a datetime column is normalised,
        // 'True'/'False' compared with a bit column becomes 1/0.
        void Operators(List<Tok> o)
        {
            for (int i = 0; i < o.Count; i++)
            {
                if (o[i].IsOp("(")) { i = Match(o, i); continue; }
                if (o[i].IsOp("+") && i > 0 && !o[i - 1].IsOp("(") && !o[i - 1].IsOp(",") && !IsKeyword(o[i - 1]) && o[i - 1].K != K.Op || o[i].IsOp("+") && i > 0 && o[i - 1].IsOp(")"))
                {
                    // the whole chain a + b + c at this level
                    int s = i, e;
                    var plus = new List<int>();
                    int cs = OperandStart(o, i);
                    while (cs > 1 && (o[cs - 1].IsOp("+") || o[cs - 1].IsOp("-"))) cs = OperandStart(o, cs - 1);
                    bool text = false;
                    int p = cs;
                    while (true)
                    {
                        e = OperandEnd(o, p);
                        if (IsText(o, p, e)) text = true;
                        if (e < o.Count && (o[e].IsOp("+") || o[e].IsOp("-")))
                        {
                            if (o[e].IsOp("+")) plus.Add(e);
                            p = e + 1;
                            continue;
                        }
                        break;
                    }
                    if (text) foreach (var x in plus) o[x] = new Tok(K.Op, "||");
                    i = Math.Max(i, e - 1);
                    continue;
                }
                if (o[i].K == K.Op && o[i].V is "=" or "<>" or "!=" or "<" or ">" or "<=" or ">=")
                {
                    int ls = OperandStart(o, i), re = OperandEnd(o, i + 1);
                    if (re == i + 2 && o[i + 1].K == K.Str && IsDateColumn(o, ls, i)) o[i + 1] = DateLit(o[i + 1]);
                    else if (i - ls == 1 && o[i - 1].K == K.Str && IsDateColumn(o, i + 1, re)) o[i - 1] = DateLit(o[i - 1]);
                    if (re == i + 2 && o[i + 1].K == K.Str && IsBitColumn(o, ls, i)) o[i + 1] = BitLit(o[i + 1]);
                }
                if (o[i].Is("BETWEEN") && i + 3 < o.Count && IsDateColumn(o, OperandStart(o, i), i) && o[i + 2].Is("AND"))
                {
                    if (o[i + 1].K == K.Str) o[i + 1] = DateLit(o[i + 1]);
                    if (o[i + 3].K == K.Str) o[i + 3] = DateLit(o[i + 3]);
                }
            }
        }

        static Tok BitLit(Tok t) =>
            t.V.Equals("true", StringComparison.OrdinalIgnoreCase) ? new Tok(K.Num, "1") : t.V.Equals("false", StringComparison.OrdinalIgnoreCase) ? new Tok(K.Num, "0") : t;

        static Tok DateLit(Tok t)
        {
            var d = Values.ParseDate(t.V);
            return d == null ? t : new Tok(K.Str, Values.DateText(d.Value));
        }
    }
}
