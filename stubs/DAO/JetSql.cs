// Stands in for the Jet engine's SQL dialect: turns the programs' Jet SQL into SQLite commands.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;

namespace DAO
{
    static class JetSql
    {
        enum Kind { Space, Text, Name, Number, Word, Symbol }

        struct Token
        {
            public Kind Kind;
            public string Value;    // a text literal's content, a bracketed name without brackets, else the token as written
            public bool Is(string word) => (Kind == Kind.Word || Kind == Kind.Symbol) && string.Equals(Value, word, StringComparison.OrdinalIgnoreCase);
        }

        static List<Token> Tokenize(string sql)
        {
            var tokens = new List<Token>();
            int i = 0;
            while (i < sql.Length)
            {
                char c = sql[i];
                int start = i;
                Kind kind;
                string value;
                if (char.IsWhiteSpace(c))
                {
                    while (i < sql.Length && char.IsWhiteSpace(sql[i])) i++;
                    kind = Kind.Space; value = " ";
                }
                else if (c == '\'' || c == '"')
                {
                    var text = new StringBuilder();
                    i++;
                    while (i < sql.Length)
                    {
                        if (sql[i] == c && i + 1 < sql.Length && sql[i + 1] == c) { text.Append(c); i += 2; }
                        else if (sql[i] == c) { i++; break; }
                        else text.Append(sql[i++]);
                    }
                    kind = Kind.Text; value = text.ToString();
                }
                else if (c == '[')
                {
                    int end = sql.IndexOf(']', i);
                    if (end < 0) end = sql.Length - 1;
                    kind = Kind.Name; value = sql.Substring(i + 1, end - i - 1).TrimEnd(); // Jet ignores trailing spaces in a name
                    i = end + 1;
                }
                else if (char.IsDigit(c) || (c == '.' && i + 1 < sql.Length && char.IsDigit(sql[i + 1])))
                {
                    while (i < sql.Length && (char.IsDigit(sql[i]) || sql[i] == '.')) i++;
                    kind = Kind.Number; value = sql.Substring(start, i - start);
                }
                else if (char.IsLetter(c) || c == '_')
                {
                    while (i < sql.Length && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_')) i++;
                    kind = Kind.Word; value = sql.Substring(start, i - start);
                }
                else
                {
                    i++;
                    if (i < sql.Length && ((c == '<' && (sql[i] == '>' || sql[i] == '=')) || (c == '>' && sql[i] == '=') || (c == '!' && sql[i] == '='))) i++;
                    kind = Kind.Symbol; value = sql.Substring(start, i - start);
                }
                tokens.Add(new Token { Kind = kind, Value = value });
            }
            return tokens;
        }

        // The parameters that a "PARAMETERS name type, ...;" prefix declares; body is where the statement itself begins.
        static List<Parameter> Declared(List<Token> tokens, out int body)
        {
            var parameters = new List<Parameter>();
            body = 0;
            int first = tokens.FindIndex(t => t.Kind != Kind.Space);
            if (first < 0 || !tokens[first].Is("PARAMETERS")) return parameters;
            int end = tokens.FindIndex(first, t => t.Is(";"));
            if (end < 0) end = tokens.Count;
            string name = null;
            var type = new StringBuilder();
            for (int i = first + 1; i <= end; i++)
            {
                if (i == end || tokens[i].Is(","))
                {
                    if (name != null) parameters.Add(new Parameter(name, Jet.TypeOf(type.ToString(), out _)));
                    name = null;
                    type.Clear();
                }
                else if (tokens[i].Kind == Kind.Space) continue;
                else if (name == null) name = tokens[i].Value;
                else type.Append(tokens[i].Value);
            }
            body = Math.Min(end + 1, tokens.Count);
            return parameters;
        }

        internal static List<Parameter> DeclaredParameters(string sql) => Declared(Tokenize(sql), out _);

        // A SQLite command for the Jet statement, its parameters bound. For a SELECT of one table, the rowid comes first
        // and table names that table, so that a Recordset can write its edits back.
        internal static SqliteCommand Command(Database db, string jet, Parameters parameters, out string table)
        {
            var tokens = Tokenize(jet);
            var declared = Declared(tokens, out int body);
            parameters = parameters ?? new Parameters(declared);
            tokens = tokens.Skip(body).ToList();
            var words = tokens.Where(t => t.Kind != Kind.Space).ToList();
            string verb = words.Count > 0 ? words[0].Value.ToUpperInvariant() : "";
            bool ddl = verb == "CREATE" || verb == "ALTER" || verb == "DROP";

            // DELETE [col] FROM t / DELETE * FROM t: Jet deletes whole rows either way.
            if (verb == "DELETE")
            {
                int from = tokens.FindIndex(t => t.Is("FROM"));
                int delete = tokens.FindIndex(t => t.Is("DELETE"));
                if (from > delete) tokens.RemoveRange(delete + 1, from - delete - 1);
                tokens.Insert(delete + 1, new Token { Kind = Kind.Space, Value = " " });
            }

            table = verb == "SELECT" ? SingleTable(words) : null;
            var cmd = new SqliteCommand(db.Open);
            var sql = new StringBuilder();
            var names = new Dictionary<Parameter, string>();
            var groups = new List<bool>();      // per open parenthesis: did it join text?
            HashSet<string> textColumns = null;
            bool IsText(Token t)
            {
                if (t.Kind == Kind.Text) return true;
                if (t.Kind != Kind.Name && t.Kind != Kind.Word) return false;
                var p = parameters.Find(t.Value);
                if (p != null) return p.JetType == DataTypeEnum.dbText || p.JetType == DataTypeEnum.dbMemo;
                return (textColumns = textColumns ?? db.TextColumnNames()).Contains(t.Value);
            }
            void Join()
            {
                sql.Append("||");
                if (groups.Count > 0) groups[groups.Count - 1] = true;
            }
            string collate = ddl ? "" : " COLLATE NOCASE";
            bool rowid = false;

            for (int i = 0; i < tokens.Count; i++)
            {
                var t = tokens[i];
                Token Neighbour(int step)
                {
                    for (int j = i + step; j >= 0 && j < tokens.Count; j += step)
                        if (tokens[j].Kind != Kind.Space) return tokens[j];
                    return default(Token);
                }
                switch (t.Kind)
                {
                    case Kind.Text:
                        sql.Append('\'').Append(t.Value.Replace("'", "''")).Append('\'').Append(collate);
                        break;
                    case Kind.Name:
                    case Kind.Word:
                        var parameter = parameters.Find(t.Value);
                        if (parameter != null)
                        {
                            if (!names.TryGetValue(parameter, out string name))
                            {
                                names[parameter] = name = "@p" + names.Count;
                                cmd.Parameters.AddWithValue(name, Jet.ToStore(parameter.Value, parameter.JetType));
                            }
                            sql.Append(name);
                            if (IsText(t)) sql.Append(collate);
                        }
                        else if (t.Kind == Kind.Name) sql.Append('[').Append(t.Value).Append(']');
                        else sql.Append(Word(t.Value));
                        if (table != null && t.Is("SELECT") && !rowid)
                        {
                            sql.Append(" [").Append(table).Append("].rowid AS [DAO_rowid],");
                            rowid = true;
                        }
                        break;
                    case Kind.Symbol:
                        if (t.Value == "&") Join();
                        else if (t.Value == "+" && (IsText(Neighbour(-1)) || IsText(Neighbour(1)))) Join();
                        else if (t.Value == "(") { groups.Add(false); sql.Append('('); }
                        else if (t.Value == ")")
                        {
                            bool joined = groups.Count > 0 && groups[groups.Count - 1];
                            if (groups.Count > 0) groups.RemoveAt(groups.Count - 1);
                            sql.Append(')');
                            if (joined) sql.Append(collate);
                        }
                        else sql.Append(t.Value);
                        break;
                    default:
                        sql.Append(t.Value);
                        break;
                }
            }
            cmd.CommandText = sql.ToString();
            return cmd;
        }

        // Jet's words that SQLite spells otherwise.
        static string Word(string word)
        {
            switch (word.ToUpperInvariant())
            {
                case "TRUE": case "YES": return "-1";
                case "FALSE": case "NO": return "0";
                case "CHECK": return "[" + word + "]";
                default: return word;
            }
        }

        // The table of "SELECT ... FROM t [WHERE ...] [ORDER BY ...]", when the rows are the table's own rows.
        static string SingleTable(List<Token> words)
        {
            int depth = 0, from = -1;
            for (int i = 0; i < words.Count; i++)
            {
                var w = words[i];
                if (w.Is("(")) depth++;
                else if (w.Is(")")) depth--;
                else if (depth == 0 && (w.Is("DISTINCT") || w.Is("GROUP") || w.Is("UNION") || w.Is("JOIN") || w.Is("INTO"))) return null;
                else if (depth == 0 && from < 0 && w.Is("FROM")) from = i;
            }
            if (from < 0 || from + 1 >= words.Count) return null;
            var name = words[from + 1];
            if (name.Kind != Kind.Name && name.Kind != Kind.Word) return null;
            if (from + 2 < words.Count && !(words[from + 2].Is("WHERE") || words[from + 2].Is("ORDER") || words[from + 2].Is(";"))) return null;
            return name.Value;
        }

        // Jet's LIKE: * any run, ? one character, # one digit, [..] and [!..] character lists, without regard to case.
        [SqliteFunction(Name = "like", Arguments = 2, FuncType = FunctionType.Scalar)]
        internal class JetLike : SqliteFunction
        {
            static readonly Dictionary<string, Regex> Patterns = new Dictionary<string, Regex>();

            public override object Invoke(object[] args)
            {
                if (args[0] == null || args[0] is DBNull || args[1] == null || args[1] is DBNull) return null;
                string pattern = Convert.ToString(args[0], CultureInfo.InvariantCulture);
                if (!Patterns.TryGetValue(pattern, out Regex regex))
                    Patterns[pattern] = regex = new Regex("^" + ToRegex(pattern) + "$", RegexOptions.IgnoreCase | RegexOptions.Singleline);
                return regex.IsMatch(Convert.ToString(args[1], CultureInfo.InvariantCulture)) ? 1 : 0;
            }

            static string ToRegex(string pattern)
            {
                var re = new StringBuilder();
                for (int i = 0; i < pattern.Length; i++)
                {
                    char c = pattern[i];
                    int close = c == '[' ? pattern.IndexOf(']', i + 1) : -1;
                    if (c == '*') re.Append(".*");
                    else if (c == '?') re.Append('.');
                    else if (c == '#') re.Append("[0-9]");
                    else if (close > i + 1)
                    {
                        string list = pattern.Substring(i + 1, close - i - 1);
                        bool not = list.StartsWith("!");
                        re.Append('[').Append(not ? "^" : "").Append(Regex.Escape(not ? list.Substring(1) : list).Replace(@"\-", "-")).Append(']');
                        i = close;
                    }
                    else re.Append(Regex.Escape(c.ToString()));
                }
                return re.ToString();
            }
        }
    }
}
