// Stand-in for SQL Server used by the project's programs and tests:
// splits a T-SQL batch into statements and rewrites the T-SQL the programs send into SQLite.
using System;
using System.Collections.Generic;
using System.Linq;

namespace SqlServer
{
    struct Tok
    {
        public char Kind;   // w word, q quoted name, s string, n number, p @param, g @@global, x symbol
        public string Text;
        public Tok(char kind, string text) { Kind = kind; Text = text; }
    }

    static class TSql
    {
        static char At(string s, int i) => i < s.Length ? s[i] : '\0';

        public static List<Tok> Tokenize(string s)
        {
            var l = new List<Tok>();
            for (int i = 0; i < s.Length;)
            {
                int b = i;
                char c = s[i];
                if (char.IsWhiteSpace(c)) { i++; continue; }
                if (c == '-' && At(s, i + 1) == '-') { int e = s.IndexOf('\n', i); i = e < 0 ? s.Length : e; continue; }
                if (c == '/' && At(s, i + 1) == '*') { int e = s.IndexOf("*/", i + 2); i = e < 0 ? s.Length : e + 2; continue; }
                if ((c == 'N' || c == 'n') && At(s, i + 1) == '\'') { b = ++i; c = '\''; }
                if (c == '\'' || c == '[' || c == '"')
                {
                    char close = c == '[' ? ']' : c;
                    for (i++; i < s.Length && !(s[i] == close && At(s, i + 1) != close); i += s[i] == close ? 2 : 1) { }
                    i = Math.Min(i + 1, s.Length);
                    l.Add(new Tok(c == '\'' ? 's' : 'q', s.Substring(b, i - b)));
                    continue;
                }
                if (char.IsLetter(c) || c == '_' || c == '#' || c == '@')
                {
                    for (i++; i < s.Length && (char.IsLetterOrDigit(s[i]) || "_$#@".IndexOf(s[i]) >= 0); i++) { }
                    string w = s.Substring(b, i - b);
                    l.Add(new Tok(w.StartsWith("@@") ? 'g' : w[0] == '@' ? 'p' : 'w', w));
                    continue;
                }
                if (char.IsDigit(c))
                {
                    for (i++; i < s.Length && (char.IsLetterOrDigit(s[i]) || s[i] == '.'); i++) { }
                    l.Add(new Tok('n', s.Substring(b, i - b)));
                    continue;
                }
                i += "<>!=|".IndexOf(c) >= 0 && "=>|".IndexOf(At(s, i + 1)) >= 0 ? 2 : 1;
                l.Add(new Tok('x', s.Substring(b, i - b)));
            }
            return l;
        }

        // The name a word or quoted token stands for ([a]]b] -> a]b), the text of a string literal, else null.
        public static string Name(Tok t)
        {
            if (t.Kind == 'w') return t.Text;
            if (t.Kind != 'q' && t.Kind != 's') return null;
            string close = t.Text[0] == '[' ? "]" : t.Text.Substring(0, 1);
            return t.Text.Substring(1, Math.Max(0, t.Text.Length - 2)).Replace(close + close, close);
        }

        public static bool Is(Tok t, string word) => t.Kind == 'w' && string.Equals(t.Text, word, StringComparison.OrdinalIgnoreCase);

        static string Lower(List<Tok> l, int i) => i < l.Count && l[i].Kind != 's' ? Name(l[i])?.ToLowerInvariant() : null;

        static string Sym(List<Tok> l, int i) => i < l.Count && l[i].Kind == 'x' ? l[i].Text : null;

        // Statements end at ';', before EXEC and around "SET option ON|OFF|n" (T-SQL needs no ';' there).
        public static List<List<Tok>> Split(List<Tok> toks)
        {
            var all = new List<List<Tok>>();
            var cur = new List<Tok>();
            void Flush() { if (cur.Count > 0) all.Add(cur); cur = new List<Tok>(); }
            int depth = 0;
            for (int i = 0; i < toks.Count; i++)
            {
                var t = toks[i];
                if (Sym(toks, i) == "(") depth++;
                if (Sym(toks, i) == ")") depth--;
                if (depth == 0 && Sym(toks, i) == ";") { Flush(); continue; }
                if (depth == 0 && (Is(t, "exec") || Is(t, "execute"))) Flush();
                if (depth == 0 && Is(t, "set") && i + 2 < toks.Count && toks[i + 1].Kind == 'w'
                    && (Is(toks[i + 2], "on") || Is(toks[i + 2], "off") || toks[i + 2].Kind == 'n'))
                {
                    Flush();
                    cur.AddRange(toks.GetRange(i, 3));
                    Flush();
                    i += 2;
                    continue;
                }
                cur.Add(t);
            }
            Flush();
            return all;
        }

        public static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";

        // Rewrites one statement: drops the dbo schema, turns master..sysdatabases into a list of the
        // databases, [names] into "names", @@globals into values, (max) into (-1) and gives timestamp
        // columns of a new table a value.
        public static string ToSqlite(List<Tok> st, string sysdatabases, int tranCount)
        {
            var o = new List<string>();
            bool create = st.Count > 1 && Is(st[0], "create") && Is(st[1], "table");
            for (int i = 0; i < st.Count; i++)
            {
                var t = st[i];
                string n = Lower(st, i);
                if (n == "dbo" && Sym(st, i + 1) == ".") { i++; continue; }
                if (n == "master" && Sym(st, i + 1) == ".")
                {
                    int j = i + 2;
                    if (Lower(st, j) == "dbo" && Sym(st, j + 1) == ".") j += 2;
                    else if (Sym(st, j) == ".") j++;
                    if (Lower(st, j) == "sysdatabases") { i = j; n = "sysdatabases"; }
                }
                // A timestamp or rowversion column of a new table only gets eight random bytes
                // when a row is inserted and keeps them on update, whereas SQL Server gives such a
                // column a new, database-wide increasing value on every insert and update.
                if (n == "sysdatabases") o.Add(sysdatabases);
                else if (t.Kind == 'g')
                    o.Add((n = t.Text.ToLowerInvariant()) == "@@trancount" ? tranCount.ToString() : n == "@@identity" ? "last_insert_rowid()" : n == "@@rowcount" ? "changes()" : t.Text);
                else if (t.Kind == 'q') o.Add(Quote(Name(t)));
                else if (Sym(st, i) == "(" && Lower(st, i + 1) == "max" && Sym(st, i + 2) == ")") { o.Add("(-1)"); i += 2; }
                else if (create && (n == "clustered" || n == "nonclustered")) { }
                else if (create && t.Kind == 'w' && (n == "timestamp" || n == "rowversion") && i > 0 && (st[i - 1].Kind == 'w' || st[i - 1].Kind == 'q'))
                    o.Add(t.Text + " DEFAULT (randomblob(8))");
                else o.Add(t.Text);
            }
            return string.Join(" ", o);
        }

        // The table and column names of "insert bulk table (col type, ...)".
        public static string BulkTarget(List<Tok> st, List<string> cols)
        {
            int i = 2;
            string table = null;
            for (; i < st.Count && Sym(st, i) != "("; i++) if (Sym(st, i) == null) table = Name(st[i]);
            for (int depth = 0; i < st.Count; i++)
            {
                if (Sym(st, i) == "(" && ++depth == 1 || Sym(st, i) == "," && depth == 1) cols.Add(Name(st[i + 1]));
                if (Sym(st, i) == ")" && --depth == 0) break;
            }
            return table;
        }
    }
}
