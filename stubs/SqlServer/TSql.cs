// T-SQL -> PostgreSQL translation for the SQL Server stand-in: what 001_ZenvezaLook sends, no more.
// [names], @variables (-> $n), N'..', string '+', LIKE (case-insensitive like SQL Server's CI collation),
// GETDATE(), CONVERT(type, x), DATEDIFF(day, a, b), DATEADD(unit, n, x), YEAR/MONTH/DAY(x), AS 'alias',
// UPDATE alias SET ... FROM table alias INNER JOIN ...; batches split at ';'.
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStandIn;

enum K { Ws, Word, Str, Num, Var, Sym }

record struct Tok(K Kind, string Text);

class Stmt
{
    public string Sql, Verb;
    public List<string> Params = new();   // @names, lower case, in $n order
    public Dictionary<string, string> Names = new();   // lower case -> spelling in the T-SQL
}

static class TSql
{
    static readonly Dictionary<string, string> schemaNames = new();

    // Mixed-case names of 001's schema files: PostgreSQL folds them, SQL Server gives them back as written.
    public static void LoadNames(string dir)
    {
        if (!Directory.Exists(dir)) return;
        foreach (var f in Directory.GetFiles(dir, "*.sql").OrderBy(x => x))
            foreach (var t in Tokenize(File.ReadAllText(f)))
                if (t.Kind == K.Word && t.Text.Any(char.IsUpper) && t.Text.Any(char.IsLower))
                    schemaNames.TryAdd(t.Text.ToLowerInvariant(), t.Text);
    }

    public static string ColumnName(Stmt st, string pg) =>
        pg == "?column?" ? "" : st.Names.TryGetValue(pg, out var n) || schemaNames.TryGetValue(pg, out n) ? n : pg;

    public static List<Tok> Tokenize(string s)
    {
        var r = new List<Tok>();
        int i = 0, n = s.Length;
        while (i < n)
        {
            char c = s[i], d = i + 1 < n ? s[i + 1] : '\0';
            int j = i + 1;
            if (char.IsWhiteSpace(c))
            {
                while (j < n && char.IsWhiteSpace(s[j])) j++;
                r.Add(new(K.Ws, s[i..j]));
            }
            else if (c == '-' && d == '-')
            {
                while (j < n && s[j] != '\n') j++;
                r.Add(new(K.Ws, " "));
            }
            else if (c == '/' && d == '*')
            {
                j = s.IndexOf("*/", i + 2, StringComparison.Ordinal);
                j = j < 0 ? n : j + 2;
                r.Add(new(K.Ws, " "));
            }
            else if (c == '\'' || ((c == 'N' || c == 'n') && d == '\'' && (i == 0 || !IsWord(s[i - 1]))))
            {
                int q = c == '\'' ? i : i + 1;
                j = q + 1;
                while (j < n && !(s[j] == '\'' && (j + 1 == n || s[j + 1] != '\''))) j += s[j] == '\'' ? 2 : 1;
                j = Math.Min(j + 1, n);
                r.Add(new(K.Str, s[q..j]));
            }
            else if (c == '[' || c == '"')
            {
                j = s.IndexOf(c == '[' ? ']' : '"', i + 1);
                j = j < 0 ? n : j + 1;
                var name = s[(i + 1)..(j - 1)];
                r.Add(new(K.Word, Regex.IsMatch(name, @"^[A-Za-z_][A-Za-z0-9_]*$") ? name : "\"" + name.Replace("\"", "\"\"") + "\""));
            }
            else if (c == '@')
            {
                while (j < n && (IsWord(s[j]) || s[j] == '@')) j++;
                r.Add(new(K.Var, s[i..j]));
            }
            else if (char.IsDigit(c) || (c == '.' && char.IsDigit(d)))
            {
                while (j < n && (char.IsDigit(s[j]) || s[j] == '.')) j++;
                r.Add(new(K.Num, s[i..j]));
            }
            else if (IsWord(c))
            {
                while (j < n && IsWord(s[j])) j++;
                r.Add(new(K.Word, s[i..j]));
            }
            else
            {
                var two = s.Substring(i, Math.Min(2, n - i));
                if (two is "<>" or "!=" or "<=" or ">=" or "||" or "::") j = i + 2;
                r.Add(new(K.Sym, s[i..j]));
            }
            i = j;
        }
        return r;
    }

    static bool IsWord(char c) => char.IsLetterOrDigit(c) || c is '_' or '#' or '$';

    // A batch: one PostgreSQL statement per T-SQL statement (split at ';' outside parentheses).
    public static List<Stmt> Translate(string tsql)
    {
        var t = Tokenize(tsql);
        var list = new List<Stmt>();
        int start = 0, depth = 0;
        for (int i = 0; i <= t.Count; i++)
        {
            if (i < t.Count && t[i].Kind == K.Sym)
            {
                if (t[i].Text == "(") depth++;
                else if (t[i].Text == ")") depth--;
            }
            if (i == t.Count || (depth == 0 && t[i].Kind == K.Sym && t[i].Text == ";"))
            {
                if (t.Skip(start).Take(i - start).Any(x => x.Kind != K.Ws))
                    list.Add(new Translator(t, start, i).Statement());
                start = i + 1;
            }
        }
        return list;
    }

