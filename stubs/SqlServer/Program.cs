// Stand-in for Microsoft SQL Server: a TDS server on 127.0.0.1 that keeps the program's database in one
// SQLite file. Usage: SqlServerStandIn [port=14330] [database file=Ixsator.db] [script for a new database] [-v]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn
{
    static class Program
    {
        public static bool Verbose;
        public static string DbFile;

        static void Main(string[] args)
        {
            Verbose = args.Contains("-v");
            var a = args.Where(x => x != "-v").ToArray();
            int port = a.Length > 0 ? int.Parse(a[0]) : 14330;
            DbFile = Path.GetFullPath(a.Length > 1 ? a[1] : "Ixsator.db");
            bool created = !File.Exists(DbFile);
            using (var c = Session.Open())
            {
                new Catalog(c).Init();
                string seed = a.Length > 2 ? a[2] : "";
                if (created && File.Exists(seed))
                {
                    var s = new Session(null) { Db = c };
                    var o = new TdsOut();
                    if (!new Engine(s, new Catalog(c)).Run(File.ReadAllText(seed), null, o, false))
                        Console.Error.WriteLine("script " + seed + " failed");
                }
            }
            var l = new TcpListener(IPAddress.Loopback, port);
            l.Start();
            Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port}, database {DbFile}");
            while (true)
            {
                var client = l.AcceptTcpClient();
                client.NoDelay = true;
                new Thread(() => new Session(client).Run()) { IsBackground = true }.Start();
            }
        }
    }

    /// <summary>One client connection: login, then requests until the socket closes.</summary>
    sealed class Session
    {
        readonly TcpClient _client;
        Packets _p;
        public SqliteConnection Db;
        public bool FmtOnly, Browse;
        public string Database = "Ixsator";
        long _tran;
        static long _tranIds;

        public Session(TcpClient c) { _client = c; }
        public bool InTransaction => _tran != 0;

        public static SqliteConnection Open()
        {
            var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = Program.DbFile, Pooling = false, DefaultTimeout = 15 }.ToString());
            c.Open();
            return c;
        }

        public void Run()
        {
            try
            {
                using var stream = _client.GetStream();
                _p = new Packets(stream);
                while (true)
                {
                    var d = _p.Read(out byte type);
                    if (d == null) break;
                    var o = new TdsOut();
                    switch (type)
                    {
                        case 0x12: _p.Send(4, PreLogin()); continue;
                        case 0x10: Login(d, o); break;
                        case 0x01: Batch(d, o); break;
                        case 0x03: Rpc(d, o); break;
                        case 0x0E: Tm(d, o); break;
                        case 0x06: o.Done(0xFD, TdsOut.Attn, 0, 0); break;
                        default: o.Message(true, 50000, 20, $"Unsupported TDS message type 0x{type:X2}."); o.Done(0xFD, TdsOut.Error, 0, 0); break;
                    }
                    _p.Send(4, o.ToArray());
                }
            }
            catch (Exception e) when (e is IOException or SocketException or ObjectDisposedException) { }
            catch (Exception e) { Console.Error.WriteLine("session failed: " + e); }
            finally
            {
                if (_tran != 0) try { Exec("ROLLBACK"); } catch { }
                Db?.Dispose();
                _client.Dispose();
            }
        }

        /// <summary>
        /// Every prelogin is answered with encryption not supported, so a client that requires
        /// encryption cannot connect, whereas SQL Server can negotiate TLS.
        /// </summary>
        static byte[] PreLogin()
        {
            // VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS, terminator
            var opts = new (int id, byte[] data)[]
            {
                (0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }), (3, new byte[4]), (4, new byte[] { 0 })
            };
            var b = new List<byte>();
            int off = opts.Length * 5 + 1;
            foreach (var (id, data) in opts) { b.Add((byte)id); b.Add((byte)(off >> 8)); b.Add((byte)off); b.Add(0); b.Add((byte)data.Length); off += data.Length; }
            b.Add(0xFF);
            foreach (var (_, data) in opts) b.AddRange(data);
            return b.ToArray();
        }

        /// <summary>
        /// Any login name and password are accepted without a check. The database name only sets
        /// the context that is reported back, because every session opens the same database file.
        /// SQL Server authenticates the login and switches to the named database.
        /// </summary>
        void Login(byte[] d, TdsOut o)
        {
            int ib = BitConverter.ToUInt16(d, 68), cch = BitConverter.ToUInt16(d, 70);
            if (cch > 0) Database = Encoding.Unicode.GetString(d, ib, cch * 2);
            Db = Open();
            new Catalog(Db).Init();
            o.EnvChange(1, Database, "master");
            o.Message(false, 5701, 0, $"Changed database context to '{Database}'.");
            o.CollationEnv();
            o.EnvChange(2, "us_english", "");
            o.Message(false, 5703, 0, "Changed language setting to us_english.");
            o.EnvChange(4, _p.Size.ToString(), _p.Size.ToString());
            o.LoginAck();
            o.Done(0xFD, 0, 0, 0);
        }

        void Batch(byte[] d, TdsOut o)
        {
            var r = new TdsIn(d);
            r.SkipAllHeaders();
            string sql = r.Ucs((d.Length - r.P) / 2);
            Engine.Log("batch: " + sql.Replace("\r", " ").Replace("\n", " "));
            bool ok = new Engine(this, new Catalog(Db)).Run(sql, null, o, false);
            o.Done(0xFD, ok ? 0 : TdsOut.Error, 0, 0);
        }

        void Rpc(byte[] d, TdsOut o)
        {
            var r = new TdsIn(d);
            r.SkipAllHeaders();
            while (r.More)
            {
                int nl = r.U16();
                string proc = nl == 0xFFFF ? (r.U16() == 10 ? "sp_executesql" : "#proc") : r.Ucs(nl);
                r.U16();
                var ps = new List<RpcParam>();
                bool ok;
                try
                {
                    while (r.More && r.Peek != 0x80 && r.Peek != 0xFF) ps.Add(r.Param());
                    // Only sp_executesql is run, and any other procedure name gets error 2812,
                    // whereas SQL Server runs any stored procedure that exists.
                    if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) && !proc.EndsWith(".sp_executesql", StringComparison.OrdinalIgnoreCase))
                        throw new TdsError(2812, $"Could not find stored procedure '{proc}'.");
                    var sql = ps.Count > 0 ? ps[0].Value as string : null;
                    if (sql == null) throw new TdsError(8144, "Procedure sp_executesql expects parameter '@statement'.");
                    var binds = ps.Skip(2).Where(p => !string.IsNullOrEmpty(p.Name))
                        .ToDictionary(p => p.Name.ToLowerInvariant(), p => p.Value is DBNull ? null : p.Value);
                    Engine.Log("rpc: " + sql.Replace("\r", " ").Replace("\n", " ") + " | " + string.Join(", ", binds.Select(kv => kv.Key + "=" + kv.Value)));
                    ok = new Engine(this, new Catalog(Db)).Run(sql, binds, o, true);
                    if (ok)
                    {
                        int ord = 0;
                        foreach (var p in ps)
                        {
                            if (p.Output)
                            {
                                o.B(0xAC); o.U16(ord); o.BStr(p.Name); o.B(1); o.I32(0); o.U16(1);
                                o.Raw(p.TypeInfo); o.Raw(p.RawValue);
                            }
                            ord++;
                        }
                        o.ReturnStatus(0);
                    }
                }
                catch (TdsError e)
                {
                    o.Message(true, e.Number, 16, e.Message);
                    ok = false;
                }
                o.Done(0xFE, ok ? 0 : TdsOut.Error, 0xE0, 0);
                if (r.More) r.B();
                if (!ok) break;
            }
        }

        void Tm(byte[] d, TdsOut o)
        {
            var r = new TdsIn(d);
            r.SkipAllHeaders();
            int type = r.U16();
            try
            {
                switch (type)
                {
                    case 5: Begin(); o.EnvChangeBytes(8, BitConverter.GetBytes(_tran), new byte[0]); break;
                    case 7:
                    case 8:
                    {
                        long old = _tran;
                        if (type == 7) Commit(); else Rollback();
                        o.EnvChangeBytes(type == 7 ? 9 : 10, new byte[0], BitConverter.GetBytes(old));
                        if (r.More) { r.BStr(); if (r.More && (r.B() & 1) != 0) { Begin(); o.EnvChangeBytes(8, BitConverter.GetBytes(_tran), new byte[0]); } }
                        break;
                    }
                    default: break; // save points and distributed transactions are not used
                }
                o.Done(0xFD, 0, 0, 0);
            }
            catch (Exception e)
            {
                o.Message(true, e is TdsError t ? t.Number : 50000, 16, e.Message);
                o.Done(0xFD, TdsOut.Error, 0, 0);
            }
        }

        void Exec(string sql)
        {
            using var k = Db.CreateCommand();
            k.CommandText = sql;
            k.ExecuteNonQuery();
        }

        public void Begin()
        {
            // A second BEGIN throws here instead of nesting, whereas SQL Server allows nested
            // BEGIN TRANSACTION and counts the level in @@TRANCOUNT.
            if (_tran != 0) throw new TdsError(50000, "A transaction is already open on this connection (nested transactions are not supported by this stand-in).");
            Exec("BEGIN");
            _tran = Interlocked.Increment(ref _tranIds);
        }

        public void Commit()
        {
            if (_tran == 0) throw new TdsError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            Exec("COMMIT");
            _tran = 0;
        }

        public void Rollback()
        {
            if (_tran == 0) throw new TdsError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            _tran = 0;
            Exec("ROLLBACK");
            new Catalog(Db).Reload(); // DDL of the transaction is gone again
        }
    }
}
