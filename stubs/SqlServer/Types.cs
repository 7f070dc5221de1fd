// Stand-in for SQL Server used by the project's programs and tests:
// maps declared column types to TDS types and reads/writes TDS values.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace SqlServer
{
    class ColType
    {
        const byte IntN = 0x26, BitN = 0x68, FltN = 0x6D, DateTimN = 0x6F, DecimalN = 0x6A, Guid = 0x24,
            NVarChar = 0xE7, VarBinary = 0xA5, Binary = 0xAD;
        public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
        static readonly DateTime Base = new DateTime(1900, 1, 1);
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        public byte Tds;
        public int Len;          // bytes; -1 = (max), sent in chunks
        public byte Prec, Scale;
        public uint UserType;
        int fixedLen, lenBytes;  // how a value's length is sent: 0 fixed, 1 byte, 2 ushort, 4 int

        public bool IsString => Tds == NVarChar;

        // The TDS type of a result column from its declared type, or from its values when it has none.
        public static ColType For(string decl, List<object[]> rows, int col)
        {
            string d = (decl ?? "").ToLowerInvariant();
            int paren = d.IndexOf('(');
            string name = (paren < 0 ? d : d.Substring(0, paren)).Trim();
            var args = paren < 0 ? new string[0] : d.Substring(paren + 1).TrimEnd(')', ' ').Split(',');
            int n = args.Length > 0 && int.TryParse(args[0].Trim(), out var a) ? a : 0;
            var vals = rows.Select(r => r[col]).Where(v => v != null).ToList();
            if (name == "")
                name = vals.Count == 0 || vals[0] is long ? "int" : vals[0] is double ? "float" : vals[0] is byte[] ? "varbinary" : "nvarchar";
            // Every type whose name contains date is sent as datetime, money and smallmoney as
            // decimal(19,4), char, varchar and text as nvarchar, and text and image as max-length
            // types, whereas SQL Server sends each of these as its own TDS type.
            var t = new ColType { Tds = NVarChar };
            if (name.Contains("int"))
            {
                t.Tds = IntN;
                t.Len = name == "bigint" ? 8 : name == "smallint" ? 2 : name == "tinyint" ? 1 : 4;
                long max = t.Len == 1 ? 255 : t.Len == 2 ? short.MaxValue : t.Len == 4 ? int.MaxValue : long.MaxValue;
                long min = t.Len == 1 ? 0 : -max - 1;
                if (vals.Any(v => v is long l && (l > max || l < min))) t.Len = 8;
            }
            else if (name == "bit") { t.Tds = BitN; t.Len = 1; }
            else if (name == "float" || name == "real" || name == "double") { t.Tds = FltN; t.Len = 8; }
            else if (name == "decimal" || name == "numeric" || name.Contains("money"))
            {
                t.Tds = DecimalN; t.Len = 17;
                t.Prec = (byte)(name.Contains("money") ? 19 : n > 0 ? n : 18);
                t.Scale = (byte)(name.Contains("money") ? 4 : args.Length > 1 ? int.Parse(args[1].Trim()) : 0);
            }
            else if (name.Contains("date")) { t.Tds = DateTimN; t.Len = 8; }
            else if (name == "uniqueidentifier") { t.Tds = Guid; t.Len = 16; }
            else if (name == "timestamp" || name == "rowversion") { t.Tds = Binary; t.Len = 8; t.UserType = 0x50; }
            else
            {
                bool bin = name.Contains("binary") || name == "image" || name == "blob";
                t.Tds = bin ? VarBinary : NVarChar;
                t.Len = n < 0 || name == "image" || name.Contains("text") ? -1 : (n == 0 ? 8000 : bin ? n : n * 2);
                if (t.Len > 8000 || vals.Any(v => (bin ? Bytes(v).Length : Str(v).Length * 2) > t.Len)) t.Len = -1;
            }
            return t;
        }

        public void WriteInfo(TdsOut o)
        {
            o.B(Tds);
            if (Tds == DecimalN) { o.B(Len); o.B(Prec); o.B(Scale); }
            else if (Tds == NVarChar || Tds == VarBinary || Tds == Binary)
            {
                o.U16(Len < 0 ? 0xFFFF : Len);
                if (IsString) o.Bytes(Collation);
            }
            else o.B(Len);
        }

        public void WriteValue(TdsOut o, object v)
        {
            bool varLen = Tds == NVarChar || Tds == VarBinary || Tds == Binary;
            if (v == null)
            {
                if (Len < 0) o.I64(-1); else if (varLen) o.U16(0xFFFF); else o.B(0);
                return;
            }
            if (varLen)
            {
                var b = IsString ? Encoding.Unicode.GetBytes(Str(v)) : Bytes(v);
                if (Tds == Binary) Array.Resize(ref b, Len);
                if (Len >= 0) { o.U16(b.Length); o.Bytes(b); return; }
                o.I64(b.Length);
                if (b.Length > 0) { o.I32(b.Length); o.Bytes(b); }
                o.I32(0);
                return;
            }
            o.B(Len);
            switch (Tds)
            {
                case IntN:
                    long l = Convert.ToInt64(v, Inv);
                    if (Len == 1) o.B((byte)l); else if (Len == 2) o.W.Write((short)l); else if (Len == 4) o.I32((int)l); else o.I64(l);
                    break;
                case BitN: o.B(Convert.ToInt64(v, Inv) != 0 ? 1 : 0); break;
                case FltN: o.W.Write(Convert.ToDouble(v, Inv)); break;
                case Guid: o.Bytes((v is byte[] g ? new Guid(g) : System.Guid.Parse(Str(v))).ToByteArray()); break;
                case DateTimN:
                    var dt = v is DateTime x ? x : DateTime.Parse(Str(v), Inv);
                    o.I32((int)(dt.Date - Base).TotalDays);
                    o.W.Write((uint)Math.Min(25919999, Math.Round(dt.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond)));
                    break;
                case DecimalN:
                    var m = decimal.Truncate(Math.Round(Convert.ToDecimal(v, Inv), Scale) * (decimal)Math.Pow(10, Scale));
                    var bits = decimal.GetBits(m);
                    o.B(m < 0 ? 0 : 1); o.I32(bits[0]); o.I32(bits[1]); o.I32(bits[2]); o.I32(0);
                    break;
            }
        }

        static string Str(object v) => v is byte[] b ? Encoding.UTF8.GetString(b) : Convert.ToString(v, Inv);
        static byte[] Bytes(object v) => v as byte[] ?? Encoding.UTF8.GetBytes(Str(v));

        // TYPE_INFO of a parameter (RPC) or of a bulk-load column, as the client sends it.
        public static ColType ReadInfo(BinaryReader r)
        {
            var t = new ColType { Tds = r.ReadByte() };
            switch (t.Tds)
            {
                case 0x30: case 0x32: t.fixedLen = 1; break;            // tinyint, bit
                case 0x34: t.fixedLen = 2; break;                       // smallint
                case 0x38: case 0x3B: case 0x3A: case 0x7A: t.fixedLen = 4; break;
                case 0x7F: case 0x3E: case 0x3D: case 0x3C: t.fixedLen = 8; break;
                case IntN: case BitN: case FltN: case DateTimN: case 0x6E: case Guid:
                    t.lenBytes = 1; t.Len = r.ReadByte(); break;
                case DecimalN: case 0x6C:
                    t.lenBytes = 1; t.Len = r.ReadByte(); t.Prec = r.ReadByte(); t.Scale = r.ReadByte(); break;
                case VarBinary: case Binary: case 0xA7: case 0xAF: case NVarChar: case 0xEF:
                    t.lenBytes = 2; t.Len = r.ReadUInt16();
                    if (t.Len == 0xFFFF) t.Len = -1;
                    if (t.Tds != VarBinary && t.Tds != Binary) r.ReadBytes(5);
                    break;
                case 0x22: case 0x23: case 0x63:                        // image, text, ntext
                    t.lenBytes = 4; t.Len = r.ReadInt32();
                    if (t.Tds != 0x22) r.ReadBytes(5);
                    break;
                // Types not listed here throw, among them date, time, datetime2, datetimeoffset,
                // xml and table-valued parameters, all of which SQL Server accepts.
                default: throw new NotSupportedException("TDS type 0x" + t.Tds.ToString("X2") + " is not supported");
            }
            return t;
        }

        public object ReadValue(BinaryReader r)
        {
            byte[] d;
            if (fixedLen > 0) d = r.ReadBytes(fixedLen);
            else if (Len < 0) d = ReadPlp(r);
            else
            {
                int n = lenBytes == 1 ? r.ReadByte() : lenBytes == 2 ? r.ReadUInt16() : r.ReadInt32();
                bool isNull = lenBytes == 1 ? n == 0 : lenBytes == 2 ? n == 0xFFFF : n < 0;
                d = isNull ? null : r.ReadBytes(n);
            }
            if (d == null) return null;
            switch (Tds)
            {
                case IntN: case 0x30: case 0x34: case 0x38: case 0x7F:
                    return d.Length == 1 ? d[0] : d.Length == 2 ? BitConverter.ToInt16(d, 0) : d.Length == 4 ? BitConverter.ToInt32(d, 0) : BitConverter.ToInt64(d, 0);
                case BitN: case 0x32: return d[0] != 0;
                case FltN: case 0x3E: case 0x3B: return d.Length == 4 ? BitConverter.ToSingle(d, 0) : BitConverter.ToDouble(d, 0);
                case DateTimN: case 0x3D: case 0x3A:
                    if (d.Length == 4) return Base.AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2));
                    return Base.AddDays(BitConverter.ToInt32(d, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, 4) * 10 / 3.0));
                case 0x6E: case 0x3C: case 0x7A:
                    long money = d.Length == 4 ? BitConverter.ToInt32(d, 0) : ((long)BitConverter.ToInt32(d, 0) << 32) | BitConverter.ToUInt32(d, 4);
                    return money / 10000m;
                case DecimalN: case 0x6C:
                    Array.Resize(ref d, 17);
                    return new decimal(BitConverter.ToInt32(d, 1), BitConverter.ToInt32(d, 5), BitConverter.ToInt32(d, 9), d[0] == 0, Scale);
                case Guid: return new Guid(d);
                case NVarChar: case 0xEF: case 0x63: return Encoding.Unicode.GetString(d);
                // Single-byte strings are decoded with one fixed code page, and ReadInfo skips the
                // collation bytes the client sent, whereas SQL Server decodes them by that
                // collation.
                case 0xA7: case 0xAF: case 0x23: return Encoding.GetEncoding(28591).GetString(d);
                default: return d;
            }
        }

        static byte[] ReadPlp(BinaryReader r)
        {
            if (r.ReadUInt64() == ulong.MaxValue) return null;
            var ms = new MemoryStream();
            for (int n; (n = r.ReadInt32()) != 0;) ms.Write(r.ReadBytes(n), 0, n);
            return ms.ToArray();
        }
    }
}
