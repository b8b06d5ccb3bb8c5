// Stand-in for Microsoft SQL Server: the TDS 7.4 wire format (packets, tokens, data types) as far as
// the program's SqlClient uses it. Written from the protocol description, not from any server code.
using System;
using System.Collections.Generic;
using System.IO;
using System.Numerics;
using System.Text;

namespace SqlServerStandIn
{
    /// <summary>Reads and writes whole TDS messages split into packets.</summary>
    sealed class Packets
    {
        readonly Stream _s;
        public int Size = 4096;
        public Packets(Stream s) { _s = s; }

        public byte[] Read(out byte type)
        {
            type = 0;
            var ms = new MemoryStream();
            while (true)
            {
                var h = ReadExact(8);
                if (h == null) return null;
                type = h[0];
                var body = ReadExact(((h[2] << 8) | h[3]) - 8);
                if (body == null) return null;
                ms.Write(body, 0, body.Length);
                if ((h[1] & 1) != 0) return ms.ToArray();
            }
        }

        byte[] ReadExact(int n)
        {
            var b = new byte[n];
            for (int o = 0; o < n;)
            {
                int r = _s.Read(b, o, n - o);
                if (r <= 0) return null;
                o += r;
            }
            return b;
        }

        public void Send(byte type, byte[] data)
        {
            int max = Size - 8, id = 1, o = 0;
            do
            {
                int n = Math.Min(max, data.Length - o);
                bool last = o + n >= data.Length;
                // The SPID bytes of each packet header are always left at zero, whereas SQL Server
                // puts the session's SPID there.
                var h = new byte[] { type, (byte)(last ? 1 : 0), (byte)((n + 8) >> 8), (byte)((n + 8) & 0xFF), 0, 0, (byte)id++, 0 };
                _s.Write(h, 0, 8);
                _s.Write(data, o, n);
                o += n;
            } while (o < data.Length);
            _s.Flush();
        }
    }

    /// <summary>A T-SQL column type as declared: name plus length/precision/scale (-1 = max).</summary>
    sealed class SqlType
    {
        public string Name = "nvarchar";
        public int Len = 4000, Prec = 18, Scale = 0;
        public bool IsChar => Name is "char" or "varchar" or "nchar" or "nvarchar" or "text" or "ntext" or "sysname" or "xml";
        public bool IsDate => Name is "datetime" or "smalldatetime" or "date" or "datetime2" or "datetimeoffset";
        public bool IsBinary => Name is "binary" or "varbinary" or "image";
        public bool IsRowVersion => Name is "timestamp" or "rowversion";
    }

    /// <summary>One result column as it goes into COLMETADATA.</summary>
    sealed class Col
    {
        public string Name, BaseTable, BaseColumn;
        public SqlType Type;
        public bool Nullable = true, Identity, Key, Expression = true;
    }

    /// <summary>Builds a token stream (the data of one tabular result message).</summary>
    sealed class TdsOut
    {
        public readonly MemoryStream M = new MemoryStream();
        static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // Latin1_General, CI_AS, code page 1252
        static readonly DateTime Base1900 = new DateTime(1900, 1, 1);

        public void B(int v) => M.WriteByte((byte)v);
        public void U16(int v) { B(v); B(v >> 8); }
        public void I32(int v) { U16(v); U16(v >> 16); }
        public void I64(long v) { I32((int)v); I32((int)(v >> 32)); }
        public void Raw(byte[] b) => M.Write(b, 0, b.Length);
        public void BStr(string s) { s ??= ""; B(s.Length); Raw(Encoding.Unicode.GetBytes(s)); }
        public void UStr(string s) { s ??= ""; U16(s.Length); Raw(Encoding.Unicode.GetBytes(s)); }
        public byte[] ToArray() => M.ToArray();

        static byte[] Ucs(string s) => Encoding.Unicode.GetBytes(s ?? "");

        // Token with a USHORT length prefix: body written by the action.
        void Sized(int token, Action<TdsOut> body)
        {
            var t = new TdsOut();
            body(t);
            var b = t.ToArray();
            B(token); U16(b.Length); Raw(b);
        }

        public void EnvChange(int type, string nv, string ov) => Sized(0xE3, t => { t.B(type); t.BStr(nv); t.BStr(ov); });
        public void EnvChangeBytes(int type, byte[] nv, byte[] ov) => Sized(0xE3, t =>
        {
            t.B(type); t.B(nv.Length); t.Raw(nv); t.B(ov.Length); t.Raw(ov);
        });
        public void CollationEnv() => EnvChangeBytes(7, Collation, new byte[0]);

