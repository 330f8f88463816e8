// Stands in for SQL Server: one client connection. It answers PRELOGIN, LOGIN7, SQL batches, RPC and transaction-manager
// requests, runs each statement on the PostgreSQL database that stands for the current SQL Server database, and sends the
// results back as TDS tokens.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Numerics;
using System.Text;
using Npgsql;
using NpgsqlTypes;

namespace SqlServerStandIn
{
    /// <summary>A parameter or batch variable: its value, its TDS type and how it goes to PostgreSQL.</summary>
    sealed class SqlVar
    {
        public string Name;
        public object Value;
        public TdsType Type;
        public bool Output;
    }

    sealed partial class Session
    {
        const string ServerName = "SQLSTANDIN";
        const string ServerVersionText = "10.50.1600";
        static readonly ConcurrentDictionary<string, Dictionary<(long, int), string>> DomainColumns = new ConcurrentDictionary<string, Dictionary<(long, int), string>>();

        readonly TcpClient _client;
        readonly NetworkStream _net;
        readonly ServerSettings _settings;
        readonly short _spid;
        int _packetSize = 4096;
        byte _packetId;
        string _loginDatabase = "master", _database = "master";
        NpgsqlConnection _pg;
        NpgsqlTransaction _tx;
        int _tranCount;
        long _txId, _nextTxId;
        long _lastRowCount;

        public Session(TcpClient client, ServerSettings settings, short spid)
        {
            _client = client; _net = client.GetStream(); _settings = settings; _spid = spid;
        }

        void Log(string s) => _settings.Log?.WriteLine($"[{_spid}] {s}");

        public void Run()
        {
            try
            {
                while (true)
                {
                    var msg = ReadMessage();
                    if (msg == null) break;
                    var (type, status, payload) = msg.Value;
                    // On a reset flag, ResetSession only rolls back the transaction (unless the
                    // keep-transaction bit 0x10 is set), reopens the login database and clears the
                    // row count. SQL Server's connection reset also restores SET options and drops
                    // temporary tables and other session state, which this stub leaves as they
                    // were.
                    if ((status & 0x18) != 0 && type != TdsCodes.Attention) ResetSession((status & 0x10) != 0);
                    var o = new TdsBuffer();
                    switch (type)
                    {
                        case TdsCodes.PreLogin: PreLogin(o); break;
                        case TdsCodes.Login7: if (!Login(payload, o)) { Send(o); return; } break;
                        case TdsCodes.SqlBatch: SqlBatch(payload, o); break;
                        case TdsCodes.Rpc: Rpc(payload, o); break;
                        case TdsCodes.TransactionManager: TransactionManager(payload, o); break;
                        case TdsCodes.Attention: o.Done(TdsCodes.Done, TdsCodes.DoneAttn, 0, 0); break;
                        default:
                            o.Message(TdsCodes.Error, 50000, 1, 16, $"TDS packet type 0x{type:X2} is not supported.", ServerName, "", 1);
                            o.Done(TdsCodes.Done, TdsCodes.DoneError, 0, 0);
                            break;
                    }
                    Send(o);
                }
            }
            catch (IOException) { }
            catch (Exception e) { Log("session ended: " + e); }
            finally
            {
                try { _tx?.Rollback(); } catch { }
                _pg?.Dispose();
                _client.Dispose();
            }
        }

        // ---------------------------------------------------------------- packets

        (byte, byte, byte[])? ReadMessage()
        {
            var data = new MemoryStream();
            byte type = 0, firstStatus = 0;
            bool first = true;
            var header = new byte[8];
            while (true)
            {
                if (!ReadExactly(header, 8)) return null;
                int len = header[2] << 8 | header[3];
                var body = new byte[len - 8];
                if (!ReadExactly(body, body.Length)) return null;
                if (first) { type = header[0]; firstStatus = header[1]; first = false; }
                data.Write(body, 0, body.Length);
                if ((header[1] & 0x01) != 0) break;
            }
            return (type, firstStatus, data.ToArray());
        }

