// Stands in for SQL Server: runs batches, sp_executesql and stored procedures on PostgreSQL and returns their results.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Numerics;
using System.Text;
using Npgsql;
using NpgsqlTypes;

namespace SqlServerStandIn
{
    sealed partial class Session
    {
        // ---------------------------------------------------------------- requests

        void SqlBatch(byte[] p, TdsBuffer o)
        {
            var r = new TdsReader(p);
            r.SkipAllHeaders();
            string sql = r.Unicode((p.Length - r.Pos) / 2);
            Log("batch: " + sql);
            bool ok = RunBatch(sql, new Dictionary<string, SqlVar>(StringComparer.OrdinalIgnoreCase), o, TdsCodes.Done);
            o.Done(TdsCodes.Done, ok ? TdsCodes.DoneFinal : TdsCodes.DoneError, 0, 0);
        }

        void Rpc(byte[] p, TdsBuffer o)
        {
            var r = new TdsReader(p);
            r.SkipAllHeaders();
            while (!r.AtEnd)
            {
                ushort nameLen = r.UShort();
                string proc;
                if (nameLen == 0xFFFF)
                {
                    ushort id = r.UShort();
                    // Of the procedure ids that TDS defines, only 10 (sp_executesql) is known
                    // here; others, such as sp_prepare or sp_execute, become a name "#id" that the
                    // procedure lookup cannot find, where SQL Server runs them.
                    proc = id == 10 ? "sp_executesql" : "#" + id;
                }
                else proc = r.Unicode(nameLen);
                r.UShort(); // option flags
                var args = new List<SqlVar>();
                bool more = false;
                while (!r.AtEnd)
                {
                    byte next = p[r.Pos];
                    if (next == 0x80 || next == 0xFF || next == 0xFE) { r.Byte(); more = true; break; }
                    string name = r.BVarChar();
                    byte status = r.Byte();
                    var (type, value) = ReadTypedValue(r);
                    args.Add(new SqlVar { Name = name, Value = value, Type = type, Output = (status & 1) != 0 });
                }
                Log("rpc " + proc + "(" + string.Join(", ", args.Select(a => a.Name + "=" + Show(a.Value) + (a.Output ? " out" : ""))) + ")");
                RunRpc(proc, args, o, !more);
            }
        }

        static string Show(object v) => v == null || v is DBNull ? "NULL" : v is string s ? "'" + s + "'" : Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture);

