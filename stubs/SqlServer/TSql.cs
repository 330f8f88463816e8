// Stands in for SQL Server: reads the T-SQL that LINQ to SQL and the project send and rewrites it into PostgreSQL's dialect.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace SqlServerStandIn
{
    enum TokKind { Space, Comment, String, Ident, Word, Var, SysVar, Number, Punct, Raw }

    sealed class Tok
    {
        public TokKind Kind;
        public string Text;
        public bool Done;
        public Tok(TokKind kind, string text) { Kind = kind; Text = text; }
        public string Upper => Text.ToUpperInvariant();
        public bool Is(string word) => (Kind == TokKind.Word || Kind == TokKind.Punct) && string.Equals(Text, word, StringComparison.OrdinalIgnoreCase);
        /// <summary>The name of a bracketed, quoted or plain identifier.</summary>
        public string Name => Kind != TokKind.Ident ? Text
            : Text[0] == '[' ? Text.Substring(1, Text.Length - 2).Replace("]]", "]") : Text.Substring(1, Text.Length - 2).Replace("\"\"", "\"");
        public override string ToString() => Text;
    }

    static class TSql
    {
        public static List<Tok> Tokenize(string s)
        {
            var r = new List<Tok>();
            int i = 0;
            while (i < s.Length)
            {
                char c = s[i];
                int j = i + 1;
                if (char.IsWhiteSpace(c))
                {
                    while (j < s.Length && char.IsWhiteSpace(s[j])) j++;
                    r.Add(new Tok(TokKind.Space, " "));
                }
                else if (c == '-' && j < s.Length && s[j] == '-')
                {
                    while (j < s.Length && s[j] != '\n') j++;
                    r.Add(new Tok(TokKind.Comment, ""));
                }
                else if (c == '/' && j < s.Length && s[j] == '*')
                {
                    int e = s.IndexOf("*/", j + 1, StringComparison.Ordinal);
                    j = e < 0 ? s.Length : e + 2;
                    r.Add(new Tok(TokKind.Comment, ""));
                }
                else if (c == '\'' || ((c == 'N' || c == 'n') && j < s.Length && s[j] == '\''))
                {
                    int k = c == '\'' ? i + 1 : i + 2;
                    while (k < s.Length)
                    {
                        if (s[k] == '\'') { if (k + 1 < s.Length && s[k + 1] == '\'') { k += 2; continue; } break; }
                        k++;
                    }
                    j = Math.Min(k + 1, s.Length);
                    r.Add(new Tok(TokKind.String, s.Substring(c == '\'' ? i : i + 1, j - (c == '\'' ? i : i + 1))));
                }
                else if (c == '[' || c == '"')
                {
                    char close = c == '[' ? ']' : '"';
                    int k = i + 1;
                    while (k < s.Length)
                    {
                        if (s[k] == close) { if (k + 1 < s.Length && s[k + 1] == close) { k += 2; continue; } break; }
                        k++;
                    }
                    j = Math.Min(k + 1, s.Length);
                    r.Add(new Tok(TokKind.Ident, s.Substring(i, j - i)));
                }
                else if (c == '@')
                {
                    bool sys = j < s.Length && s[j] == '@';
                    if (sys) j++;
                    while (j < s.Length && IsWordChar(s[j])) j++;
                    r.Add(new Tok(sys ? TokKind.SysVar : TokKind.Var, s.Substring(i, j - i)));
                }
                else if (char.IsDigit(c) || (c == '.' && j < s.Length && char.IsDigit(s[j])))
                {
                    while (j < s.Length && (char.IsDigit(s[j]) || s[j] == '.')) j++;
                    if (j < s.Length && (s[j] == 'e' || s[j] == 'E') && j + 1 < s.Length && (char.IsDigit(s[j + 1]) || s[j + 1] == '-' || s[j + 1] == '+'))
                    {
                        j += 2;
                        while (j < s.Length && char.IsDigit(s[j])) j++;
                    }
                    r.Add(new Tok(TokKind.Number, s.Substring(i, j - i)));
                }
                else if (IsWordChar(c))
                {
                    while (j < s.Length && IsWordChar(s[j])) j++;
                    r.Add(new Tok(TokKind.Word, s.Substring(i, j - i)));
                }
                else
                {
                    string two = j < s.Length ? s.Substring(i, 2) : "";
                    if (two == "<>" || two == "<=" || two == ">=" || two == "!=" || two == "!<" || two == "!>") j++;
                    r.Add(new Tok(TokKind.Punct, s.Substring(i, j - i)));
                }
                i = j;
            }
            return r;
        }

        static bool IsWordChar(char c) => char.IsLetterOrDigit(c) || c == '_' || c == '#' || c == '$';

        static readonly HashSet<string> AlwaysStart = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "INSERT", "DELETE", "EXEC", "EXECUTE", "DECLARE", "USE", "COMMIT", "ROLLBACK", "PRINT", "IF", "WHILE", "RETURN", "TRUNCATE", "CREATE", "DROP", "ALTER", "BEGIN", "UPDATE" };

        /// <summary>Splits a batch into its statements: at semicolons and where a new statement's keyword starts at the top level.</summary>
        public static List<List<Tok>> Split(List<Tok> toks)
        {
            var result = new List<List<Tok>>();
            var cur = new List<Tok>();
            int depth = 0;
            string first = null, prev = null;
            bool sawValues = false, sawSet = false;
            void Flush()
            {
                if (cur.Any(t => t.Kind != TokKind.Space && t.Kind != TokKind.Comment)) result.Add(cur);
                cur = new List<Tok>(); first = null; prev = null; sawValues = false; sawSet = false;
            }
            foreach (var t in toks)
            {
                if (t.Kind == TokKind.Space || t.Kind == TokKind.Comment) { cur.Add(t); continue; }
                if (t.Kind == TokKind.Punct && t.Text == ";" && depth == 0) { Flush(); continue; }
                if (depth == 0 && t.Kind == TokKind.Word && first != null)
                {
                    string kw = t.Upper;
                    bool start = false;
                    if (first == "WITH" && (kw == "SELECT" || kw == "INSERT" || kw == "UPDATE" || kw == "DELETE")) first = kw;
                    else if (AlwaysStart.Contains(kw)) start = !(kw == "UPDATE" && prev == "FOR") && !(kw == "DELETE" && prev == "ON");
                    else if (kw == "SET") start = !(first == "UPDATE" && !sawSet);
                    else if (kw == "SELECT") start = prev != "UNION" && prev != "ALL" && prev != "EXCEPT" && prev != "INTERSECT" && !(first == "INSERT" && !sawValues);
                    if (start) Flush();
                }
                cur.Add(t);
                if (t.Kind == TokKind.Punct && t.Text == "(") depth++;
                else if (t.Kind == TokKind.Punct && t.Text == ")") depth--;
                else if (depth == 0 && t.Kind == TokKind.Word)
                {
                    if (first == null) first = t.Upper;
                    if (t.Is("VALUES")) sawValues = true;
                    if (t.Is("SET")) sawSet = true;
                }
                prev = t.Kind == TokKind.Word ? t.Upper : t.Text;
            }
            Flush();
            return result;
        }

        /// <summary>The significant tokens of a statement (no spaces or comments).</summary>
        public static List<Tok> Significant(IEnumerable<Tok> toks) => toks.Where(t => t.Kind != TokKind.Space && t.Kind != TokKind.Comment).ToList();

        public static int Match(List<Tok> t, int open)
        {
            int depth = 0;
            for (int i = open; i < t.Count; i++)
            {
                if (t[i].Kind != TokKind.Punct) continue;
                if (t[i].Text == "(") depth++;
                else if (t[i].Text == ")" && --depth == 0) return i;
            }
            throw new TSqlException(102, "Incorrect syntax: unbalanced parentheses.");
        }

        static Tok Raw(string s) => new Tok(TokKind.Raw, s);
        static bool IsOpen(List<Tok> t, int i) => i < t.Count && t[i].Kind == TokKind.Punct && t[i].Text == "(";

        /// <summary>Maps a T-SQL type name (with its arguments) onto a PostgreSQL type.</summary>
        public static string MapType(string name, string args)
        {
            string a = (args ?? "").Replace(" ", "");
            bool max = a.Equals("(MAX)", StringComparison.OrdinalIgnoreCase);
            switch (name.ToLowerInvariant())
            {
                case "int": case "integer": return "integer";
                // tinyint is widened to smallint, so this stub stores values outside 0 to 255 that
                // SQL Server rejects for tinyint.
                case "smallint": case "tinyint": return "smallint";
                case "bigint": return "bigint";
                case "bit": return "boolean";
                case "decimal": case "numeric": case "dec": return "numeric" + a;
                case "money": return "numeric(19,4)";
                case "smallmoney": return "numeric(10,4)";
                // float becomes double precision whatever its argument, whereas SQL Server treats
                // float(1) through float(24) as real.
                case "float": return "double precision";
                case "real": return "real";
                case "datetime": case "smalldatetime": case "datetime2": return "timestamp";
                case "date": return "date";
                case "time": return "time";
                // A varchar or nvarchar with no length is unbounded here, whereas SQL Server gives
                // it length 1 in declarations and 30 in CAST and CONVERT, and truncates longer
                // values.
                case "nvarchar": case "varchar": return max || a == "" ? "varchar" : "varchar" + a;
                // A char or nchar with no length becomes char(30) in every context here, whereas
                // SQL Server uses 30 only in CAST and CONVERT and 1 elsewhere.
                case "nchar": case "char": return max ? "text" : a == "" ? "char(30)" : "char" + a;
                case "text": case "ntext": case "xml": case "sql_variant": return "text";
                case "uniqueidentifier": return "uuid";
                case "varbinary": case "binary": case "image": case "timestamp": case "rowversion": return "bytea";
                default: return name + a;
            }
        }

        static string MapTypeToks(List<Tok> t) => t.Count == 0 ? "text" : MapType(t[0].Name, string.Concat(t.Skip(1).Select(x => x.Text)));

        /// <summary>Rewrites one statement's significant tokens in place into PostgreSQL; variables go through <paramref name="variable"/>.</summary>
        public static string Rewrite(List<Tok> t, Func<Tok, string> variable, Func<Tok, string> sysVariable)
        {
            for (int i = 0; i < t.Count; i++)
            {
                Tok k = t[i];
                switch (k.Kind)
                {
                    case TokKind.Ident: t[i] = Raw(Quote(k.Name)); continue;
                    case TokKind.String: t[i] = Raw(k.Text); continue;
                    case TokKind.Var: t[i] = Raw(variable(k)); continue;
                    case TokKind.SysVar: t[i] = Raw(sysVariable(k)); continue;
                    case TokKind.Word: break;
                    default: continue;
                }
                string w = k.Upper;
                if (w == "CONVERT" && IsOpen(t, i + 1))
                {
                    int close = Match(t, i + 1);
                    var args = SplitArgs(t, i + 1, close);
                    if (args.Count < 2) throw new TSqlException(102, "Incorrect syntax near 'CONVERT'.");
                    // Only the type and the expression are kept, so a third, style argument to
                    // CONVERT is dropped and the date and number formats that SQL Server applies
                    // for it have no effect.
                    var repl = new List<Tok> { Raw("CAST"), Raw("(") };
                    repl.AddRange(args[1]);
                    repl.Add(Raw("AS")); repl.Add(Raw(MapTypeToks(args[0]))); repl.Add(Raw(")"));
                    t.RemoveRange(i, close - i + 1); t.InsertRange(i, repl);
                    i++; // continue inside the expression
                }
                else if (w == "CAST" && IsOpen(t, i + 1))
                {
                    int close = Match(t, i + 1), depth = 0, asAt = -1;
                    for (int j = i + 1; j < close; j++)
                    {
                        if (t[j].Is("(")) depth++; else if (t[j].Is(")")) depth--;
                        else if (depth == 1 && t[j].Is("AS")) asAt = j;
                    }
                    if (asAt > 0)
                    {
                        string type = MapTypeToks(t.GetRange(asAt + 1, close - asAt - 1));
                        t.RemoveRange(asAt + 1, close - asAt - 1); t.Insert(asAt + 1, Raw(type));
                    }
                    t[i] = Raw("CAST");
                }
                else if (w == "ISNULL" && IsOpen(t, i + 1)) t[i] = Raw("COALESCE");
                else if (w == "COUNT_BIG" && IsOpen(t, i + 1)) t[i] = Raw("COUNT");
                else if (w == "COUNT" && IsOpen(t, i + 1) && !k.Done)
                {
                    // COUNT is int in SQL Server, bigint in PostgreSQL.
                    int close = Match(t, i + 1);
                    t.Insert(close + 1, Raw("AS integer)"));
                    k.Done = true;
                    t.Insert(i, Raw("CAST(")); i++;
                }
                else if (w == "TOP")
                {
                    List<Tok> limit;
                    int end;
                    if (IsOpen(t, i + 1)) { end = Match(t, i + 1); limit = t.GetRange(i + 1, end - i); }
                    else { end = i + 1; limit = new List<Tok> { t[i + 1] }; }
                    // SQL Server accepts TOP n PERCENT, but this stub rejects it with error 102.
                    if (end + 1 < t.Count && t[end + 1].Is("PERCENT")) throw new TSqlException(102, "TOP ... PERCENT is not supported.");
                    t.RemoveRange(i, end - i + 1);
                    int depth = 0, at = i;
                    for (; at < t.Count; at++)
                    {
                        if (t[at].Is("(")) depth++;
                        else if (t[at].Is(")")) { if (depth == 0) break; depth--; }
                        else if (depth == 0 && (t[at].Is("UNION") || t[at].Is("EXCEPT") || t[at].Is("INTERSECT"))) break;
                    }
                    t.Insert(at, Raw("LIMIT"));
                    t.InsertRange(at + 1, limit);
                    i--;
                }
                else if ((w == "OUTER" || w == "CROSS") && i + 1 < t.Count && t[i + 1].Is("APPLY"))
                {
                    t[i] = Raw(w == "OUTER" ? "LEFT JOIN LATERAL" : "CROSS JOIN LATERAL");
                    t.RemoveAt(i + 1);
                    if (w == "OUTER" && IsOpen(t, i + 1))
                    {
                        int at = Match(t, i + 1) + 1;
                        if (at < t.Count && t[at].Is("AS")) at++;
                        if (at < t.Count && (t[at].Kind == TokKind.Ident || t[at].Kind == TokKind.Word || t[at].Kind == TokKind.Raw)) at++;
                        t.Insert(at, Raw("ON TRUE"));
                    }
                }
                else if (w == "WITH" && IsOpen(t, i + 1) && i + 2 < t.Count && TableHints.Contains(t[i + 2].Text))
                {
                    // Table hints such as NOLOCK or UPDLOCK are removed, so none of the locking or
                    // isolation they request in SQL Server takes place.
                    t.RemoveRange(i, Match(t, i + 1) - i + 1); i--;
                }
            }
            var sb = new StringBuilder();
            for (int i = 0; i < t.Count; i++)
            {
                string s = t[i].Text;
                if (sb.Length > 0 && s != "." && s != "," && s != ")" && !sb.ToString().EndsWith(".") && !sb.ToString().EndsWith("(")) sb.Append(' ');
                sb.Append(s);
            }
            return sb.ToString();
        }

        static readonly HashSet<string> TableHints = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "NOLOCK", "UPDLOCK", "ROWLOCK", "HOLDLOCK", "READPAST", "XLOCK", "TABLOCK", "TABLOCKX", "PAGLOCK", "READUNCOMMITTED", "READCOMMITTED", "REPEATABLEREAD", "SERIALIZABLE" };

        /// <summary>SQL Server names are case-insensitive: every name becomes its lower-case form, quoted.</summary>
        public static string Quote(string name) => "\"" + name.ToLowerInvariant().Replace("\"", "\"\"") + "\"";

        /// <summary>The comma-separated arguments between an opening parenthesis and its match.</summary>
        public static List<List<Tok>> SplitArgs(List<Tok> t, int open, int close)
        {
            var args = new List<List<Tok>>();
            var cur = new List<Tok>();
            int depth = 0;
            for (int j = open + 1; j < close; j++)
            {
                if (t[j].Is("(")) depth++; else if (t[j].Is(")")) depth--;
                if (depth == 0 && t[j].Is(",")) { args.Add(cur); cur = new List<Tok>(); continue; }
                cur.Add(t[j]);
            }
            args.Add(cur);
            return args;
        }
    }

    /// <summary>A T-SQL error the stand-in raises itself, with SQL Server's message number.</summary>
    sealed class TSqlException : Exception
    {
        public int Number;
        public TSqlException(int number, string message) : base(message) { Number = number; }
    }
}