        bool ReadExactly(byte[] b, int n)
        {
            int got = 0;
            while (got < n)
            {
                int r = _net.Read(b, got, n - got);
                if (r <= 0) return false;
                got += r;
            }
            return true;
        }

        void Send(TdsBuffer o)
        {
            byte[] data = o.ToArray();
            int max = _packetSize - 8, pos = 0;
            do
            {
                int n = Math.Min(max, data.Length - pos);
                bool last = pos + n >= data.Length;
                var p = new byte[n + 8];
                p[0] = TdsCodes.TabularResult; p[1] = (byte)(last ? 1 : 0);
                p[2] = (byte)((n + 8) >> 8); p[3] = (byte)(n + 8);
                p[4] = (byte)(_spid >> 8); p[5] = (byte)_spid; p[6] = ++_packetId; p[7] = 0;
                Array.Copy(data, pos, p, 8, n);
                _net.Write(p, 0, p.Length);
                pos += n;
            } while (pos < data.Length);
        }

        // ---------------------------------------------------------------- login

        void PreLogin(TdsBuffer o)
        {
            // Options: VERSION, ENCRYPTION (not supported), INSTOPT (matched), THREADID (none), MARS (off).
            var opts = new (byte Token, byte[] Data)[]
            {
                (0x00, new byte[] { 10, 50, 0x06, 0x40, 0, 0 }),
                (0x01, new byte[] { 0x02 }),
                (0x02, new byte[] { 0x00 }),
                (0x03, new byte[0]),
                (0x04, new byte[] { 0x00 }),
            };
            int offset = opts.Length * 5 + 1;
            foreach (var (token, data) in opts)
            {
                o.Byte(token); o.Byte((byte)(offset >> 8)); o.Byte((byte)offset); o.Byte((byte)(data.Length >> 8)); o.Byte((byte)data.Length);
                offset += data.Length;
            }
            o.Byte(0xFF);
            foreach (var (_, data) in opts) o.Bytes(data);
        }

        bool Login(byte[] p, TdsBuffer o)
        {
            var r = new TdsReader(p);
            string Field(int at, bool password = false)
            {
                int ib = p[at] | p[at + 1] << 8, cch = p[at + 2] | p[at + 3] << 8;
                if (cch == 0) return "";
                var b = new byte[cch * 2];
                Array.Copy(p, ib, b, 0, b.Length);
                if (password)
                    for (int i = 0; i < b.Length; i++) { int x = b[i] ^ 0xA5; b[i] = (byte)((x << 4 | x >> 4) & 0xFF); }
                return Encoding.Unicode.GetString(b);
            }
            r.Pos = 8;
            int requested = r.Int();
            string user = Field(40), password = Field(44, true), database = Field(68);
            if (!string.Equals(user, _settings.User, StringComparison.OrdinalIgnoreCase) || password != _settings.Password)
            {
                o.Message(TdsCodes.Error, 18456, 1, 14, $"Login failed for user '{user}'.", ServerName, "", 1);
                o.Done(TdsCodes.Done, TdsCodes.DoneError, 0, 0);
                return false;
            }
            if (database == "") database = "master";
            try { _pg = OpenPg(database); }
            catch (Exception)
            {
                o.Message(TdsCodes.Error, 4060, 1, 11, $"Cannot open database \"{database}\" requested by the login. The login failed.", ServerName, "", 1);
                o.Done(TdsCodes.Done, TdsCodes.DoneError, 0, 0);
                return false;
            }
            _loginDatabase = _database = database;
            if (requested >= 512 && requested <= 32767) _packetSize = requested;
            o.EnvChange(1, database, "master");
            o.Message(TdsCodes.Info, 5701, 2, 0, $"Changed database context to '{database}'.", ServerName, "", 1);
            // The collation ENVCHANGE goes out with an empty new value in this stub, whereas SQL
            // Server sends its five-byte collation there.
            o.EnvChangeBytes(7, TdsCodes.Collation, new byte[0]);
            o.EnvChange(2, "us_english", "");
            var ack = new TdsBuffer();
            ack.Byte(1);                                   // interface: T-SQL
            ack.Bytes(new byte[] { 0x73, 0x0B, 0x00, 0x03 }); // TDS 7.3B (SQL Server 2008 R2)
            ack.BVarChar("Microsoft SQL Server");
            ack.Bytes(new byte[] { 10, 50, 0x06, 0x40 });  // 10.50.1600
            o.Byte(TdsCodes.LoginAck); o.UShort((ushort)ack.Length); o.Bytes(ack.ToArray());
            o.EnvChange(4, _packetSize.ToString(), "4096");
            o.Done(TdsCodes.Done, TdsCodes.DoneFinal, 0, 0);
            Log($"login {user} database {database} packet size {_packetSize}");
            return true;
        }