        public void LoginAck() => Sized(0xAD, t =>
        {
            // The TDS version and the product version after the name are fixed bytes in this stub,
            // where SQL Server reports the versions it actually runs.
            t.B(1); t.Raw(new byte[] { 0x74, 0x00, 0x00, 0x04 });
            t.BStr("Microsoft SQL Server"); t.Raw(new byte[] { 15, 0, 0x07, 0xD0 });
        });

        public void Message(bool error, int number, int cls, string text) => Sized(error ? 0xAA : 0xAB, t =>
        {
            // The state is always 1, the server name always STANDIN, the procedure name empty and
            // the line number 1, whereas SQL Server fills these in from the actual error and
            // batch.
            t.I32(number); t.B(1); t.B(cls); t.UStr(text); t.BStr("STANDIN"); t.BStr(""); t.I32(1);
        });

        public const int More = 1, Error = 2, Count = 0x10, Attn = 0x20;
        public void Done(int token, int status, int curCmd, long rows) { B(token); U16(status); U16(curCmd); I64(rows); }

        public void ReturnStatus(int v) { B(0x79); I32(v); }

        // ---- result sets ----------------------------------------------------------------

        static bool Plp(SqlType t) => t.Name is "text" or "ntext" or "xml" or "image" || t.Len < 0 || t.Len > 4000 && t.IsChar || t.Len > 8000;

        public void ColMetadata(IList<Col> cols)
        {
            B(0x81); U16(cols.Count);
            foreach (var c in cols)
            {
                var t = c.Type;
                I32(t.IsRowVersion ? 0x50 : 0);
                int flags = (c.Nullable ? 1 : 0) | (c.Identity ? 0x10 : 0) | (c.Key ? 0x4000 : 0);
                if (!c.Expression && !c.Identity && !t.IsRowVersion) flags |= 0x08; // updatable "unknown", as the server reports table columns
                U16(flags);
                TypeInfo(t, c.Nullable);
                BStr(c.Name);
            }
        }

        // A NOT NULL column of a fixed-size type goes as the fixed type (no length bytes), as the client expects.
        static int Fixed(SqlType t) => t.Name switch
        {
            "int" => 0x38, "bigint" => 0x7F, "smallint" => 0x34, "tinyint" => 0x30, "bit" => 0x32, "money" => 0x3C, "smallmoney" => 0x7A,
            "float" => 0x3E, "real" => 0x3B, "datetime" or "smalldatetime" or "date" or "datetime2" or "datetimeoffset" => 0x3D, _ => 0
        };

        void TypeInfo(SqlType t, bool nullable)
        {
            if (!nullable && Fixed(t) != 0) { B(Fixed(t)); return; }
            switch (t.Name)
            {
                case "bigint": B(0x26); B(8); break;
                case "int": B(0x26); B(4); break;
                case "smallint": B(0x26); B(2); break;
                case "tinyint": B(0x26); B(1); break;
                case "bit": B(0x68); B(1); break;
                case "money": B(0x6E); B(8); break;
                case "smallmoney": B(0x6E); B(4); break;
                case "float": B(0x6D); B(8); break;
                case "real": B(0x6D); B(4); break;
                // Decimal and numeric always declare a 17-byte value whatever the precision, while
                // SQL Server sizes them by precision (5, 9, 13 or 17 bytes).
                case "decimal": case "numeric": B(0x6A); B(17); B(t.Prec); B(t.Scale); break;
                // Every date type is described as 8-byte datetime here, so date, smalldatetime,
                // datetime2 and datetimeoffset lose their own wire types and datetime2 time is
                // rounded to 1/300 second; SQL Server sends each as its own type.
                case "datetime": case "smalldatetime": case "date": case "datetime2": case "datetimeoffset": B(0x6F); B(8); break;
                case "uniqueidentifier": B(0x24); B(16); break;
                case "timestamp": case "rowversion": B(0xAD); U16(8); break;
                case "binary": case "varbinary": case "image": B(0xA5); U16(Plp(t) ? 0xFFFF : Math.Max(1, t.Len)); break;
                default: B(0xE7); U16(Plp(t) ? 0xFFFF : Math.Max(1, t.Len) * 2); Raw(Collation); break;
            }
        }

        public void TabName(IList<string> tables)
        {
            Sized(0xA4, t => { foreach (var n in tables) { t.B(1); t.UStr(n); } });
        }

