// Stands in for SQL Server: the TDS packet and token layer (MS-TDS), as far as System.Data.SqlClient uses it.
using System;
using System.Collections.Generic;
using System.IO;
using System.Numerics;
using System.Text;

namespace SqlServerStandIn
{
    /// <summary>TDS packet types and token codes (MS-TDS 2.2.3, 2.2.7).</summary>
    static class TdsCodes
    {
        public const byte SqlBatch = 0x01, Rpc = 0x03, TabularResult = 0x04, Attention = 0x06, TransactionManager = 0x0E, Login7 = 0x10, PreLogin = 0x12;
        public const byte ColMetadata = 0x81, Error = 0xAA, Info = 0xAB, ReturnValue = 0xAC, LoginAck = 0xAD, Row = 0xD1, ReturnStatus = 0x79,
            EnvChange = 0xE3, Done = 0xFD, DoneProc = 0xFE, DoneInProc = 0xFF;
        public const ushort DoneFinal = 0x00, DoneMore = 0x01, DoneError = 0x02, DoneCount = 0x10, DoneAttn = 0x20;
        public const ushort CmdSelect = 0xC1, CmdInsert = 0xC3, CmdDelete = 0xC4, CmdUpdate = 0xC5;
        /// <summary>The collation sent with every character type: SQL_Latin1_General_CP1_CI_AS.</summary>
        public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
    }

    enum TdsKind { Int1, Int2, Int4, Int8, Bit, Decimal, Float4, Float8, DateTime, NVarChar, NChar, NVarCharMax, VarChar, Char, VarBinary, Guid, Date }

    /// <summary>A column or parameter type as TDS describes it.</summary>
    sealed class TdsType
    {
        public TdsKind Kind;
        public int Length;      // characters for the character types, bytes for binary
        public byte Precision, Scale;

        public TdsType(TdsKind kind, int length = 0, byte precision = 0, byte scale = 0) { Kind = kind; Length = length; Precision = precision; Scale = scale; }

        public static int DecimalLength(int precision) => precision <= 9 ? 5 : precision <= 19 ? 9 : precision <= 28 ? 13 : 17;

        public void WriteTypeInfo(TdsBuffer b)
        {
            switch (Kind)
            {
                case TdsKind.Int1: b.Byte(0x26); b.Byte(1); break;
                case TdsKind.Int2: b.Byte(0x26); b.Byte(2); break;
                case TdsKind.Int4: b.Byte(0x26); b.Byte(4); break;
                case TdsKind.Int8: b.Byte(0x26); b.Byte(8); break;
                case TdsKind.Bit: b.Byte(0x68); b.Byte(1); break;
                case TdsKind.Decimal: b.Byte(0x6A); b.Byte((byte)DecimalLength(Precision)); b.Byte(Precision); b.Byte(Scale); break;
                case TdsKind.Float4: b.Byte(0x6D); b.Byte(4); break;
                case TdsKind.Float8: b.Byte(0x6D); b.Byte(8); break;
                // A date column is described and sent as an 8-byte datetime rather than as SQL
                // Server's 3-byte date type, so the client sees it as datetime.
                case TdsKind.DateTime: case TdsKind.Date: b.Byte(0x6F); b.Byte(8); break;
                case TdsKind.NVarChar: b.Byte(0xE7); b.UShort((ushort)(Length * 2)); b.Bytes(TdsCodes.Collation); break;
                case TdsKind.NChar: b.Byte(0xEF); b.UShort((ushort)(Length * 2)); b.Bytes(TdsCodes.Collation); break;
                case TdsKind.NVarCharMax: b.Byte(0xE7); b.UShort(0xFFFF); b.Bytes(TdsCodes.Collation); break;
                case TdsKind.VarChar: b.Byte(0xA7); b.UShort((ushort)Length); b.Bytes(TdsCodes.Collation); break;
                case TdsKind.Char: b.Byte(0xAF); b.UShort((ushort)Length); b.Bytes(TdsCodes.Collation); break;
                case TdsKind.VarBinary: b.Byte(0xA5); b.UShort((ushort)Length); break;
                case TdsKind.Guid: b.Byte(0x24); b.Byte(16); break;
            }
        }