        /// <summary>Each SQL Server database is the PostgreSQL database of its lower-case name ("master" is "postgres").</summary>
        NpgsqlConnection OpenPg(string database)
        {
            string name = database.ToLowerInvariant() == "master" ? "postgres" : database.ToLowerInvariant();
            var b = new NpgsqlConnectionStringBuilder(_settings.PgConnectionString) { Database = name, SearchPath = "dbo,public", IncludeErrorDetail = true };
            var c = new NpgsqlConnection(b.ConnectionString);
            c.Open();
            if (!DomainColumns.ContainsKey(name))
            {
                // Columns whose declared type is a domain (e.g. tinyint over smallint): the wire shows only the base type.
                var map = new Dictionary<(long, int), string>();
                using (var cmd = new NpgsqlCommand("SELECT a.attrelid::int8, a.attnum::int4, t.typname::text FROM pg_attribute a JOIN pg_type t ON t.oid = a.atttypid WHERE t.typtype = 'd' AND a.attnum > 0", c))
                using (var rd = cmd.ExecuteReader())
                    while (rd.Read()) map[(rd.GetInt64(0), rd.GetInt32(1))] = rd.GetString(2);
                DomainColumns[name] = map;
            }
            return c;
        }

        void ResetSession(bool keepTransaction)
        {
            if (!keepTransaction && _tx != null) { try { _tx.Rollback(); } catch { } _tx = null; _tranCount = 0; }
            if (!string.Equals(_database, _loginDatabase, StringComparison.OrdinalIgnoreCase) && _tx == null)
            {
                _pg.Dispose();
                _pg = OpenPg(_loginDatabase);
                _database = _loginDatabase;
            }
            _lastRowCount = 0;
        }

        void ChangeDatabase(string database, TdsBuffer o)
        {
            if (!string.Equals(database, _database, StringComparison.OrdinalIgnoreCase))
            {
                // SQL Server lets USE switch the database inside an open transaction; this stub
                // refuses with error 3902 instead, because the PostgreSQL transaction belongs to
                // the current connection.
                if (_tx != null) throw new TSqlException(3902, "The stand-in cannot change the database inside a transaction.");
                NpgsqlConnection c;
                try { c = OpenPg(database); }
                catch (PostgresException e) when (e.SqlState == "3D000")
                {
                    throw new TSqlException(911, $"Database '{database}' does not exist. Make sure that the name is entered correctly.");
                }
                _pg.Dispose();
                _pg = c;
            }
            string old = _database;
            _database = database;
            o.EnvChange(1, database, old);
            o.Message(TdsCodes.Info, 5701, 1, 0, $"Changed database context to '{database}'.", ServerName, "", 1);
        }

        // ---------------------------------------------------------------- transactions

        static readonly System.Data.IsolationLevel[] Isolation =
        {
            System.Data.IsolationLevel.ReadCommitted, System.Data.IsolationLevel.ReadCommitted, System.Data.IsolationLevel.ReadCommitted,
            System.Data.IsolationLevel.RepeatableRead, System.Data.IsolationLevel.Serializable, System.Data.IsolationLevel.RepeatableRead,
        };