        public void ColInfo(IList<Col> cols, IList<string> tables)
        {
            Sized(0xA5, t =>
            {
                for (int i = 0; i < cols.Count; i++)
                {
                    var c = cols[i];
                    int tab = c.Expression ? 0 : tables.IndexOf(c.BaseTable) + 1;
                    bool diff = !c.Expression && !string.Equals(c.Name, c.BaseColumn, StringComparison.Ordinal);
                    t.B(i + 1); t.B(tab); t.B((c.Expression ? 0x04 : 0) | (c.Key ? 0x08 : 0) | (diff ? 0x20 : 0));
                    if (diff) t.BStr(c.BaseColumn);
                }
            });
        }

        public void Row(IList<Col> cols, object[] vals)
        {
            B(0xD1);
            for (int i = 0; i < cols.Count; i++)
            {
                var c = cols[i];
                bool fixedType = !c.Nullable && Fixed(c.Type) != 0;
                var v = vals[i];
                if (fixedType && v is null or DBNull) v = c.Type.IsDate ? "1900-01-01" : 0L;
                var t = new TdsOut();
                try { t.Value(c.Type, v); }
                catch (Exception e) when (e is TdsError or FormatException or InvalidCastException or OverflowException)
                {
                    // a stored value the declared type cannot take goes out as NULL (or zero)
                    t = new TdsOut();
                    t.Value(c.Type, fixedType ? (c.Type.IsDate ? "1900-01-01" : 0L) : null);
                }
                var b = t.ToArray();
                if (fixedType) M.Write(b, 1, b.Length - 1); // without the length byte
                else Raw(b);
            }
        }

        void Value(SqlType t, object v)
        {
            if (v is DBNull) v = null;
            switch (t.Name)
            {
                case "bigint": case "int": case "smallint": case "tinyint":
                {
                    long? n = Values.ToLong(v);
                    int size = t.Name == "bigint" ? 8 : t.Name == "int" ? 4 : t.Name == "smallint" ? 2 : 1;
                    if (n == null) { B(0); break; }
                    B(size);
                    if (size == 8) I64(n.Value); else if (size == 4) I32((int)n.Value); else if (size == 2) U16((int)n.Value); else B((int)n.Value);
                    break;
                }
                case "bit":
                {
                    long? n = Values.ToLong(v);
                    if (n == null) B(0); else { B(1); B(n.Value != 0 ? 1 : 0); }
                    break;
                }
                case "float": case "real":
                {
                    double? d = Values.ToDouble(v);
                    if (d == null) B(0);
                    else if (t.Name == "real") { B(4); Raw(BitConverter.GetBytes((float)d.Value)); }
                    else { B(8); Raw(BitConverter.GetBytes(d.Value)); }
                    break;
                }
                case "money": case "smallmoney":
                {
                    decimal? d = Values.ToDecimal(v);
                    if (d == null) { B(0); break; }
                    long m = (long)Math.Round(d.Value * 10000m);
                    if (t.Name == "smallmoney") { B(4); I32((int)m); }
                    else { B(8); I32((int)(m >> 32)); I32((int)m); }
                    break;
                }
                case "decimal": case "numeric":
                {
                    decimal? d = Values.ToDecimal(v);
                    if (d == null) { B(0); break; }
                    var scaled = new BigInteger(Math.Round(d.Value * Pow10(t.Scale)));
                    B(17); B(scaled.Sign >= 0 ? 1 : 0);
                    var mag = BigInteger.Abs(scaled).ToByteArray();
                    var buf = new byte[16];
                    Array.Copy(mag, buf, Math.Min(16, mag.Length));
                    Raw(buf);
                    break;
                }
                case "datetime": case "smalldatetime": case "date": case "datetime2": case "datetimeoffset":
                {
                    DateTime? d = Values.ToDate(v);
                    if (d == null) { B(0); break; }
                    var dt = d.Value;
                    int days = (int)(dt.Date - Base1900).TotalDays;
                    long ticks = (long)Math.Round((dt - dt.Date).Ticks / (TimeSpan.TicksPerMillisecond * 10m / 3m));
                    B(8); I32(days); I32((int)ticks);
                    break;
                }
                case "uniqueidentifier":
                {
                    Guid? g = Values.ToGuid(v);
                    if (g == null) B(0); else { B(16); Raw(g.Value.ToByteArray()); }
                    break;
                }
                case "timestamp": case "rowversion": case "binary": case "varbinary": case "image":
                {
                    byte[] b = v == null ? null : v as byte[] ?? Encoding.UTF8.GetBytes(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture));
                    if (t.IsRowVersion && b != null && b.Length != 8) Array.Resize(ref b, 8);
                    if (Plp(t) && !t.IsRowVersion) PlpValue(b);
                    else if (b == null) U16(0xFFFF);
                    else { U16(b.Length); Raw(b); }
                    break;
                }
                default:
                {
                    string s = v == null ? null : Values.ToText(v);
                    if (Plp(t)) PlpValue(s == null ? null : Ucs(s));
                    else if (s == null) U16(0xFFFF);
                    else { var b = Ucs(s); U16(b.Length); Raw(b); }
                    break;
                }
            }
        }