        public void WriteValue(TdsBuffer b, object v)
        {
            bool isNull = v == null || v is DBNull;
            switch (Kind)
            {
                case TdsKind.Int1: case TdsKind.Int2: case TdsKind.Int4: case TdsKind.Int8:
                {
                    int len = Kind == TdsKind.Int1 ? 1 : Kind == TdsKind.Int2 ? 2 : Kind == TdsKind.Int4 ? 4 : 8;
                    if (isNull) { b.Byte(0); break; }
                    long n = Convert.ToInt64(v);
                    b.Byte((byte)len);
                    for (int i = 0; i < len; i++) b.Byte((byte)(n >> (8 * i)));
                    break;
                }
                case TdsKind.Bit:
                    if (isNull) b.Byte(0); else { b.Byte(1); b.Byte(Convert.ToBoolean(v) ? (byte)1 : (byte)0); }
                    break;
                case TdsKind.Decimal:
                {
                    if (isNull) { b.Byte(0); break; }
                    decimal d = Math.Round(Convert.ToDecimal(v), Math.Min((int)Scale, 28), MidpointRounding.AwayFromZero);
                    int[] bits = decimal.GetBits(d);
                    BigInteger m = ((BigInteger)(uint)bits[2] << 64) | ((BigInteger)(uint)bits[1] << 32) | (uint)bits[0];
                    m *= BigInteger.Pow(10, Math.Max(0, Scale - ((bits[3] >> 16) & 0xFF)));
                    int len = DecimalLength(Precision);
                    b.Byte((byte)len);
                    b.Byte(d < 0 ? (byte)0 : (byte)1);
                    byte[] mb = m.ToByteArray();
                    for (int i = 0; i < len - 1; i++) b.Byte(i < mb.Length ? mb[i] : (byte)0);
                    break;
                }
                case TdsKind.Float4:
                    if (isNull) b.Byte(0); else { b.Byte(4); b.Bytes(BitConverter.GetBytes(Convert.ToSingle(v))); }
                    break;
                case TdsKind.Float8:
                    if (isNull) b.Byte(0); else { b.Byte(8); b.Bytes(BitConverter.GetBytes(Convert.ToDouble(v))); }
                    break;
                case TdsKind.DateTime: case TdsKind.Date:
                {
                    if (isNull) { b.Byte(0); break; }
                    DateTime t = Convert.ToDateTime(v);
                    int days = (t.Date - new DateTime(1900, 1, 1)).Days;
                    long ticks = (long)Math.Round(t.TimeOfDay.TotalMilliseconds * 0.3);
                    if (ticks >= 25920000) { days++; ticks = 0; }
                    b.Byte(8); b.Int(days); b.Int((int)ticks);
                    break;
                }
                case TdsKind.NVarChar: case TdsKind.NChar:
                    if (isNull) b.UShort(0xFFFF); else { byte[] s = Encoding.Unicode.GetBytes(Convert.ToString(v)); b.UShort((ushort)s.Length); b.Bytes(s); }
                    break;
                case TdsKind.VarChar: case TdsKind.Char:
                    // Non-Unicode text is encoded as Latin-1, whereas SQL Server uses code page
                    // 1252 for this collation, so characters that 1252 keeps in 0x80 to 0x9F, such
                    // as the euro sign, come out differently.
                    if (isNull) b.UShort(0xFFFF); else { byte[] s = Encoding.Latin1.GetBytes(Convert.ToString(v)); b.UShort((ushort)s.Length); b.Bytes(s); }
                    break;
                case TdsKind.VarBinary:
                    if (isNull) b.UShort(0xFFFF); else { byte[] s = (byte[])v; b.UShort((ushort)s.Length); b.Bytes(s); }
                    break;
                case TdsKind.NVarCharMax:
                    if (isNull) { b.Long(-1); break; }
                    else
                    {
                        byte[] s = Encoding.Unicode.GetBytes(Convert.ToString(v));
                        b.Long(s.Length);
                        if (s.Length > 0) { b.Int(s.Length); b.Bytes(s); }
                        b.Int(0);
                    }
                    break;
                case TdsKind.Guid:
                    if (isNull) b.Byte(0); else { b.Byte(16); b.Bytes(((Guid)v).ToByteArray()); }
                    break;
            }
        }
    }