        byte[] Descriptor(long id) => BitConverter.GetBytes(id);

        void Begin(int isolation, TdsBuffer o)
        {
            if (_tx == null)
            {
                // The index is the TDS isolation byte. Level 0 ("no change") becomes read
                // committed here, whereas SQL Server keeps the session's current level. Level 1
                // (read uncommitted) also becomes read committed, and level 5 (snapshot) becomes
                // repeatable read, so snapshot never runs as SQL Server's snapshot isolation.
                _tx = _pg.BeginTransaction(Isolation[isolation < Isolation.Length ? isolation : 0]);
                _txId = ++_nextTxId;
                o.EnvChangeBytes(8, Descriptor(_txId), new byte[0]);
            }
            _tranCount++;
        }

        void Commit(TdsBuffer o)
        {
            if (_tx == null) throw new TSqlException(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            if (--_tranCount > 0) return;
            try { _tx.Commit(); }
            finally
            {
                _tx = null;
                o.EnvChangeBytes(9, new byte[0], Descriptor(_txId));
            }
        }

        void Rollback(string savepoint, TdsBuffer o)
        {
            if (_tx == null) throw new TSqlException(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            if (!string.IsNullOrEmpty(savepoint)) { _tx.Rollback(savepoint.ToLowerInvariant()); return; }
            try { _tx.Rollback(); }
            finally
            {
                _tx = null; _tranCount = 0;
                o.EnvChangeBytes(10, new byte[0], Descriptor(_txId));
            }
        }

        void TransactionManager(byte[] p, TdsBuffer o)
        {
            var r = new TdsReader(p);
            r.SkipAllHeaders();
            ushort request = r.UShort();
            try
            {
                switch (request)
                {
                    case 5: { int iso = r.Byte(); r.BVarChar(); Begin(iso, o); break; }
                    case 7: case 8:
                    {
                        string name = r.BVarChar();
                        byte flags = r.AtEnd ? (byte)0 : r.Byte();
                        if (request == 7) Commit(o); else Rollback(name, o);
                        if ((flags & 1) != 0) { int iso = r.Byte(); r.BVarChar(); Begin(iso, o); }
                        break;
                    }
                    case 9:
                        if (_tx == null) throw new TSqlException(628, "Cannot issue SAVE TRANSACTION when there is no active transaction.");
                        _tx.Save(r.BVarChar().ToLowerInvariant());
                        break;
                    default: throw new TSqlException(8501, "Distributed transactions are not supported by the stand-in.");
                }
                Log($"transaction request {request}, open: {_tx != null}");
                o.Done(TdsCodes.Done, TdsCodes.DoneFinal, 0, 0);
            }
            catch (Exception e)
            {
                WriteError(o, e);
                o.Done(TdsCodes.Done, TdsCodes.DoneError, 0, 0);
            }
        }

        // ---------------------------------------------------------------- errors

        void WriteError(TdsBuffer o, Exception e)
        {
            int number = 50000;
            string text = e.Message;
            if (e is TSqlException t) number = t.Number;
            else if (e is PostgresException pe)
            {
                text = pe.MessageText + (string.IsNullOrEmpty(pe.Detail) ? "" : " " + pe.Detail);
                number = pe.SqlState switch
                {
                    "23505" => 2627, "23503" => 547, "23502" => 515, "42P01" => 208, "42703" => 207, "42883" => 195,
                    "22003" => 8115, "22001" => 8152, "40001" => 1205, "40P01" => 1205, "42601" => 102, _ => 50000,
                };
            }
            Log("error " + number + ": " + text);
            // Every error is sent with severity 16 and state 1. SQL Server gives some of these
            // numbers another level, for example deadlock 1205 at severity 13.
            o.Message(TdsCodes.Error, number, 1, 16, text, ServerName, "", 1);
        }
    }
}