    // One statement [a, b) of the token list.
    class Translator(List<Tok> t, int a, int b)
    {
        readonly Stmt st = new();

        public Stmt Statement()
        {
            for (int i = a; i < b; i++)
                if (t[i].Kind == K.Word && !t[i].Text.StartsWith('"') && !(Next(i, b) < b && t[Next(i, b)].Text == "("))
                    st.Names.TryAdd(t[i].Text.ToLowerInvariant(), t[i].Text);
                else if (t[i].Kind == K.Str && Prev(i, a) >= a && Up(Prev(i, a)) == "AS")
                    st.Names.TryAdd(Unquote(t[i].Text).ToLowerInvariant(), Unquote(t[i].Text));
            int f = Next(a - 1, b);
            st.Verb = Up(f);
            st.Sql = (st.Verb == "UPDATE" ? UpdateFrom(f) : null) ?? Emit(a, b).Trim();
            return st;
        }

        string Up(int i) => i >= 0 && i < t.Count && t[i].Kind == K.Word ? t[i].Text.ToUpperInvariant() : "";
        int Next(int i, int end) { do i++; while (i < end && t[i].Kind == K.Ws); return i; }
        int Prev(int i, int start) { do i--; while (i >= start && t[i].Kind == K.Ws); return i; }
        static string Unquote(string s) => s[1..^1].Replace("''", "'");

        int Close(int open, int end)
        {
            int depth = 0;
            for (int i = open; i < end; i++)
                if (t[i].Text == "(" && t[i].Kind == K.Sym) depth++;
                else if (t[i].Text == ")" && t[i].Kind == K.Sym && --depth == 0) return i;
            throw new NotSupportedException("unbalanced parentheses");
        }

        // Top-level ranges between separators: commas of a call, or words (JOIN) of a clause.
        List<(int, int)> Split(int from, int to, Func<int, bool> sep)
        {
            var r = new List<(int, int)>();
            int s = from, depth = 0;
            for (int i = from; i < to; i++)
            {
                if (t[i].Kind == K.Sym && t[i].Text == "(") depth++;
                else if (t[i].Kind == K.Sym && t[i].Text == ")") depth--;
                else if (depth == 0 && sep(i)) { r.Add((s, i)); s = i + 1; }
            }
            r.Add((s, to));
            return r;
        }

        int Find(int from, int to, string word) =>
            Split(from, to, i => Up(i) == word) is var parts && parts.Count > 1 ? parts[0].Item2 : -1;

        string Raw((int a, int b) r) => string.Concat(t.Skip(r.a).Take(r.b - r.a).Where(x => x.Kind != K.Ws).Select(x => x.Text));
        string E((int a, int b) r) => Emit(r.a, r.b).Trim();

        string Emit(int from, int to)
        {
            var sb = new StringBuilder();
            for (int i = from; i < to; i++)
            {
                var k = t[i];
                // A '+' becomes '||' only beside a string literal, so two string columns joined by
                // '+' stay '+' in this stub, whereas SQL Server concatenates them.
                int p = Prev(i, from), n = Next(i, to);
                // The hint is dropped and nothing takes its place, so no row is locked for the
                // transaction, unlike SQL Server, where UPDLOCK and HOLDLOCK hold their locks
                // until the transaction ends.
                if (k.Kind == K.Word && Up(i) == "WITH" && n < to && t[n].Text == "(" && Up(Next(n, to)) is "UPDLOCK" or "HOLDLOCK" or "ROWLOCK" or "NOLOCK")
                    i = Close(n, to);   // table hints: PostgreSQL has none
                else if (k.Kind == K.Word && n < to && t[n].Text == "(" && Call(Up(i), n, to, out var call, out var close))
                {
                    sb.Append(call);
                    i = close;
                }
                else if (k.Kind == K.Word && Up(i) == "LIKE") sb.Append("ILIKE");
                else if (k.Kind == K.Var) sb.Append(Param(k.Text));
                else if (k.Kind == K.Str && p >= from && Up(p) == "AS") sb.Append('"').Append(Unquote(k.Text).Replace("\"", "\"\"")).Append('"');
                else if (k.Kind == K.Sym && k.Text == "+" && ((p >= from && t[p].Kind == K.Str) || (n < to && t[n].Kind == K.Str))) sb.Append("||");
                else sb.Append(k.Text);
            }
            return sb.ToString();
        }

        string Param(string name)
        {
            name = name.ToLowerInvariant();
            int i = st.Params.IndexOf(name);
            if (i < 0) { st.Params.Add(name); i = st.Params.Count - 1; }
            return "$" + (i + 1);
        }