    /// <summary>A growing little-endian byte buffer used to build a token stream.</summary>
    sealed class TdsBuffer
    {
        readonly MemoryStream _m = new MemoryStream();
        public int Length => (int)_m.Length;
        public void Byte(byte v) => _m.WriteByte(v);
        public void Bytes(byte[] v) => _m.Write(v, 0, v.Length);
        public void UShort(ushort v) { Byte((byte)v); Byte((byte)(v >> 8)); }
        public void Int(int v) { for (int i = 0; i < 4; i++) Byte((byte)(v >> (8 * i))); }
        public void Long(long v) { for (int i = 0; i < 8; i++) Byte((byte)(v >> (8 * i))); }
        public void BVarChar(string s) { s ??= ""; Byte((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public void UsVarChar(string s) { s ??= ""; UShort((ushort)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public byte[] ToArray() => _m.ToArray();
        public void Clear() => _m.SetLength(0);

        public void Done(byte token, ushort status, ushort cmd, long count)
        {
            Byte(token); UShort(status); UShort(cmd); Long(count);
        }

        public void EnvChange(byte type, string newValue, string oldValue)
        {
            var t = new TdsBuffer();
            t.Byte(type); t.BVarChar(newValue); t.BVarChar(oldValue);
            Byte(TdsCodes.EnvChange); UShort((ushort)t.Length); Bytes(t.ToArray());
        }

        public void EnvChangeBytes(byte type, byte[] newValue, byte[] oldValue)
        {
            var t = new TdsBuffer();
            t.Byte(type);
            t.Byte((byte)newValue.Length); t.Bytes(newValue);
            t.Byte((byte)oldValue.Length); t.Bytes(oldValue);
            Byte(TdsCodes.EnvChange); UShort((ushort)t.Length); Bytes(t.ToArray());
        }

        public void Message(byte token, int number, byte state, byte cls, string text, string server, string proc, int line)
        {
            var t = new TdsBuffer();
            t.Int(number); t.Byte(state); t.Byte(cls); t.UsVarChar(text); t.BVarChar(server); t.BVarChar(proc); t.Int(line);
            Byte(token); UShort((ushort)t.Length); Bytes(t.ToArray());
        }

        public void ColMetadata(IList<(string Name, TdsType Type)> cols)
        {
            Byte(TdsCodes.ColMetadata); UShort((ushort)cols.Count);
            foreach (var c in cols)
            {
                Int(0);            // user type
                // Every column gets these same flags, whereas SQL Server reports each column's own
                // nullability.
                UShort(0x0009);    // nullable, updatable unknown
                c.Type.WriteTypeInfo(this);
                BVarChar(c.Name);
            }
        }
    }

    /// <summary>Reads the fields of a request payload (little-endian).</summary>
    sealed class TdsReader
    {
        readonly byte[] _b;
        public int Pos;
        public TdsReader(byte[] b, int pos = 0) { _b = b; Pos = pos; }
        public bool AtEnd => Pos >= _b.Length;
        public byte Byte() => _b[Pos++];
        public ushort UShort() { ushort v = (ushort)(_b[Pos] | _b[Pos + 1] << 8); Pos += 2; return v; }
        public int Int() { int v = BitConverter.ToInt32(_b, Pos); Pos += 4; return v; }
        public long Long() { long v = BitConverter.ToInt64(_b, Pos); Pos += 8; return v; }
        public byte[] Bytes(int n) { var r = new byte[n]; Array.Copy(_b, Pos, r, 0, n); Pos += n; return r; }
        public string Unicode(int chars) { string s = Encoding.Unicode.GetString(_b, Pos, chars * 2); Pos += chars * 2; return s; }
        public string BVarChar() => Unicode(Byte());
        public void SkipAllHeaders()
        {
            // ALL_HEADERS (TDS 7.2+): total length includes its own four bytes.
            int total = BitConverter.ToInt32(_b, Pos);
            if (total >= 4 && total <= _b.Length - Pos) Pos += total;
        }
    }
}