        void RunRpc(string proc, List<SqlVar> args, TdsBuffer o, bool last)
        {
            ushort final = last ? TdsCodes.DoneFinal : TdsCodes.DoneMore;
            int status = 0;
            var outputs = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            try
            {
                if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) || proc.EndsWith(".sp_executesql", StringComparison.OrdinalIgnoreCase))
                {
                    if (args.Count == 0) throw new TSqlException(201, "Procedure 'sp_executesql' expects parameter '@statement', which was not supplied.");
                    var vars = new Dictionary<string, SqlVar>(StringComparer.OrdinalIgnoreCase);
                    // The second argument, the @params declaration text, is skipped: each variable
                    // takes its type from its RPC value, not from the declaration as SQL Server
                    // does.
                    foreach (var a in args.Skip(2)) vars[a.Name] = a;
                    if (!RunBatch(Convert.ToString(args[0].Value), vars, o, TdsCodes.DoneInProc))
                    {
                        o.Done(TdsCodes.DoneProc, (ushort)(final | TdsCodes.DoneError), 0, 0);
                        return;
                    }
                    foreach (var a in args.Skip(2)) outputs[a.Name] = a.Value;
                }
                else status = CallProcedure(proc, args, outputs, o);
            }
            catch (Exception e)
            {
                WriteError(o, e);
                o.Done(TdsCodes.DoneProc, (ushort)(final | TdsCodes.DoneError), 0, 0);
                return;
            }
            o.Byte(TdsCodes.ReturnStatus); o.Int(status);
            for (int i = 0; i < args.Count; i++)
            {
                var a = args[i];
                if (!a.Output) continue;
                object v = outputs.TryGetValue(a.Name.TrimStart('@'), out object x) || outputs.TryGetValue(a.Name, out x) ? x : a.Value;
                TdsType t = OutputType(a.Type, v);
                o.Byte(TdsCodes.ReturnValue); o.UShort((ushort)i); o.BVarChar(a.Name); o.Byte(1); o.Int(0); o.UShort(1);
                t.WriteTypeInfo(o);
                t.WriteValue(o, Coerce(t, v));
            }
            o.Done(TdsCodes.DoneProc, final, 0, 0);
        }

        static TdsType OutputType(TdsType t, object v)
        {
            if ((t.Kind == TdsKind.NVarChar || t.Kind == TdsKind.NChar || t.Kind == TdsKind.VarChar || t.Kind == TdsKind.Char) && v is string s && s.Length > t.Length)
                return new TdsType(t.Kind, Math.Min(4000, s.Length));
            return t;
        }

        static object Coerce(TdsType t, object v)
        {
            if (v == null || v is DBNull) return null;
            switch (t.Kind)
            {
                case TdsKind.Int1: case TdsKind.Int2: case TdsKind.Int4: case TdsKind.Int8: return Convert.ToInt64(Math.Round(Convert.ToDecimal(v)));
                case TdsKind.Bit: return Convert.ToBoolean(v);
                case TdsKind.Decimal: return Convert.ToDecimal(v);
                default: return v;
            }
        }

        // ---------------------------------------------------------------- batches and statements

        /// <summary>Runs each statement of a batch; on the first error writes it and returns false.</summary>
        bool RunBatch(string sql, Dictionary<string, SqlVar> vars, TdsBuffer o, byte doneToken)
        {
            List<List<Tok>> statements;
            try { statements = TSql.Split(TSql.Tokenize(sql)); }
            catch (Exception e) { WriteError(o, e); return false; }
            // The batch stops at its first failing statement, while SQL Server carries on with
            // later statements after most statement-level errors.
            foreach (var st in statements)
            {
                var sig = TSql.Significant(st);
                try { RunStatement(sig, vars, o, doneToken); }
                catch (Exception e)
                {
                    WriteError(o, e);
                    o.Done(doneToken, TdsCodes.DoneError | TdsCodes.DoneMore, 0, 0);
                    return false;
                }
            }
            return true;
        }

        void RunStatement(List<Tok> sig, Dictionary<string, SqlVar> vars, TdsBuffer o, byte doneToken)
        {
            string first = sig[0].Kind == TokKind.Word ? sig[0].Upper : "";
            string second = sig.Count > 1 && sig[1].Kind == TokKind.Word ? sig[1].Upper : "";
            switch (first)
            {
                case "USE":
                    ChangeDatabase(sig[1].Name, o);
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                    return;
                // Options such as SET NOCOUNT ON change nothing here, so done tokens still carry
                // row counts, unlike SQL Server; only SET @var = expr has an effect, and it is run
                // as a SELECT.
                case "SET":
                    if (sig.Count > 2 && sig[1].Kind == TokKind.Var && sig[2].Is("="))
                    {
                        var expr = new List<Tok> { new Tok(TokKind.Word, "SELECT") };
                        expr.AddRange(sig.Skip(3));
                        var (_, rows) = Query(expr, vars);
                        Assign(vars, sig[1].Text, rows.Count > 0 ? rows[0][0] : null);
                    }
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);   // session options: nothing to do
                    return;
                case "DECLARE":
                    Declare(sig, vars);
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                    return;
                // SQL Server sends a PRINT text to the client as an informational message; here
                // nothing is sent.
                case "PRINT":
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                    return;
                case "BEGIN" when second == "TRAN" || second == "TRANSACTION":
                    Begin(0, o);
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                    return;
                case "COMMIT":
                    Commit(o);
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                    return;
                case "ROLLBACK":
                    Rollback(sig.Count > 2 ? sig[2].Name : null, o);
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                    return;
                case "SAVE":
                    if (_tx == null) throw new TSqlException(628, "Cannot issue SAVE TRANSACTION when there is no active transaction.");
                    _tx.Save(sig[2].Name.ToLowerInvariant());
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                    return;
                case "EXEC": case "EXECUTE":
                    Exec(sig, vars, o);
                    o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                    return;
            }
            if (first == "SELECT" && sig.Count > 2 && sig[1].Kind == TokKind.Var && sig[2].Is("="))
            {
                SelectAssign(sig, vars);
                o.Done(doneToken, TdsCodes.DoneMore, 0, 0);
                return;
            }
            RunQuery(sig, vars, o, doneToken, first);
        }

        static void Assign(Dictionary<string, SqlVar> vars, string name, object value)
        {
            if (!vars.TryGetValue(name, out SqlVar v)) throw new TSqlException(137, $"Must declare the scalar variable \"{name}\".");
            v.Value = value;
        }

        void Declare(List<Tok> sig, Dictionary<string, SqlVar> vars)
        {
            int i = 1;
            while (i < sig.Count)
            {
                string name = sig[i++].Text;
                if (i < sig.Count && sig[i].Is("AS")) i++;
                int start = i, depth = 0;
                while (i < sig.Count && !(depth == 0 && (sig[i].Is(",") || sig[i].Is("="))))
                {
                    if (sig[i].Is("(")) depth++; else if (sig[i].Is(")")) depth--;
                    i++;
                }
                var typeToks = sig.GetRange(start, i - start);
                var v = new SqlVar { Name = name, Type = TypeFromTSql(typeToks) };
                vars[name] = v;
                if (i < sig.Count && sig[i].Is("="))
                {
                    int s = ++i; depth = 0;
                    while (i < sig.Count && !(depth == 0 && sig[i].Is(",")))
                    {
                        if (sig[i].Is("(")) depth++; else if (sig[i].Is(")")) depth--;
                        i++;
                    }
                    var expr = new List<Tok> { new Tok(TokKind.Word, "SELECT") };
                    expr.AddRange(sig.GetRange(s, i - s));
                    var (_, rows) = Query(expr, vars);
                    v.Value = rows.Count > 0 ? rows[0][0] : null;
                }
                if (i < sig.Count && sig[i].Is(",")) i++;
            }
        }

        static TdsType TypeFromTSql(List<Tok> t)
        {
            string name = t.Count > 0 ? t[0].Name.ToLowerInvariant() : "sql_variant";
            int[] a = t.Where(x => x.Kind == TokKind.Number).Select(x => int.Parse(x.Text)).ToArray();
            bool max = t.Any(x => x.Is("MAX"));
            switch (name)
            {
                case "tinyint": return new TdsType(TdsKind.Int1);
                case "smallint": return new TdsType(TdsKind.Int2);
                case "int": case "integer": return new TdsType(TdsKind.Int4);
                case "bigint": return new TdsType(TdsKind.Int8);
                case "bit": return new TdsType(TdsKind.Bit);
                case "decimal": case "numeric": return new TdsType(TdsKind.Decimal, 0, (byte)(a.Length > 0 ? a[0] : 18), (byte)(a.Length > 1 ? a[1] : 0));
                case "money": return new TdsType(TdsKind.Decimal, 0, 19, 4);
                case "float": return new TdsType(TdsKind.Float8);
                case "real": return new TdsType(TdsKind.Float4);
                // The date, smalldatetime and datetime2 types all become datetime here, while SQL
                // Server keeps a separate range and precision for each.
                case "datetime": case "smalldatetime": case "datetime2": case "date": return new TdsType(TdsKind.DateTime);
                case "uniqueidentifier": return new TdsType(TdsKind.Guid);
                case "varbinary": case "binary": return new TdsType(TdsKind.VarBinary, a.Length > 0 ? a[0] : 8000);
                case "char": case "nchar": return new TdsType(TdsKind.NChar, a.Length > 0 ? a[0] : 1);
                // A character type declared without a length gets 4000 here, while SQL Server's
                // DECLARE gives it length 1; any type name not listed above also ends up here as a
                // string.
                default: return max ? new TdsType(TdsKind.NVarCharMax) : new TdsType(TdsKind.NVarChar, a.Length > 0 ? a[0] : 4000);
            }
        }

        /// <summary>SELECT @a = expr, @b = expr FROM ...: runs the select and keeps the last row's values.</summary>
        void SelectAssign(List<Tok> sig, Dictionary<string, SqlVar> vars)
        {
            var targets = new List<string>();
            var q = new List<Tok> { sig[0] };
            int depth = 0;
            for (int i = 1; i < sig.Count; i++)
            {
                if (sig[i].Is("(")) depth++; else if (sig[i].Is(")")) depth--;
                bool itemStart = i == 1 || (depth == 0 && sig[i - 1].Is(","));
                if (itemStart && sig[i].Kind == TokKind.Var && i + 1 < sig.Count && sig[i + 1].Is("=")) { targets.Add(sig[i].Text); i++; continue; }
                q.Add(sig[i]);
            }
            var (_, rows) = Query(q, vars);
            if (rows.Count == 0) return;
            for (int c = 0; c < targets.Count; c++) Assign(vars, targets[c], rows[rows.Count - 1][c]);
        }

        // EXEC [@status =] [db.][schema.]proc [[@name =] value [OUTPUT]] [, ...]
        void Exec(List<Tok> sig, Dictionary<string, SqlVar> vars, TdsBuffer o)
        {
            int i = 1;
            string statusVar = null;
            if (sig.Count > 2 && sig[1].Kind == TokKind.Var && sig[2].Is("=")) { statusVar = sig[1].Text; i = 3; }
            var name = new StringBuilder();
            while (i < sig.Count && (sig[i].Kind == TokKind.Ident || sig[i].Kind == TokKind.Word || sig[i].Is(".")))
            {
                if (sig[i].Is(".")) name.Append('.'); else if (name.Length == 0 || name[name.Length - 1] == '.') name.Append(sig[i].Name); else break;
                i++;
            }
            var args = new List<SqlVar>();
            var outTargets = new List<(SqlVar Arg, string Var)>();
            while (i < sig.Count)
            {
                string pname = "";
                if (sig[i].Kind == TokKind.Var && i + 1 < sig.Count && sig[i + 1].Is("=")) { pname = sig[i].Text; i += 2; }
                var a = new SqlVar { Name = pname };
                bool negative = false;
                if (sig[i].Is("-")) { negative = true; i++; }
                Tok v = sig[i++];
                switch (v.Kind)
                {
                    case TokKind.Var:
                        if (!vars.TryGetValue(v.Text, out SqlVar src)) throw new TSqlException(137, $"Must declare the scalar variable \"{v.Text}\".");
                        a.Value = src.Value; a.Type = src.Type;
                        if (i < sig.Count && (sig[i].Is("OUTPUT") || sig[i].Is("OUT"))) { a.Output = true; outTargets.Add((a, v.Text)); i++; }
                        break;
                    case TokKind.Number:
                        decimal d = decimal.Parse(v.Text, System.Globalization.CultureInfo.InvariantCulture) * (negative ? -1 : 1);
                        a.Value = d; a.Type = v.Text.Contains('.') ? new TdsType(TdsKind.Decimal, 0, 38, 10) : new TdsType(TdsKind.Int8);
                        break;
                    case TokKind.String:
                        string s = v.Text.Substring(1, v.Text.Length - 2).Replace("''", "'");
                        a.Value = s; a.Type = new TdsType(TdsKind.NVarChar, Math.Max(1, s.Length));
                        break;
                    default:
                        if (!v.Is("NULL") && !v.Is("DEFAULT")) throw new TSqlException(102, $"Incorrect syntax near '{v.Text}'.");
                        a.Type = new TdsType(TdsKind.NVarChar, 1);
                        if (v.Is("DEFAULT")) { if (i < sig.Count && sig[i].Is(",")) i++; continue; }
                        break;
                }
                args.Add(a);
                if (i < sig.Count && sig[i].Is(",")) i++;
            }
            var outputs = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            int status = CallProcedure(name.ToString(), args, outputs, o);
            // Only arguments passed as @name = @var OUTPUT get their value back; a positional
            // OUTPUT argument is left unchanged, while SQL Server assigns it too.
            foreach (var (arg, target) in outTargets)
                if (arg.Name != "" && outputs.TryGetValue(arg.Name.TrimStart('@'), out object val)) Assign(vars, target, val);
            if (statusVar != null) Assign(vars, statusVar, status);
        }

        /// <summary>
        /// Calls a stored procedure: the PostgreSQL function of that name in schema dbo. Its IN and INOUT arguments take the
        /// parameters by name; INOUT/OUT columns answer the output parameters, an OUT column "return_status" (or a plain
        /// integer result) is the return status, and a set-returning function's rows are a result set.
        /// </summary>
        int CallProcedure(string name, List<SqlVar> args, Dictionary<string, object> outputs, TdsBuffer o)
        {
            // The schema part of the name is ignored: the lookup searches dbo and public for a
            // function whose name matches without regard to case, while SQL Server resolves the
            // schema that was given.
            string[] parts = name.Split('.');
            string proc = parts[parts.Length - 1];
            if (parts.Length >= 3 && parts[0] != "" && !parts[0].Equals(_database, StringComparison.OrdinalIgnoreCase))
                throw new TSqlException(2812, $"Could not find stored procedure '{name}' (the stand-in calls procedures of the current database only).");
            string schema, fn, rettype; string[] argNames, modes, argTypes; bool retset;
            using (var cmd = new NpgsqlCommand(
                "SELECT n.nspname::text, p.proname::text, p.proargnames, p.proargmodes::text[], p.proretset, format_type(p.prorettype, NULL), " +
                "ARRAY(SELECT format_type(u.t, NULL) FROM unnest(coalesce(p.proallargtypes, p.proargtypes::oid[])) WITH ORDINALITY u(t, n) ORDER BY u.n) " +
                "FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace WHERE lower(p.proname) = lower($1) AND n.nspname IN ('dbo', 'public') LIMIT 1", _pg, _tx))
            {
                cmd.Parameters.Add(new NpgsqlParameter { Value = proc, NpgsqlDbType = NpgsqlDbType.Text });
                using var rd = cmd.ExecuteReader();
                if (!rd.Read()) throw new TSqlException(2812, $"Could not find stored procedure '{proc}'.");
                schema = rd.GetString(0); fn = rd.GetString(1);
                argNames = rd.IsDBNull(2) ? new string[0] : (string[])rd.GetValue(2);
                modes = rd.IsDBNull(3) ? null : (string[])rd.GetValue(3);
                retset = rd.GetBoolean(4); rettype = rd.GetString(5); argTypes = (string[])rd.GetValue(6);
            }
            var inputs = new List<string>();
            var inputTypes = new Dictionary<string, string>();
            bool hasOut = false;
            for (int k = 0; k < argNames.Length; k++)
            {
                string m = modes == null ? "i" : modes[k];
                if (m == "i" || m == "b" || m == "v") { inputs.Add(argNames[k].ToLowerInvariant()); inputTypes[argNames[k].ToLowerInvariant()] = argTypes[k]; }
                if (m == "o" || m == "b" || m == "t") hasOut = true;
            }
            var sql = new StringBuilder("SELECT * FROM " + TSql.Quote(schema) + "." + TSql.Quote(fn) + "(");
            var cmdParams = new List<NpgsqlParameter>();
            for (int k = 0; k < args.Count; k++)
            {
                string pn = args[k].Name.TrimStart('@').ToLowerInvariant();
                if (pn == "") { if (k >= inputs.Count) throw new TSqlException(8144, $"Procedure or function {proc} has too many arguments specified."); pn = inputs[k]; }
                if (!inputs.Contains(pn))
                {
                    if (args[k].Output) continue; // an output-only parameter: answered from the OUT columns
                    throw new TSqlException(8145, $"{args[k].Name} is not a parameter for procedure {proc}.");
                }
                if (cmdParams.Count > 0) sql.Append(", ");
                cmdParams.Add(ToPg(args[k], false));
                sql.Append(TSql.Quote(pn) + " => $" + cmdParams.Count + "::" + inputTypes[pn]);
            }
            sql.Append(')');
            var (cols, rows) = Execute(sql.ToString(), cmdParams);
            if (retset)
            {
                WriteResultSet(o, cols, rows, null);
                o.Done(TdsCodes.DoneInProc, TdsCodes.DoneMore | TdsCodes.DoneCount, TdsCodes.CmdSelect, rows.Count);
                return 0;
            }
            if (rows.Count == 0 || rettype == "void") return 0;
            if (!hasOut) return rows[0][0] == null ? 0 : Convert.ToInt32(rows[0][0]);
            int status = 0;
            for (int c = 0; c < cols.Count; c++)
            {
                string cn = cols[c].Name.ToLowerInvariant();
                if (cn == "return_status" || cn == "return_value") status = rows[0][c] == null ? 0 : Convert.ToInt32(rows[0][c]);
                else outputs[cn] = rows[0][c];
            }
            return status;
        }

        // ---------------------------------------------------------------- PostgreSQL

        sealed class PgColumn
        {
            public string Name, PgType, Domain;
            public int? Precision, Scale, Size;
        }

        NpgsqlParameter ToPg(SqlVar v, bool stringsAsText)
        {
            var p = new NpgsqlParameter { Value = v.Value ?? DBNull.Value };
            switch (v.Type?.Kind)
            {
                case TdsKind.Int1: case TdsKind.Int2: p.NpgsqlDbType = NpgsqlDbType.Smallint; if (v.Value != null) p.Value = Convert.ToInt16(v.Value); break;
                case TdsKind.Int4: p.NpgsqlDbType = NpgsqlDbType.Integer; if (v.Value != null) p.Value = Convert.ToInt32(v.Value); break;
                case TdsKind.Int8: p.NpgsqlDbType = NpgsqlDbType.Bigint; if (v.Value != null) p.Value = Convert.ToInt64(v.Value); break;
                case TdsKind.Bit: p.NpgsqlDbType = NpgsqlDbType.Boolean; if (v.Value != null) p.Value = Convert.ToBoolean(v.Value); break;
                case TdsKind.Decimal: p.NpgsqlDbType = NpgsqlDbType.Numeric; if (v.Value != null) p.Value = Convert.ToDecimal(v.Value); break;
                case TdsKind.Float4: p.NpgsqlDbType = NpgsqlDbType.Real; break;
                case TdsKind.Float8: p.NpgsqlDbType = NpgsqlDbType.Double; break;
                case TdsKind.DateTime: p.NpgsqlDbType = NpgsqlDbType.Timestamp; if (v.Value is DateTime d) p.Value = DateTime.SpecifyKind(d, DateTimeKind.Unspecified); break;
                case TdsKind.Date: p.NpgsqlDbType = NpgsqlDbType.Date; break;
                case TdsKind.VarBinary: p.NpgsqlDbType = NpgsqlDbType.Bytea; break;
                case TdsKind.Guid: p.NpgsqlDbType = NpgsqlDbType.Uuid; break;
                // Strings go untyped, so that PostgreSQL takes the type of what they meet: char(n) = char(n) ignores trailing blanks as SQL Server does.
                default: p.NpgsqlDbType = stringsAsText ? NpgsqlDbType.Text : NpgsqlDbType.Unknown; if (v.Value != null) p.Value = Convert.ToString(v.Value); break;
            }
            return p;
        }

        /// <summary>Runs one PostgreSQL statement, inside a savepoint when a transaction is open (an error ends the statement, not the transaction).</summary>
        (List<PgColumn>, List<object[]>) Execute(string sql, List<NpgsqlParameter> ps, Func<List<NpgsqlParameter>> retypedParams = null)
        {
            Log("  pg: " + sql + (ps.Count > 0 ? "  -- " + string.Join(", ", ps.Select(x => Show(x.Value))) : ""));
            if (_tx != null) _tx.Save("standin_stmt");
            try
            {
                var result = ExecuteOnce(sql, ps);
                if (_tx != null) _tx.Release("standin_stmt");
                return result;
            }
            catch (PostgresException e) when (e.SqlState == "42P18" && retypedParams != null)
            {
                if (_tx != null) _tx.Rollback("standin_stmt");
                var result = ExecuteOnce(sql, retypedParams());
                if (_tx != null) _tx.Release("standin_stmt");
                return result;
            }
            catch
            {
                if (_tx != null) { try { _tx.Rollback("standin_stmt"); } catch { } }
                throw;
            }
        }

        (List<PgColumn>, List<object[]>) ExecuteOnce(string sql, List<NpgsqlParameter> ps)
        {
            using var cmd = new NpgsqlCommand(sql, _pg, _tx);
            foreach (var p in ps) cmd.Parameters.Add(p);
            using var rd = cmd.ExecuteReader();
            var cols = new List<PgColumn>();
            var rows = new List<object[]>();
            if (rd.FieldCount == 0)
            {
                _lastRowCount = rd.RecordsAffected;
                return (null, rows);
            }
            var schema = rd.GetColumnSchema();
            DomainColumns.TryGetValue(_pg.Database, out var domains);
            for (int i = 0; i < rd.FieldCount; i++)
            {
                var c = schema[i];
                string domain = null;
                if (domains != null && c.TableOID != 0 && c.ColumnAttributeNumber.HasValue) domains.TryGetValue(((long)c.TableOID, c.ColumnAttributeNumber.Value), out domain);
                cols.Add(new PgColumn { Name = rd.GetName(i), PgType = c.PostgresType?.InternalName ?? rd.GetDataTypeName(i), Domain = domain, Precision = c.NumericPrecision, Scale = c.NumericScale, Size = c.ColumnSize });
            }
            while (rd.Read())
            {
                var row = new object[rd.FieldCount];
                for (int i = 0; i < row.Length; i++)
                {
                    if (rd.IsDBNull(i)) continue;
                    object v = cols[i].PgType == "date" || cols[i].PgType == "timestamp" || cols[i].PgType == "timestamptz" ? rd.GetDateTime(i) : rd.GetValue(i);
                    if (v is char ch) v = ch.ToString();
                    row[i] = v;
                }
                rows.Add(row);
            }
            _lastRowCount = rows.Count;
            return (cols, rows);
        }

        /// <summary>Rewrites a statement, binds its variables as parameters and runs it.</summary>
        (List<PgColumn>, List<object[]>) Query(List<Tok> sig, Dictionary<string, SqlVar> vars)
        {
            var used = new List<SqlVar>();
            string sql = TSql.Rewrite(new List<Tok>(sig), v =>
            {
                if (!vars.TryGetValue(v.Text, out SqlVar sv)) throw new TSqlException(137, $"Must declare the scalar variable \"{v.Text}\".");
                int k = used.IndexOf(sv);
                if (k < 0) { used.Add(sv); k = used.Count - 1; }
                return "$" + (k + 1);
            }, SystemVariable);
            return Execute(sql, used.Select(u => ToPg(u, false)).ToList(), () => used.Select(u => ToPg(u, true)).ToList());
        }

        string SystemVariable(Tok t)
        {
            switch (t.Upper)
            {
                case "@@SPID": return $"CAST({_spid} AS smallint)";
                case "@@ROWCOUNT": return _lastRowCount.ToString();
                // PostgreSQL's lastval() gives the last value taken from any sequence in the
                // session and raises an error before one is taken, while SQL Server's @@IDENTITY
                // gives the last identity value inserted, or NULL.
                case "@@IDENTITY": return "lastval()";
                case "@@TRANCOUNT": return _tranCount.ToString();
                // @@ERROR is always 0 here, while SQL Server gives the error number of the
                // previous statement; any system variable not listed raises error 137, though SQL
                // Server knows many more.
                case "@@ERROR": return "0";
                case "@@VERSION": return "'Microsoft SQL Server " + ServerVersionText + " (stand-in on PostgreSQL)'";
                case "@@SERVERNAME": return "'" + ServerName + "'";
                default: throw new TSqlException(137, $"The stand-in does not know {t.Text}.");
            }
        }

        void RunQuery(List<Tok> sig, Dictionary<string, SqlVar> vars, TdsBuffer o, byte doneToken, string first)
        {
            var (cols, rows) = Query(sig, vars);
            if (cols == null)
            {
                ushort cmd = first == "INSERT" ? TdsCodes.CmdInsert : first == "UPDATE" ? TdsCodes.CmdUpdate : first == "DELETE" ? TdsCodes.CmdDelete : (ushort)0;
                o.Done(doneToken, (ushort)(TdsCodes.DoneMore | (cmd != 0 ? TdsCodes.DoneCount : 0)), cmd, _lastRowCount);
                return;
            }
            // Result column names keep the spelling the statement used (PostgreSQL folds them to lower case).
            var spelling = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (var t in sig)
                if ((t.Kind == TokKind.Ident || t.Kind == TokKind.Word) && !spelling.ContainsKey(t.Name)) spelling[t.Name] = t.Name;
            WriteResultSet(o, cols, rows, spelling);
            o.Done(doneToken, TdsCodes.DoneMore | TdsCodes.DoneCount, TdsCodes.CmdSelect, rows.Count);
        }

        void WriteResultSet(TdsBuffer o, List<PgColumn> cols, List<object[]> rows, Dictionary<string, string> spelling)
        {
            var meta = new List<(string, TdsType)>();
            for (int c = 0; c < cols.Count; c++)
            {
                string name = cols[c].Name == "?column?" ? "" : cols[c].Name;
                if (spelling != null && spelling.TryGetValue(name, out string s)) name = s;
                meta.Add((name, ResultType(cols[c], rows.Select(r => r[c]))));
            }
            o.ColMetadata(meta);
            foreach (var row in rows)
            {
                o.Byte(TdsCodes.Row);
                for (int c = 0; c < meta.Count; c++) meta[c].Item2.WriteValue(o, row[c]);
            }
        }

        /// <summary>The TDS type of a PostgreSQL result column; where the column has no declared size, the values give it.</summary>
        static TdsType ResultType(PgColumn c, IEnumerable<object> values)
        {
            switch (c.PgType)
            {
                case "int2": return new TdsType(c.Domain == "tinyint" ? TdsKind.Int1 : TdsKind.Int2);
                case "int4": return new TdsType(TdsKind.Int4);
                case "int8": return new TdsType(TdsKind.Int8);
                case "bool": return new TdsType(TdsKind.Bit);
                case "float4": return new TdsType(TdsKind.Float4);
                case "float8": return new TdsType(TdsKind.Float8);
                case "timestamp": case "timestamptz": case "date": return new TdsType(TdsKind.DateTime);
                case "uuid": return new TdsType(TdsKind.Guid);
                case "bytea": return new TdsType(TdsKind.VarBinary, Math.Max(1, Math.Min(8000, values.Select(v => v is byte[] b ? b.Length : 0).DefaultIfEmpty(0).Max())));
                case "numeric":
                    if (c.Precision > 0 && c.Precision <= 38) return new TdsType(TdsKind.Decimal, 0, (byte)c.Precision, (byte)(c.Scale ?? 0));
                    int scale = values.Where(v => v != null).Select(v => (decimal.GetBits(Convert.ToDecimal(v))[3] >> 16) & 0xFF).DefaultIfEmpty(0).Max();
                    return new TdsType(TdsKind.Decimal, 0, 38, (byte)scale);
                case "bpchar":
                    if (c.Size > 0 && c.Size <= 4000) return new TdsType(TdsKind.NChar, c.Size.Value);
                    break;
                case "varchar":
                    if (c.Size > 0 && c.Size <= 4000) return new TdsType(TdsKind.NVarChar, c.Size.Value);
                    break;
            }
            int len = values.Select(v => v == null ? 0 : Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture).Length).DefaultIfEmpty(0).Max();
            return len > 4000 ? new TdsType(TdsKind.NVarCharMax) : new TdsType(TdsKind.NVarChar, Math.Max(1, len));
        }

        // ---------------------------------------------------------------- RPC parameter values (MS-TDS 2.2.5.4, 2.2.5.5)

        static (TdsType, object) ReadTypedValue(TdsReader r)
        {
            byte t = r.Byte();
            switch (t)
            {
                case 0x1F: return (new TdsType(TdsKind.NVarChar, 1), null);
                case 0x30: return (new TdsType(TdsKind.Int1), (long)r.Byte());
                case 0x32: return (new TdsType(TdsKind.Bit), r.Byte() != 0);
                case 0x34: return (new TdsType(TdsKind.Int2), (long)(short)r.UShort());
                case 0x38: return (new TdsType(TdsKind.Int4), (long)r.Int());
                case 0x7F: return (new TdsType(TdsKind.Int8), r.Long());
                case 0x3B: return (new TdsType(TdsKind.Float4), (double)BitConverter.ToSingle(r.Bytes(4), 0));
                case 0x3E: return (new TdsType(TdsKind.Float8), BitConverter.ToDouble(r.Bytes(8), 0));
                case 0x3D: return (new TdsType(TdsKind.DateTime), DateTimeValue(r.Bytes(8)));
                case 0x3A: { int days = r.UShort(), min = r.UShort(); return (new TdsType(TdsKind.DateTime), new DateTime(1900, 1, 1).AddDays(days).AddMinutes(min)); }
                case 0x3C: return (new TdsType(TdsKind.Decimal, 0, 19, 4), MoneyValue(r.Bytes(8)));
                case 0x7A: return (new TdsType(TdsKind.Decimal, 0, 10, 4), r.Int() / 10000m);
                case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
                {
                    int max = r.Byte(), len = r.Byte();
                    TdsType type = t switch
                    {
                        0x26 => new TdsType(max == 1 ? TdsKind.Int1 : max == 2 ? TdsKind.Int2 : max == 4 ? TdsKind.Int4 : TdsKind.Int8),
                        0x68 => new TdsType(TdsKind.Bit),
                        0x6D => new TdsType(max == 4 ? TdsKind.Float4 : TdsKind.Float8),
                        0x6E => new TdsType(TdsKind.Decimal, 0, 19, 4),
                        0x6F => new TdsType(TdsKind.DateTime),
                        _ => new TdsType(TdsKind.Guid),
                    };
                    if (len == 0) return (type, null);
                    byte[] b = r.Bytes(len);
                    object v = t switch
                    {
                        0x26 => len == 1 ? b[0] : len == 2 ? BitConverter.ToInt16(b, 0) : len == 4 ? BitConverter.ToInt32(b, 0) : (object)BitConverter.ToInt64(b, 0),
                        0x68 => b[0] != 0,
                        0x6D => len == 4 ? BitConverter.ToSingle(b, 0) : (object)BitConverter.ToDouble(b, 0),
                        0x6E => len == 4 ? BitConverter.ToInt32(b, 0) / 10000m : MoneyValue(b),
                        0x6F => len == 4 ? new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2)) : DateTimeValue(b),
                        _ => new Guid(b),
                    };
                    return (type, v);
                }
                case 0x6A: case 0x6C:
                {
                    r.Byte(); byte prec = r.Byte(), scale = r.Byte();
                    var type = new TdsType(TdsKind.Decimal, 0, prec, scale);
                    int len = r.Byte();
                    if (len == 0) return (type, null);
                    byte sign = r.Byte();
                    var m = new BigInteger(r.Bytes(len - 1).Concat(new byte[] { 0 }).ToArray());
                    decimal d = (decimal)m / (decimal)BigInteger.Pow(10, scale);
                    return (type, sign == 0 ? -d : d);
                }
                case 0x28:
                {
                    int len = r.Byte();
                    if (len == 0) return (new TdsType(TdsKind.Date), null);
                    byte[] b = r.Bytes(3);
                    return (new TdsType(TdsKind.Date), new DateTime(1, 1, 1).AddDays(b[0] | b[1] << 8 | b[2] << 16));
                }
                case 0x29: case 0x2A: case 0x2B:
                {
                    byte scale = r.Byte();
                    int len = r.Byte();
                    var type = new TdsType(t == 0x29 ? TdsKind.NVarChar : TdsKind.DateTime, 16);
                    if (len == 0) return (type, null);
                    byte[] b = r.Bytes(len);
                    int tlen = len - (t == 0x29 ? 0 : 3) - (t == 0x2B ? 2 : 0);
                    long ticks = 0;
                    for (int i = tlen - 1; i >= 0; i--) ticks = ticks << 8 | b[i];
                    var time = TimeSpan.FromTicks(ticks * (long)Math.Pow(10, 7 - scale));
                    if (t == 0x29) return (type, time.ToString());
                    var date = new DateTime(1, 1, 1).AddDays(b[tlen] | b[tlen + 1] << 8 | b[tlen + 2] << 16);
                    return (type, date + time);
                }
                case 0xA7: case 0xAF: case 0xE7: case 0xEF: case 0xA5: case 0xAD:
                {
                    int max = r.UShort();
                    bool chars = t != 0xA5 && t != 0xAD, unicode = t == 0xE7 || t == 0xEF;
                    if (chars) r.Bytes(5);
                    byte[] b;
                    if (max == 0xFFFF) b = ReadPlp(r);
                    else { int len = r.UShort(); b = len == 0xFFFF ? null : r.Bytes(len); }
                    TdsType type = !chars ? new TdsType(TdsKind.VarBinary, max == 0xFFFF ? 8000 : max)
                        : max == 0xFFFF ? new TdsType(TdsKind.NVarCharMax)
                        : new TdsType(unicode ? (t == 0xEF ? TdsKind.NChar : TdsKind.NVarChar) : (t == 0xAF ? TdsKind.Char : TdsKind.VarChar), unicode ? max / 2 : max);
                    if (b == null) return (type, null);
                    // The five collation bytes are skipped, so varchar and char values are always
                    // decoded as Latin-1, while SQL Server uses the code page of the sent
                    // collation.
                    return (type, !chars ? b : unicode ? Encoding.Unicode.GetString(b) : (object)Encoding.Latin1.GetString(b));
                }
                case 0x23: case 0x63: case 0x22:
                {
                    r.Int();
                    if (t != 0x22) r.Bytes(5);
                    int len = r.Int();
                    var type = t == 0x22 ? new TdsType(TdsKind.VarBinary, 8000) : new TdsType(TdsKind.NVarCharMax);
                    if (len == -1) return (type, null);
                    byte[] b = r.Bytes(len);
                    // The text type is decoded as Latin-1 here too, whatever collation was sent.
                    return (type, t == 0x22 ? b : t == 0x63 ? Encoding.Unicode.GetString(b) : (object)Encoding.Latin1.GetString(b));
                }
                default: throw new TSqlException(8016, $"The stand-in cannot read a parameter of TDS type 0x{t:X2}.");
            }
        }

        static byte[] ReadPlp(TdsReader r)
        {
            long total = r.Long();
            if (total == -1) return null;
            var ms = new System.IO.MemoryStream();
            while (true)
            {
                int chunk = r.Int();
                if (chunk == 0) break;
                ms.Write(r.Bytes(chunk), 0, chunk);
            }
            return ms.ToArray();
        }

        static DateTime DateTimeValue(byte[] b) =>
            new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3));

        static decimal MoneyValue(byte[] b) => ((long)BitConverter.ToInt32(b, 0) << 32 | BitConverter.ToUInt32(b, 4)) / 10000m;
    }
}