        bool Call(string fn, int open, int to, out string sql, out int close)
        {
            sql = null;
            close = 0;
            if (fn is not ("GETDATE" or "CONVERT" or "DATEDIFF" or "DATEADD" or "YEAR" or "MONTH" or "DAY")) return false;
            close = Close(open, to);
            var args = Split(open + 1, close, i => t[i].Kind == K.Sym && t[i].Text == ",");
            string Unit() => Raw(args[0]).ToUpperInvariant() switch
            {
                "DAY" or "DD" or "D" => "day",
                "MONTH" or "MM" or "M" => "month",
                "YEAR" or "YY" or "YYYY" => "year",
                var u => throw new NotSupportedException($"{fn} unit {u}")
            };
            // GETDATE gives PostgreSQL's LOCALTIMESTAMP, the transaction's start time, so it stays
            // the same across the statements of one transaction, unlike SQL Server, which reads
            // the clock for each statement; CONVERT ignores its third argument, the style, which
            // SQL Server uses to format dates and numbers as text; DATEDIFF accepts only day units
            // and DATEADD only day, month and year, throwing NotSupportedException for the hours,
            // minutes, weeks and other units SQL Server accepts.
            sql = fn switch
            {
                "GETDATE" => "LOCALTIMESTAMP",
                "CONVERT" => $"CAST(({E(args[1])}) AS {PgType(Raw(args[0]))})",
                "DATEDIFF" when Unit() == "day" => $"(CAST(({E(args[2])}) AS date) - CAST(({E(args[1])}) AS date))",
                "DATEADD" => $"(({E(args[2])}) + ({E(args[1])}) * INTERVAL '1 {Unit()}')",
                "YEAR" or "MONTH" or "DAY" => $"CAST(EXTRACT({fn} FROM ({E(args[0])})) AS integer)",
                _ => throw new NotSupportedException($"{fn}({Raw(args[0])}, ...)")
            };
            return true;
        }

        static string PgType(string type)
        {
            var m = Regex.Match(type.ToLowerInvariant(), @"^(\w+)(?:\((.*)\))?$");
            string name = m.Groups[1].Value, size = m.Groups[2].Value;
            // A varchar or nvarchar with no length becomes unbounded text here, unlike SQL Server,
            // where a missing length in CONVERT means 30 characters.
            return name switch
            {
                "datetime" or "smalldatetime" or "datetime2" => "timestamp",
                "varchar" or "nvarchar" => size is "" or "max" ? "text" : $"varchar({size})",
                "char" or "nchar" => $"char({(size == "" ? "1" : size)})",
                "decimal" or "numeric" => size == "" ? "numeric(18,0)" : $"numeric({size})",
                "money" => "numeric(19,4)",
                "int" => "integer",
                "tinyint" => "smallint",
                "bit" => "boolean",
                "float" => "double precision",
                _ => type
            };
        }

        // UPDATE s SET s.c=... FROM dbo.T s INNER JOIN dbo.U p ON cond [WHERE w]
        //   -> UPDATE dbo.T s SET c=... FROM dbo.U p WHERE (cond) AND (w)
        string UpdateFrom(int u)
        {
            int alias = Next(u, b), set = Next(alias, b);
            if (alias >= b || t[alias].Kind != K.Word || Up(set) != "SET") return null;
            int from = Find(set + 1, b, "FROM");
            if (from < 0) return null;
            int where = Find(from + 1, b, "WHERE");
            if (where < 0) where = b;
            var parts = Split(from + 1, where, i => Up(i) == "JOIN");
            for (int k = 0; k + 1 < parts.Count; k++)   // "INNER" belongs to the JOIN that follows
                if (Up(Prev(parts[k].Item2, parts[k].Item1)) == "INNER") parts[k] = (parts[k].Item1, Prev(parts[k].Item2, parts[k].Item1));
            var target = parts[0];
            if (!string.Equals(t[Prev(target.Item2, target.Item1)].Text, t[alias].Text, StringComparison.OrdinalIgnoreCase)) return null;
            var joins = new List<string>();
            var conds = new List<string>();
            foreach (var (s, e) in parts.Skip(1))
            {
                int on = Find(s, e, "ON");
                joins.Add(E((s, on)));
                conds.Add("(" + E((on + 1, e)) + ")");
            }
            if (where < b) conds.Add("(" + E((where + 1, b)) + ")");
            var assigns = Split(set + 1, from, i => t[i].Kind == K.Sym && t[i].Text == ",").Select(r =>
            {
                int f = Next(r.Item1 - 1, r.Item2), dot = Next(f, r.Item2);
                return string.Equals(t[f].Text, t[alias].Text, StringComparison.OrdinalIgnoreCase) && t[dot].Text == "."
                    ? E((Next(dot, r.Item2), r.Item2)) : E(r);
            });
            return $"UPDATE {E(target)} SET {string.Join(", ", assigns)}" +
                   (joins.Count > 0 ? " FROM " + string.Join(", ", joins) : "") +
                   (conds.Count > 0 ? " WHERE " + string.Join(" AND ", conds) : "");
        }
    }
}
