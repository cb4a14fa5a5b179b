// SQL Server stand-in: rewrites the T-SQL forms the programs send into PostgreSQL.
// Works on tokens, so string literals and comments are never touched. What is rewritten:
// [names] and "names", dbo., N'..', TOP n, LIKE (case-insensitive as SQL Server's default
// collation), AS 'alias', ISNULL, GETDATE, LEN, CHARINDEX, IIF, CHAR, NEWID, CONVERT(type, x[, style]),
// CAST(x AS type), DATEADD/DATEDIFF/DATEPART, YEAR/MONTH/DAY, SCOPE_IDENTITY/@@IDENTITY,
// table hints (NOLOCK), SET NOCOUNT/IDENTITY_INSERT/DATEFORMAT, UPDATE alias ... FROM a join, UPDATE t SET t.column, PIVOT, and the CREATE TABLE dialect.
// String "+", bit compared with integers and ROUND(x, n, 1) are served by the functions and
// operators that StandInDatabase installs in every database.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStandIn
{
    internal enum TokKind { Ws, Comment, Str, Ident, QIdent, Num, Var, Op, LParen, RParen, Comma, Semi, Dot }

    internal sealed class Tok
    {
        public TokKind Kind;
        public string Text;   // as written
        public string Value;  // identifier without brackets, literal without N prefix
        public Tok(TokKind kind, string text, string value = null) { Kind = kind; Text = text; Value = value ?? text; }
        public bool Is(string word) => (Kind == TokKind.Ident) && string.Equals(Value, word, StringComparison.OrdinalIgnoreCase);
        public override string ToString() => Text;
    }

    /// <summary>Names of the tables and columns of one CREATE TABLE, as written.</summary>
    internal sealed class CreatedTable
    {
        public string Name;
        public List<string> Columns = new List<string>();
        public List<string> IdentityColumns = new List<string>();
    }

    internal static class TSqlRewriter
    {
        static readonly HashSet<string> Reserved = new HashSet<string>(StringComparer.OrdinalIgnoreCase) {
            "all","analyse","analyze","and","any","array","as","asc","asymmetric","both","case","cast","check","collate","column",
            "constraint","create","current_catalog","current_date","current_role","current_time","current_timestamp","current_user",
            "default","deferrable","desc","distinct","do","else","end","except","false","fetch","for","foreign","from","grant","group",
            "having","in","initially","intersect","into","lateral","leading","limit","localtime","localtimestamp","not","null","offset",
            "on","only","or","order","placing","primary","references","returning","select","session_user","some","symmetric","table",
            "then","to","trailing","true","union","unique","user","using","variadic","when","where","window","with" };

        static readonly Dictionary<string, string> DateParts = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase) {
            {"year","year"},{"yy","year"},{"yyyy","year"},{"quarter","quarter"},{"qq","quarter"},{"q","quarter"},
            {"month","month"},{"mm","month"},{"m","month"},{"dayofyear","doy"},{"dy","doy"},{"y","doy"},
            {"day","day"},{"dd","day"},{"d","day"},{"week","week"},{"wk","week"},{"ww","week"},
            {"weekday","dow"},{"dw","dow"},{"w","dow"},{"hour","hour"},{"hh","hour"},{"minute","minute"},{"mi","minute"},{"n","minute"},
            {"second","second"},{"ss","second"},{"s","second"},{"millisecond","millisecond"},{"ms","millisecond"} };

        // CONVERT styles to to_char / to_timestamp patterns
        static readonly Dictionary<int, string> Styles = new Dictionary<int, string> {
            {1,"MM/DD/YY"},{101,"MM/DD/YYYY"},{2,"YY.MM.DD"},{102,"YYYY.MM.DD"},{3,"DD/MM/YY"},{103,"DD/MM/YYYY"},
            {4,"DD.MM.YY"},{104,"DD.MM.YYYY"},{5,"DD-MM-YY"},{105,"DD-MM-YYYY"},{10,"MM-DD-YY"},{110,"MM-DD-YYYY"},
            {11,"YY/MM/DD"},{111,"YYYY/MM/DD"},{12,"YYMMDD"},{112,"YYYYMMDD"},{8,"HH24:MI:SS"},{108,"HH24:MI:SS"},
            {20,"YYYY-MM-DD HH24:MI:SS"},{120,"YYYY-MM-DD HH24:MI:SS"},{21,"YYYY-MM-DD HH24:MI:SS.MS"},{121,"YYYY-MM-DD HH24:MI:SS.MS"},
            {23,"YYYY-MM-DD"},{126,"YYYY-MM-DD\"T\"HH24:MI:SS.MS"},{127,"YYYY-MM-DD\"T\"HH24:MI:SS.MS"} };

        // ---------------------------------------------------------------- tokenizer

        public static List<Tok> Tokenize(string sql)
        {
            var list = new List<Tok>();
            int i = 0, n = sql.Length;
            while (i < n)
            {
                char c = sql[i];
                int s = i;
                if (char.IsWhiteSpace(c)) { while (i < n && char.IsWhiteSpace(sql[i])) i++; list.Add(new Tok(TokKind.Ws, sql.Substring(s, i - s))); }
                else if (c == '-' && i + 1 < n && sql[i + 1] == '-') { while (i < n && sql[i] != '\n') i++; list.Add(new Tok(TokKind.Comment, sql.Substring(s, i - s))); }
                else if (c == '/' && i + 1 < n && sql[i + 1] == '*') { int e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal); i = e < 0 ? n : e + 2; list.Add(new Tok(TokKind.Comment, sql.Substring(s, i - s))); }
                else if (c == '\'' || ((c == 'N' || c == 'n') && i + 1 < n && sql[i + 1] == '\''))
                {
                    if (c != '\'') i++;
                    int b = i; i++;
                    while (i < n) { if (sql[i] == '\'') { if (i + 1 < n && sql[i + 1] == '\'') { i += 2; continue; } i++; break; } i++; }
                    list.Add(new Tok(TokKind.Str, sql.Substring(s, i - s), sql.Substring(b, i - b)));
                }
                else if (c == '[') { int e = sql.IndexOf(']', i + 1); while (e >= 0 && e + 1 < n && sql[e + 1] == ']') e = sql.IndexOf(']', e + 2); i = e < 0 ? n : e + 1; list.Add(new Tok(TokKind.QIdent, sql.Substring(s, i - s), sql.Substring(s + 1, Math.Max(0, i - s - 2)).Replace("]]", "]"))); }
                else if (c == '"') { int e = sql.IndexOf('"', i + 1); i = e < 0 ? n : e + 1; list.Add(new Tok(TokKind.QIdent, sql.Substring(s, i - s), sql.Substring(s + 1, Math.Max(0, i - s - 2)))); }
                else if (c == '@') { i++; while (i < n && (sql[i] == '@' || char.IsLetterOrDigit(sql[i]) || sql[i] == '_')) i++; list.Add(new Tok(TokKind.Var, sql.Substring(s, i - s))); }
                else if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(sql[i + 1]))) { while (i < n && (char.IsDigit(sql[i]) || sql[i] == '.')) i++; if (i < n && (sql[i] == 'e' || sql[i] == 'E')) { i++; if (i < n && (sql[i] == '+' || sql[i] == '-')) i++; while (i < n && char.IsDigit(sql[i])) i++; } list.Add(new Tok(TokKind.Num, sql.Substring(s, i - s))); }
                else if (char.IsLetter(c) || c == '_' || c == '#') { i++; while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_' || sql[i] == '#' || sql[i] == '$')) i++; list.Add(new Tok(TokKind.Ident, sql.Substring(s, i - s))); }
                else if (c == '(') { i++; list.Add(new Tok(TokKind.LParen, "(")); }
                else if (c == ')') { i++; list.Add(new Tok(TokKind.RParen, ")")); }
                else if (c == ',') { i++; list.Add(new Tok(TokKind.Comma, ",")); }
                else if (c == ';') { i++; list.Add(new Tok(TokKind.Semi, ";")); }
                else if (c == '.') { i++; list.Add(new Tok(TokKind.Dot, ".")); }
                else
                {
                    i++;
                    if (i < n && "<>!=".IndexOf(c) >= 0 && "<>=".IndexOf(sql[i]) >= 0) i++;
                    list.Add(new Tok(TokKind.Op, sql.Substring(s, i - s)));
                }
            }
            return list;
        }

        // ---------------------------------------------------------------- entry points

        public static string Rewrite(string sql) => Rewrite(sql, null);

        /// <summary>Rewrites a batch; CREATE TABLE statements are reported to <paramref name="created"/>.</summary>
        public static string Rewrite(string sql, List<CreatedTable> created)
        {
            sql = UpdateAliasFrom(sql);
            sql = UpdateSetQualified(sql);
            sql = Pivot(sql);
            var toks = Tokenize(sql);
            // T-SQL reads a number written against the next word ("= 7402ORDER BY") as two tokens.
            for (int i = toks.Count - 1; i > 0; i--)
                if (toks[i - 1].Kind == TokKind.Num && toks[i].Kind == TokKind.Ident) toks.Insert(i, new Tok(TokKind.Ws, " "));
            var w = new Writer { Created = created };
            w.Range(toks, 0, toks.Count, true);
            return w.Sb.ToString();
        }

        static readonly Regex UpdateAlias = new Regex(@"^\s*UPDATE\s+(\w+)\s+SET\s+(.*?)\s+FROM\s+(\w+)\s+(?:AS\s+)?\1\b(.*?)\bWHERE\b(.*)$",
            RegexOptions.IgnoreCase | RegexOptions.Singleline);

        /// <summary>
        /// UPDATE alias SET ... FROM table alias JOIN ... WHERE ... (T-SQL's update through a join) becomes an
        /// update of the table whose rows are those the join selects.
        /// </summary>
        static string UpdateAliasFrom(string sql)
        {
            var m = UpdateAlias.Match(sql);
            if (!m.Success || sql.IndexOf(';') >= 0) return sql;
            string alias = m.Groups[1].Value, tabla = m.Groups[3].Value;
            return "UPDATE " + tabla + " AS " + alias + " SET " + m.Groups[2].Value + " WHERE " + alias + ".ctid IN (SELECT " + alias + ".ctid FROM " +
                   tabla + " " + alias + " " + m.Groups[4].Value + " WHERE " + m.Groups[5].Value + ")";
        }

        static readonly Regex UpdateSet = new Regex(@"^\s*UPDATE\s+(\w+)\s+SET\s", RegexOptions.IgnoreCase);

        /// <summary>
        /// UPDATE table SET table.column = ... (T-SQL lets the column be qualified by its table): the qualifier
        /// of each column the SET list assigns is dropped.
        /// </summary>
        static string UpdateSetQualified(string sql)
        {
            var m = UpdateSet.Match(sql);
            if (!m.Success) return sql;
            string prefijo = m.Groups[1].Value + ".";
            var sb = new StringBuilder(sql.Substring(0, m.Length));
            int depth = 0;
            bool inicio = true;
            for (int i = m.Length; i < sql.Length; i++)
            {
                char c = sql[i];
                if (c == '\'')
                {
                    int e = i + 1;
                    while (e < sql.Length && (sql[e] != '\'' || (e + 1 < sql.Length && sql[e + 1] == '\'' && ++e > 0))) e++;
                    sb.Append(sql, i, Math.Min(e + 1, sql.Length) - i);
                    i = e;
                    inicio = false;
                    continue;
                }
                if (inicio && !char.IsWhiteSpace(c))
                {
                    if (string.Compare(sql, i, prefijo, 0, prefijo.Length, StringComparison.OrdinalIgnoreCase) == 0) i += prefijo.Length;
                    inicio = false;
                    c = sql[i];
                }
                if (c == '(') depth++;
                else if (c == ')') depth--;
                else if (c == ',' && depth == 0) inicio = true;
                if (depth == 0 && "WwFf".IndexOf(c) >= 0 && Regex.IsMatch(sql.Substring(i), @"^(WHERE|FROM)\b", RegexOptions.IgnoreCase) && (i == 0 || !char.IsLetterOrDigit(sql[i - 1])))
                {
                    sb.Append(sql, i, sql.Length - i);
                    return sb.ToString();
                }
                sb.Append(c);
            }
            return sb.ToString();
        }

        static readonly Regex PivotForm = new Regex(@"^\s*SELECT\s+\*\s+FROM\s*\((.*)\)\s*AS\s+(\w+)\s+PIVOT\s*\(\s*(\w+)\s*\(\s*(\w+)\s*\)\s*FOR\s+(\w+)\s+IN\s*\(([^)]*)\)\s*\)\s*AS\s+\w+\s*;?\s*$",
            RegexOptions.IgnoreCase | RegexOptions.Singleline);

        /// <summary>
        /// SELECT * FROM (source) AS s PIVOT (AGG(value) FOR column IN ([a], [b]...)) AS p: one row per group of the
        /// source's other columns, with AGG(CASE WHEN column = a THEN value END) AS [a] for each value listed.
        /// </summary>
        static string Pivot(string sql)
        {
            var m = PivotForm.Match(sql);
            if (!m.Success) return sql;
            string fuente = m.Groups[1].Value, alias = m.Groups[2].Value, agregado = m.Groups[3].Value, valor = m.Groups[4].Value, columna = m.Groups[5].Value;
            var sel = Regex.Match(fuente, @"^\s*SELECT\s+(.*?)\s+FROM\s", RegexOptions.IgnoreCase | RegexOptions.Singleline);
            if (!sel.Success) return sql;
            var grupos = new List<string>();
            foreach (string item in PartirNivelCero(sel.Groups[1].Value))
            {
                var nombre = Regex.Match(item.Trim(), @"(?:\bAS\s+)?\[?(\w+)\]?\s*$", RegexOptions.IgnoreCase).Groups[1].Value;
                if (!nombre.Equals(columna, StringComparison.OrdinalIgnoreCase) && !nombre.Equals(valor, StringComparison.OrdinalIgnoreCase)) grupos.Add(nombre);
            }
            var sb = new StringBuilder("SELECT " + string.Join(", ", grupos.Select(g => alias + "." + g)));
            foreach (string v in m.Groups[6].Value.Split(','))
            {
                string clave = v.Trim().Trim('[', ']');
                sb.Append(", " + agregado + "(CASE WHEN " + alias + "." + columna + " = " + clave + " THEN " + alias + "." + valor + " END) AS [" + clave + "]");
            }
            sb.Append(" FROM (" + fuente + ") AS " + alias + " GROUP BY " + string.Join(", ", grupos.Select(g => alias + "." + g)));
            return sb.ToString();
        }

        /// <summary>The items of a list split at its top-level commas (not inside parentheses or quotes).</summary>
        static List<string> PartirNivelCero(string lista)
        {
            var items = new List<string>();
            int depth = 0, inicio = 0;
            bool comillas = false;
            for (int i = 0; i < lista.Length; i++)
            {
                char c = lista[i];
                if (c == '\'') comillas = !comillas;
                else if (comillas) continue;
                else if (c == '(') depth++;
                else if (c == ')') depth--;
                else if (c == ',' && depth == 0) { items.Add(lista.Substring(inicio, i - inicio)); inicio = i + 1; }
            }
            items.Add(lista.Substring(inicio));
            return items;
        }

        /// <summary>Every identifier written in the text, lower case -> first spelling.</summary>
        public static void CollectNames(string sql, IDictionary<string, string> names)
        {
            foreach (var t in Tokenize(sql))
                if ((t.Kind == TokKind.Ident || t.Kind == TokKind.QIdent) && !names.ContainsKey(t.Value.ToLowerInvariant()))
                    names[t.Value.ToLowerInvariant()] = t.Value;
        }

        public static string Name(string value)
        {
            if (Regex.IsMatch(value, "^[A-Za-z_][A-Za-z0-9_]*$") && !Reserved.Contains(value)) return value.ToLowerInvariant();
            if (Regex.IsMatch(value, "^[A-Za-z_][A-Za-z0-9_]*$")) return "\"" + value.ToLowerInvariant() + "\"";
            // a plain name with non-ASCII letters (AñosDesde): PostgreSQL folds only ASCII letters of an unquoted name, so it
            // is quoted in lower case, the same in CREATE TABLE and in queries, as SQL Server ignores its case
            if (Regex.IsMatch(value, @"^[\p{L}_][\p{L}\p{N}_]*$")) return "\"" + value.ToLowerInvariant() + "\"";
            // A name with spaces or other signs keeps its case inside quotes, so [Unit Price] and
            // [unit price] name different columns here, unlike SQL Server under its default
            // case-insensitive collation.
            return "\"" + value.Replace("\"", "\"\"") + "\"";
        }

        public static string MapType(string name, string args)
        {
            string t = name.ToLowerInvariant();
            string a = args == null ? "" : Regex.Replace(args, @"\s+", "");
            bool max = a.Equals("(max)", StringComparison.OrdinalIgnoreCase);
            switch (t)
            {
                case "int": case "integer": return "integer";
                case "bigint": return "bigint";
                // Tinyint widens to smallint, so values below 0 or above 255 are stored here,
                // unlike SQL Server, which rejects them.
                case "smallint": case "tinyint": return "smallint";
                case "bit": return "boolean";
                // Decimal with no precision becomes unbounded numeric here, unlike SQL Server,
                // where it means decimal(18,0) and rounds away the fraction.
                case "decimal": case "numeric": return "numeric" + a;
                case "money": return "numeric(19,4)";
                case "smallmoney": return "numeric(10,4)";
                // Any float(n) becomes double precision here, as its arguments are dropped, unlike
                // SQL Server, where float(1) to float(24) is real.
                case "float": return "double precision";
                case "real": return "real";
                // All three become timestamp with microsecond steps, unlike SQL Server, where
                // datetime rounds to steps of about 3 ms, smalldatetime to the minute, and
                // datetime2 keeps 100 ns.
                case "datetime": case "datetime2": case "smalldatetime": return "timestamp";
                // PostgreSQL's timestamptz keeps the instant but not the offset written, unlike
                // datetimeoffset on SQL Server, which stores and returns the offset.
                case "datetimeoffset": return "timestamptz";
                case "date": return "date";
                case "time": return "time";
                // Varchar or nvarchar with no length is unbounded here, unlike SQL Server, where
                // it means length 1 in a column definition and 30 in CAST or CONVERT.
                case "varchar": case "nvarchar": return max || a == "" ? "varchar" : "varchar" + a;
                // In CAST or CONVERT, char with no length still gives char(1) here, unlike SQL
                // Server, which uses 30 there.
                case "char": case "nchar": return a == "" ? "char(1)" : "char" + a;
                // Sysname maps to plain text here, without the 128-character limit and the NOT
                // NULL default that sysname carries on SQL Server.
                case "text": case "ntext": case "sysname": return "text";
                // Rowversion and timestamp become plain bytea, which stays null unless a value is
                // written, unlike SQL Server, which sets a new value on every insert and update.
                case "varbinary": case "binary": case "image": case "rowversion": case "timestamp": return "bytea";
                case "uniqueidentifier": return "uuid";
                case "xml": return "xml";
                default: return name + args;
            }
        }

        // ---------------------------------------------------------------- writer

        sealed class Writer
        {
            public StringBuilder Sb = new StringBuilder();
            public List<CreatedTable> Created;

            static int Next(List<Tok> t, int i, int end) { while (i < end && (t[i].Kind == TokKind.Ws || t[i].Kind == TokKind.Comment)) i++; return i; }

            static int Match(List<Tok> t, int open, int end)
            {
                int depth = 0;
                for (int i = open; i < end; i++)
                {
                    if (t[i].Kind == TokKind.LParen) depth++;
                    else if (t[i].Kind == TokKind.RParen && --depth == 0) return i;
                }
                return end - 1;
            }

            static List<(int s, int e)> Args(List<Tok> t, int open, int close)
            {
                var res = new List<(int, int)>();
                int depth = 0, s = open + 1;
                for (int i = open + 1; i < close; i++)
                {
                    if (t[i].Kind == TokKind.LParen) depth++;
                    else if (t[i].Kind == TokKind.RParen) depth--;
                    else if (t[i].Kind == TokKind.Comma && depth == 0) { res.Add((s, i)); s = i + 1; }
                }
                if (s < close || res.Count > 0) res.Add((s, close));
                return res;
            }

            string Sub(List<Tok> t, int s, int e)
            {
                var w = new Writer { Created = Created };
                w.Range(t, s, e, false);
                return w.Sb.ToString().Trim();
            }

            static string Raw(List<Tok> t, int s, int e) => string.Concat(t.Skip(s).Take(e - s).Select(x => x.Text)).Trim();

            static string Part(List<Tok> t, int s, int e)
            {
                string p = Raw(t, s, e).Trim('\'', '[', ']', '"');
                return DateParts.TryGetValue(p, out var r) ? r : p.ToLowerInvariant();
            }

            /// <summary>A type written as tokens (name plus optional (args)).</summary>
            static string TypeOf(List<Tok> t, int s, int e)
            {
                int i = Next(t, s, e);
                if (i >= e) return "";
                string name = t[i].Value;
                int j = Next(t, i + 1, e);
                string args = j < e && t[j].Kind == TokKind.LParen ? Raw(t, j, Match(t, j, e) + 1) : null;
                return MapType(name, args);
            }

            // Statement state, for T-SQL batches whose statements are not separated by ';'.
            string _verb;
            bool _sawValues, _sawSet;
            Tok _prevSig;

            /// <summary>Whether this depth-0 keyword begins a new statement.</summary>
            bool StartsStatement(Tok k)
            {
                if (k.Kind != TokKind.Ident || _prevSig == null || _prevSig.Kind == TokKind.Semi) return false;
                if (_prevSig.Is("ON")) return false;
                // MERGE ... WHEN MATCHED THEN UPDATE SET ... WHEN NOT MATCHED THEN INSERT ...; ends only at its ';'
                if (_verb == "MERGE") return false;
                if (k.Is("INSERT") || k.Is("UPDATE") || k.Is("DELETE") || k.Is("CREATE") || k.Is("ALTER") || k.Is("DROP")
                    || k.Is("DECLARE") || k.Is("TRUNCATE") || k.Is("EXEC") || k.Is("EXECUTE"))
                    return true;
                if (k.Is("SET")) return !(_verb == "UPDATE" && !_sawSet);
                if (k.Is("SELECT"))
                    return !(_prevSig.Is("UNION") || _prevSig.Is("ALL") || _prevSig.Is("EXCEPT") || _prevSig.Is("INTERSECT") || _prevSig.Is("AS")
                             || (_verb == "INSERT" && !_sawValues));
                return false;
            }

            static Tok PrevSig(List<Tok> t, int i, int start)
            {
                for (int j = i - 1; j >= start; j--) if (t[j].Kind != TokKind.Ws && t[j].Kind != TokKind.Comment) return t[j];
                return null;
            }

            /// <summary>Whether token i stands in a MERGE's SET list (after SET, before the next WHEN).</summary>
            static bool InMergeSet(List<Tok> t, int i, int start)
            {
                for (int j = i - 1; j >= start; j--)
                {
                    if (t[j].Is("SET")) return true;
                    if (t[j].Is("WHEN") || t[j].Kind == TokKind.Semi) return false;
                }
                return false;
            }

            void Track(Tok k, bool starts)
            {
                if (k.Kind == TokKind.Ws || k.Kind == TokKind.Comment) return;
                if (k.Kind == TokKind.Semi || starts || _prevSig == null || _prevSig.Kind == TokKind.Semi)
                {
                    _verb = k.Kind == TokKind.Ident ? k.Value.ToUpperInvariant() : null;
                    _sawValues = _sawSet = false;
                }
                if (k.Is("VALUES")) _sawValues = true;
                if (k.Is("SET") && _verb == "UPDATE" && !starts) _sawSet = true;
                _prevSig = k;
            }

            public void Range(List<Tok> t, int start, int end, bool statementLevel)
            {
                string pendingLimit = null;
                bool sawUnion = false, orderAfterUnion = false;
                for (int i = start; i < end; i++)
                {
                    var k = t[i];
                    int nx = Next(t, i + 1, end);
                    bool call = nx < end && t[nx].Kind == TokKind.LParen && k.Kind == TokKind.Ident;

                    bool starts = StartsStatement(k);
                    Track(k, starts);
                    if (starts || k.Kind == TokKind.Semi)
                    {
                        if (pendingLimit != null) { Sb.Append(" LIMIT ").Append(pendingLimit); pendingLimit = null; }
                        sawUnion = orderAfterUnion = false;
                        Sb.Append(';');
                        if (k.Kind == TokKind.Semi) continue;
                        Sb.Append('\n');
                    }
                    if (k.Kind == TokKind.LParen)
                    {
                        int close = Match(t, i, end);
                        string agg = ForXmlPath(t, i, close);
                        Sb.Append('(').Append(agg ?? Sub(t, i + 1, close)).Append(')');
                        i = close;
                        _prevSig = t[close];
                        continue;
                    }
                    if (k.Kind == TokKind.Str) { Sb.Append('\'').Append(k.Value.Substring(1)); continue; }
                    // after UNION, ORDER BY names the result's columns: a table qualifier (R.Estado) is dropped, as PostgreSQL refuses it
                    if (k.Is("UNION")) sawUnion = true;
                    if (sawUnion && k.Is("ORDER")) orderAfterUnion = true;
                    if (orderAfterUnion && (k.Kind == TokKind.Ident || k.Kind == TokKind.QIdent) && nx < end && t[nx].Kind == TokKind.Dot) { i = nx; continue; }
                    // dbo.X -> X
                    if ((k.Kind == TokKind.Ident || k.Kind == TokKind.QIdent) && k.Value.Equals("dbo", StringComparison.OrdinalIgnoreCase) && nx < end && t[nx].Kind == TokKind.Dot) { i = nx; continue; }
                    if (k.Kind == TokKind.QIdent) { Sb.Append(Name(k.Value)); continue; }
                    if (k.Kind == TokKind.Var)
                    {
                        // @@IDENTITY, like SCOPE_IDENTITY() below, becomes lastval(), the last
                        // value any sequence gave in the session, which fails when none has been
                        // taken yet, unlike SQL Server, which keeps the scopes apart and returns
                        // NULL.
                        if (k.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase)) Sb.Append("lastval()");
                        else Sb.Append(k.Text);
                        continue;
                    }
                    if (k.Kind != TokKind.Ident) { Sb.Append(k.Text); continue; }
                    // MERGE's UPDATE SET alias.column = ...: PostgreSQL takes the target column unqualified
                    if (_verb == "MERGE" && _prevSig != null && nx < end && t[nx].Kind == TokKind.Dot && PrevSig(t, i, start) is Tok before && (before.Is("SET") || before.Kind == TokKind.Comma) && InMergeSet(t, i, start))
                    { i = nx; continue; }

                    // INFORMATION_SCHEMA keeps the names as the scripts wrote them
                    if (k.Is("INFORMATION_SCHEMA") && nx < end && t[nx].Kind == TokKind.Dot) { Sb.Append("standin_information_schema"); continue; }
                    // AS 'alias'
                    if (k.Is("AS") && nx < end && t[nx].Kind == TokKind.Str)
                    {
                        Sb.Append("AS ").Append("\"" + t[nx].Value.Trim('\'').Replace("''", "'").Replace("\"", "\"\"") + "\"");
                        i = nx; continue;
                    }
                    if (k.Is("LIKE")) { Sb.Append("ILIKE"); continue; }
                    if (k.Is("CLUSTERED") || k.Is("NONCLUSTERED")) continue;
                    // WITH (NOLOCK) and other table hints
                    if (k.Is("WITH") && nx < end && t[nx].Kind == TokKind.LParen)
                    {
                        int close = Match(t, nx, end);
                        string inner = Raw(t, nx + 1, close).ToUpperInvariant();
                        // Hints are dropped here, so NOLOCK reads only committed rows and UPDLOCK,
                        // HOLDLOCK, XLOCK and the like take no lock, unlike SQL Server.
                        if (Regex.IsMatch(inner, @"^(NOLOCK|READUNCOMMITTED|ROWLOCK|UPDLOCK|HOLDLOCK|NOWAIT|READPAST|TABLOCK|PAGLOCK|XLOCK)(\s*,\s*\w+)*$")) { i = close; continue; }
                    }
                    // SET NOCOUNT ON, SET IDENTITY_INSERT t ON, SET DATEFORMAT dmy, SET ANSI_NULLS ON...
                    if (k.Is("SET") && nx < end && t[nx].Kind == TokKind.Ident && Regex.IsMatch(t[nx].Value, "^(NOCOUNT|IDENTITY_INSERT|DATEFORMAT|ANSI_NULLS|QUOTED_IDENTIFIER|ANSI_PADDING|ARITHABORT|LANGUAGE|XACT_ABORT)$", RegexOptions.IgnoreCase))
                    {
                        // The rest of the SET line is dropped, so DATEFORMAT, LANGUAGE and
                        // XACT_ABORT change nothing here, unlike SQL Server, where they change how
                        // later dates are read and whether an error rolls back the whole
                        // transaction.
                        int j = nx;
                        while (j < end && t[j].Kind != TokKind.Semi && !(t[j].Kind == TokKind.Ws && t[j].Text.Contains("\n"))) j++;
                        i = j - 1; continue;
                    }
                    // SELECT [DISTINCT] TOP n
                    if (k.Is("SELECT"))
                    {
                        Sb.Append(k.Text);
                        int j = nx, last = i;
                        if (j < end && (t[j].Is("DISTINCT") || t[j].Is("ALL"))) { Sb.Append(' ').Append(t[j].Text); last = j; j = Next(t, j + 1, end); }
                        if (j < end && t[j].Is("TOP"))
                        {
                            int v = Next(t, j + 1, end);
                            if (t[v].Kind == TokKind.LParen) { int c = Match(t, v, end); pendingLimit = "(" + Sub(t, v + 1, c) + ")"; v = c; }
                            else pendingLimit = t[v].Text;
                            // Any PERCENT drops the limit here, so TOP 50 PERCENT returns every
                            // row, unlike SQL Server, which returns half of them.
                            int p = Next(t, v + 1, end);
                            // TOP 100 PERCENT only lets a derived table keep its ORDER BY
                            if (p < end && t[p].Is("PERCENT")) { v = p; pendingLimit = null; }
                            i = v;
                        }
                        else i = last;
                        continue;
                    }
                    // DELETE table WHERE ... (T-SQL lets FROM out)
                    if (k.Is("DELETE") && nx < end && (t[nx].Kind == TokKind.Ident || t[nx].Kind == TokKind.QIdent) && !t[nx].Is("FROM"))
                    {
                        int after = Next(t, nx + 1, end);
                        while (after < end && t[after].Kind == TokKind.Dot) after = Next(t, Next(t, after + 1, end) + 1, end);
                        if (after >= end || !t[after].Is("FROM")) { Sb.Append(k.Text).Append(" FROM"); continue; }
                    }
                    if (k.Is("CREATE") && nx < end && t[nx].Is("TABLE")) { i = CreateTable(t, nx, end); _prevSig = t[i]; continue; }

                    if (call)
                    {
                        int close = Match(t, nx, end);
                        var a = Args(t, nx, close);
                        string r = Function(k.Value, t, a, nx, close);
                        if (r != null) { Sb.Append(r); i = close; _prevSig = t[close]; continue; }
                    }
                    Sb.Append(Regex.IsMatch(k.Text, "^[\\x00-\\x7F]*$") ? k.Text : Name(k.Value));
                    if (call)
                    {
                        // an ordinary call or group: rewrite inside, keep the parentheses
                        int close = Match(t, nx, end);
                        Sb.Append(Raw(t, i + 1, nx));
                        Sb.Append('(').Append(Sub(t, nx + 1, close)).Append(')');
                        i = close;
                        _prevSig = t[close];
                    }
                }
                if (pendingLimit != null) Sb.Append(" LIMIT ").Append(pendingLimit);
            }

            /// <summary>(SELECT expr FROM ... FOR XML PATH('')): the concatenation of expr over the rows.</summary>
            string ForXmlPath(List<Tok> t, int open, int close)
            {
                int depth = 0, forAt = -1, fromAt = -1;
                int sel = Next(t, open + 1, close);
                if (sel >= close || !t[sel].Is("SELECT")) return null;
                for (int i = open + 1; i < close; i++)
                {
                    if (t[i].Kind == TokKind.LParen) depth++;
                    else if (t[i].Kind == TokKind.RParen) depth--;
                    else if (depth == 0 && fromAt < 0 && t[i].Is("FROM")) fromAt = i;
                    else if (depth == 0 && t[i].Is("FOR") && t[Next(t, i + 1, close)].Is("XML")) forAt = i;
                }
                if (forAt < 0 || fromAt < 0) return null;
                // Values are joined as plain text here, unlike SQL Server, which escapes
                // characters such as & and < for XML and wraps a named column in its own element.
                return "SELECT string_agg(CAST(" + Sub(t, sel + 1, fromAt) + " AS text), '') " + Sub(t, fromAt, forAt);
            }

            bool IsNumberLiteral(List<Tok> t, (int s, int e) r)
            {
                var toks = t.Skip(r.s).Take(r.e - r.s).Where(x => x.Kind != TokKind.Ws && x.Kind != TokKind.Comment).ToList();
                return toks.Count == 1 && toks[0].Kind == TokKind.Num;
            }

            string Function(string name, List<Tok> t, List<(int s, int e)> a, int open, int close)
            {
                string A(int n) => Sub(t, a[n].s, a[n].e);
                switch (name.ToUpperInvariant())
                {
                    // A bare number as the replacement is written quoted: PostgreSQL then gives it the first
                    // argument's type, as SQL Server converts it (ISNULL(text column, 0) is valid there).
                    case "ISNULL": return a.Count == 2 ? "COALESCE(" + A(0) + ", " + (IsNumberLiteral(t, a[1]) ? "'" + A(1).Trim() + "'" : A(1)) + ")" : null;
                    case "COUNT": return "CAST(COUNT(" + Sub(t, open + 1, close) + ") AS integer)";
                    // OVERLAY appends the text when the start lies past the string's end, unlike
                    // STUFF on SQL Server, which returns NULL then.
                    case "STUFF": return a.Count == 4 ? "OVERLAY(" + A(0) + " PLACING " + A(3) + " FROM " + A(1) + " FOR " + A(2) + ")" : null;
                    // LOCALTIMESTAMP is fixed at the start of the transaction in PostgreSQL,
                    // unlike GETDATE and SYSDATETIME on SQL Server, which give the time each
                    // statement runs.
                    case "GETDATE": case "SYSDATETIME": return "LOCALTIMESTAMP";
                    case "SCOPE_IDENTITY": return "lastval()";
                    case "NEWID": return "gen_random_uuid()";
                    case "LEN": return "LENGTH(RTRIM(CAST(" + A(0) + " AS text)))";
                    case "CHARINDEX": return a.Count == 2 ? "STRPOS(" + A(1) + ", " + A(0) + ")" : null;
                    // CHR fails on 0 and returns Unicode characters above 255, unlike CHAR on SQL
                    // Server, which returns NULL outside 0 to 255.
                    case "CHAR": return "CHR(" + A(0) + ")";
                    case "IIF": return "CASE WHEN " + A(0) + " THEN " + A(1) + " ELSE " + A(2) + " END";
                    case "YEAR": return "CAST(EXTRACT(year FROM " + A(0) + ") AS integer)";
                    case "MONTH": return "CAST(EXTRACT(month FROM " + A(0) + ") AS integer)";
                    case "DAY": return "CAST(EXTRACT(day FROM " + A(0) + ") AS integer)";
                    case "DATEPART":
                        {
                            string p = Part(t, a[0].s, a[0].e);
                            if (p == "dow") return "(CAST(EXTRACT(dow FROM " + A(1) + ") AS integer) + 1)";
                            return "CAST(EXTRACT(" + p + " FROM " + A(1) + ") AS integer)";
                        }
                    case "DATEADD":
                        {
                            string p = Part(t, a[0].s, a[0].e);
                            string unit = p == "quarter" ? "3 months" : p == "doy" || p == "dow" ? "1 day" : "1 " + p;
                            // The result is always a timestamp, unlike SQL Server, where DATEADD
                            // on a date returns a date.
                            return "(CAST(" + A(2) + " AS timestamp) + (" + A(1) + ") * INTERVAL '" + unit + "')";
                        }
                    case "DATEDIFF":
                        {
                            string p = Part(t, a[0].s, a[0].e), x = "CAST(" + A(1) + " AS timestamp)", y = "CAST(" + A(2) + " AS timestamp)";
                            switch (p)
                            {
                                case "year": return "(CAST(EXTRACT(year FROM " + y + ") AS integer) - CAST(EXTRACT(year FROM " + x + ") AS integer))";
                                case "month": return "((CAST(EXTRACT(year FROM " + y + ") AS integer) - CAST(EXTRACT(year FROM " + x + ") AS integer)) * 12 + CAST(EXTRACT(month FROM " + y + ") AS integer) - CAST(EXTRACT(month FROM " + x + ") AS integer))";
                                case "day": case "doy": case "dow": return "(CAST(" + y + " AS date) - CAST(" + x + " AS date))";
                                case "week": return "((CAST(" + y + " AS date) - CAST(EXTRACT(dow FROM " + y + ") AS integer)) - (CAST(" + x + " AS date) - CAST(EXTRACT(dow FROM " + x + ") AS integer))) / 7";
                                case "hour": return "CAST(EXTRACT(EPOCH FROM (date_trunc('hour', " + y + ") - date_trunc('hour', " + x + "))) / 3600 AS integer)";
                                case "minute": return "CAST(EXTRACT(EPOCH FROM (date_trunc('minute', " + y + ") - date_trunc('minute', " + x + "))) / 60 AS integer)";
                                case "second": return "CAST(EXTRACT(EPOCH FROM (date_trunc('second', " + y + ") - date_trunc('second', " + x + "))) AS integer)";
                                default: return "CAST(EXTRACT(EPOCH FROM (" + y + " - " + x + ")) * 1000 AS bigint)";
                            }
                        }
                    case "CAST":
                        {
                            // CAST(x AS type): find the last top-level AS
                            int asAt = -1, depth = 0;
                            for (int i = open + 1; i < close; i++)
                            {
                                if (t[i].Kind == TokKind.LParen) depth++;
                                else if (t[i].Kind == TokKind.RParen) depth--;
                                else if (depth == 0 && t[i].Is("AS")) asAt = i;
                            }
                            if (asAt < 0) return null;
                            return "CAST(" + Sub(t, open + 1, asAt) + " AS " + TypeOf(t, asAt + 1, close) + ")";
                        }
                    case "CONVERT":
                        {
                            if (a.Count < 2) return null;
                            string type = TypeOf(t, a[0].s, a[0].e);
                            string x = A(1);
                            int style = -1;
                            if (a.Count > 2) int.TryParse(Raw(t, a[2].s, a[2].e), NumberStyles.Integer, CultureInfo.InvariantCulture, out style);
                            bool isText = type.StartsWith("varchar") || type.StartsWith("char") || type == "text";
                            if (isText && Styles.TryGetValue(style, out var fmt))
                            {
                                var m = Regex.Match(type, @"\((\d+)\)");
                                string tc = "TO_CHAR(" + x + ", '" + fmt + "')";
                                return m.Success ? "RTRIM(LEFT(" + tc + ", " + m.Groups[1].Value + "))" : tc;
                            }
                            if ((type == "timestamp" || type == "date") && Styles.TryGetValue(style, out var fin))
                                return "CAST(TO_TIMESTAMP(" + x + ", '" + fin + "') AS " + type + ")";
                            // With no style, or one not listed, a date becomes text in
                            // PostgreSQL's ISO form, unlike SQL Server, whose default style 0
                            // writes the month's name and an AM or PM time.
                            return "CAST(" + x + " AS " + type + ")";
                        }
                }
                return null;
            }

            /// <summary>CREATE TABLE name (column type [IDENTITY] ..., constraints) [ON ...]: returns the last token used.</summary>
            int CreateTable(List<Tok> t, int tableTok, int end)
            {
                int i = Next(t, tableTok + 1, end);
                var ct = new CreatedTable();
                // name, possibly schema-qualified
                string name = null;
                while (i < end && t[i].Kind != TokKind.LParen)
                {
                    if (t[i].Kind == TokKind.Ident || t[i].Kind == TokKind.QIdent) name = t[i].Value;
                    i++;
                }
                ct.Name = name;
                int open = i, close = Match(t, open, end);
                var cols = new List<string>();
                foreach (var (s, e) in Args(t, open, close))
                {
                    int f = Next(t, s, e);
                    if (f >= e) continue;
                    if (t[f].Is("CONSTRAINT") || t[f].Is("PRIMARY") || t[f].Is("UNIQUE") || t[f].Is("FOREIGN") || t[f].Is("CHECK") || t[f].Is("INDEX"))
                    {
                        cols.Add(Regex.Replace(Sub(t, f, e), @"\s+(ASC|DESC)\b", "", RegexOptions.IgnoreCase));
                        continue;
                    }
                    string col = t[f].Value;
                    ct.Columns.Add(col);
                    int ty = Next(t, f + 1, e);
                    int after = Next(t, ty + 1, e);
                    if (after < e && t[after].Kind == TokKind.LParen) after = Match(t, after, e) + 1;
                    var sb = new StringBuilder(Name(col)).Append(' ').Append(TypeOf(t, ty, e));
                    // the rest: IDENTITY(a,b), NULL/NOT NULL, DEFAULT, PRIMARY KEY, COLLATE x
                    for (int j = after; j < e; j++)
                    {
                        if (t[j].Is("IDENTITY"))
                        {
                            ct.IdentityColumns.Add(col);
                            // Seed and increment are skipped below and BY DEFAULT accepts explicit
                            // values, so rows start at 1 and step by 1, inserts need no
                            // IDENTITY_INSERT, and an inserted value above the current one does
                            // not move the next value, all unlike SQL Server.
                            sb.Append(" GENERATED BY DEFAULT AS IDENTITY");
                            int p = Next(t, j + 1, e);
                            if (p < e && t[p].Kind == TokKind.LParen) j = Match(t, p, e);
                            continue;
                        }
                        // The collation is dropped, so the column takes the database's default,
                        // losing for example a case-sensitive collation chosen on SQL Server.
                        if (t[j].Is("COLLATE")) { j = Next(t, j + 1, e); continue; }
                        if (t[j].Is("ROWGUIDCOL") || t[j].Is("SPARSE")) continue;
                        int stop = j;
                        while (stop < e && !t[stop].Is("IDENTITY") && !t[stop].Is("COLLATE")) stop++;
                        sb.Append(' ').Append(Sub(t, j, stop));
                        j = stop - 1;
                    }
                    cols.Add(sb.ToString());
                }
                Created?.Add(ct);
                Sb.Append("CREATE TABLE ").Append(Name(name)).Append(" (\n  ").Append(string.Join(",\n  ", cols)).Append("\n)");
                // skip ON [PRIMARY], TEXTIMAGE_ON, WITH (...) up to the end of the statement
                int k = close + 1;
                while (k < end && t[k].Kind != TokKind.Semi) k++;
                return k - 1;
            }
        }
    }
}