        static decimal Pow10(int n) { decimal d = 1; while (n-- > 0) d *= 10; return d; }

        void PlpValue(byte[] b)
        {
            if (b == null) { I64(-1); return; }
            I64(b.Length);
            if (b.Length > 0) { I32(b.Length); Raw(b); }
            I32(0);
        }
    }

    /// <summary>One parameter of an RPC request, decoded.</summary>
    sealed class RpcParam
    {
        public string Name;
        public bool Output;
        public object Value; // long, double, string, byte[] or DBNull
        public byte[] TypeInfo, RawValue;
        public bool IsText;
    }

    /// <summary>Decodes the parts of client messages: RPC parameters and their TDS values.</summary>
    sealed class TdsIn
    {
        readonly byte[] _d;
        public int P;
        static readonly Encoding Cp1252;
        static TdsIn()
        {
            Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
            Cp1252 = Encoding.GetEncoding(1252);
        }
        public TdsIn(byte[] d, int p = 0) { _d = d; P = p; }
        public bool More => P < _d.Length;
        public int Peek => _d[P];
        public int B() => _d[P++];
        public int U16() { int v = _d[P] | (_d[P + 1] << 8); P += 2; return v; }
        public int I32() { int v = BitConverter.ToInt32(_d, P); P += 4; return v; }
        public long I64() { long v = BitConverter.ToInt64(_d, P); P += 8; return v; }
        public byte[] Bytes(int n) { var b = new byte[n]; Array.Copy(_d, P, b, 0, n); P += n; return b; }
        public string Ucs(int chars) { var s = Encoding.Unicode.GetString(_d, P, chars * 2); P += chars * 2; return s; }
        public string BStr() => Ucs(B());
        /// <summary>
        /// Only the total length of ALL_HEADERS is used here, and the headers inside it, such as
        /// the transaction descriptor, are skipped unread, whereas SQL Server reads them.
        /// </summary>
        public void SkipAllHeaders() { if (_d.Length >= 4) P += BitConverter.ToInt32(_d, 0); }

        public RpcParam Param()
        {
            var p = new RpcParam { Name = BStr() };
            p.Output = (B() & 1) != 0;
            int start = P, type = B();
            int len = 0, scale = 0;
            bool isChar = false, isUni = false, plp = false, isLong = false;
            switch (type)
            {
                case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24: len = B(); break;
                case 0x6A: case 0x6C: len = B(); B(); scale = B(); break;
                case 0x28: break;
                case 0x29: case 0x2A: case 0x2B: scale = B(); break;
                case 0xA5: case 0xAD: len = U16(); plp = len == 0xFFFF; break;
                case 0xA7: case 0xAF: case 0xE7: case 0xEF:
                    len = U16(); plp = len == 0xFFFF; P += 5; isChar = true; isUni = type >= 0xE7; break;
                case 0x23: case 0x63: I32(); P += 5; isChar = true; isUni = type == 0x63; isLong = true; break;
                case 0x22: I32(); isLong = true; break;
                case 0x30: case 0x32: case 0x34: case 0x38: case 0x3A: case 0x3B: case 0x3C: case 0x3D: case 0x3E: case 0x7A: case 0x7F: case 0x1F: break;
                default: throw new TdsError(8009, $"The incoming RPC request has an unsupported data type 0x{type:X2} for parameter {p.Name}.");
            }
            p.TypeInfo = new byte[P - start];
            Array.Copy(_d, start, p.TypeInfo, 0, p.TypeInfo.Length);
            int vstart = P;
            p.IsText = isChar;
            p.Value = ReadValue(type, len, scale, isChar, isUni, plp, isLong) ?? DBNull.Value;
            p.RawValue = new byte[P - vstart];
            Array.Copy(_d, vstart, p.RawValue, 0, p.RawValue.Length);
            return p;
        }

        object ReadValue(int type, int len, int scale, bool isChar, bool isUni, bool plp, bool isLong)
        {
            byte[] data;
            if (plp)
            {
                long total = I64();
                if (total == -1) return null;
                var ms = new MemoryStream();
                for (int n; (n = I32()) != 0;) ms.Write(Bytes(n), 0, n);
                data = ms.ToArray();
            }
            else if (isLong)
            {
                int n = I32();
                if (n == -1) return null;
                data = Bytes(n);
            }
            else if (type >= 0xA0)
            {
                int n = U16();
                if (n == 0xFFFF) return null;
                data = Bytes(n);
            }
            else
            {
                int n = FixedLen(type);
                if (n < 0) { n = B(); if (n == 0) return null; }
                if (type == 0x1F) return null;
                data = Bytes(n);
            }
            if (isChar) return isUni ? Encoding.Unicode.GetString(data) : Cp1252.GetString(data);
            switch (type)
            {
                case 0xA5: case 0xAD: case 0x22: return data;
                case 0x30: case 0x34: case 0x38: case 0x7F: case 0x26:
                    return data.Length switch { 1 => (long)data[0], 2 => (long)BitConverter.ToInt16(data, 0), 4 => (long)BitConverter.ToInt32(data, 0), _ => BitConverter.ToInt64(data, 0) };
                case 0x32: case 0x68: return (long)(data[0] != 0 ? 1 : 0);
                case 0x3B: case 0x3E: case 0x6D: return data.Length == 4 ? BitConverter.ToSingle(data, 0) : BitConverter.ToDouble(data, 0);
                case 0x3C: case 0x7A: case 0x6E:
                    return data.Length == 4 ? BitConverter.ToInt32(data, 0) / 10000.0
                        : (((long)BitConverter.ToInt32(data, 0) << 32) | BitConverter.ToUInt32(data, 4)) / 10000.0;
                case 0x3A: case 0x3D: case 0x6F:
                {
                    DateTime d = data.Length == 4
                        ? new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(data, 0)).AddMinutes(BitConverter.ToUInt16(data, 2))
                        : new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(data, 0)).AddTicks((long)(BitConverter.ToUInt32(data, 4) * (TimeSpan.TicksPerMillisecond * 10m / 3m)));
                    return Values.DateText(d);
                }
                case 0x6A: case 0x6C:
                {
                    var mag = new byte[data.Length];
                    Array.Copy(data, 1, mag, 0, data.Length - 1);
                    var bi = new BigInteger(mag);
                    // Decimal and numeric parameters become a double here, so digits beyond double
                    // precision are lost, whereas SQL Server keeps the exact value.
                    double v = (double)bi / Math.Pow(10, scale);
                    return data[0] == 1 ? v : -v;
                }
                case 0x24: return new Guid(data).ToString().ToUpperInvariant();
                case 0x28: return Values.DateText(DateFrom3(data, 0));
                case 0x2A: case 0x2B:
                {
                    int tlen = data.Length - 3 - (type == 0x2B ? 2 : 0);
                    long t = 0;
                    for (int i = tlen - 1; i >= 0; i--) t = (t << 8) | data[i];
                    for (int i = scale; i < 7; i++) t *= 10;
                    return Values.DateText(DateFrom3(data, tlen).AddTicks(t));
                }
                case 0x29:
                {
                    long t = 0;
                    for (int i = data.Length - 1; i >= 0; i--) t = (t << 8) | data[i];
                    for (int i = scale; i < 7; i++) t *= 10;
                    return new TimeSpan(t).ToString();
                }
            }
            return null;
        }

        static DateTime DateFrom3(byte[] b, int o) => new DateTime(1, 1, 1).AddDays(b[o] | (b[o + 1] << 8) | (b[o + 2] << 16));

        static int FixedLen(int type) => type switch
        {
            0x30 => 1, 0x32 => 1, 0x34 => 2, 0x38 => 4, 0x3A => 4, 0x3B => 4, 0x3C => 8, 0x3D => 8, 0x3E => 8, 0x7A => 4, 0x7F => 8, 0x1F => 0,
            _ => -1
        };
    }

    /// <summary>An error that goes to the client as a TDS ERROR token.</summary>
    sealed class TdsError : Exception
    {
        public readonly int Number;
        public TdsError(int number, string message) : base(message) { Number = number; }
    }
}
