// Stand-in for the SAP system itself: its tables are the text files in SAPData beside the program,
// and RFC_READ_TABLE runs on them for real. A file holds "#" comment lines, then one header line a
// field (name, ABAP type, length, decimals, text; tab-separated), an empty line, and one line a row
// (values tab-separated). FUPARAREF lists each function module's parameters: kind I (importing),
// E (exporting) or T (table), and either an ABAP type with its length (e.g. C30) or the name of
// the table file whose fields make up the structure or table.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;

namespace SAPFunctionsOCX
{
    internal static class StandInSystem
    {
        private static string DataFolder
        {
            get { return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SAPData"); }
        }

        /// <summary>The table with its rows, or null when the system has no such table.</summary>
        internal static Table LoadTable(string name)
        {
            string path = Path.Combine(DataFolder, name + ".txt");
            if (!File.Exists(path))
            {
                return null;
            }
            string[] lines = File.ReadAllLines(path).Where(l => !l.StartsWith("#")).ToArray();
            int blank = Array.IndexOf(lines, "");
            if (blank < 0)
            {
                blank = lines.Length;
            }
            List<Column> columns = new List<Column>();
            foreach (string line in lines.Take(blank))
            {
                string[] f = line.Split('\t');
                columns.Add(new Column(f[0], f[1], int.Parse(f[2]), int.Parse(f[3]), f[4]) { Index = columns.Count + 1, Offset = columns.Sum(c => c.IntLength) });
            }
            Table table = new Table(name, columns);
            foreach (string line in lines.Skip(blank + 1).Where(l => l != ""))
            {
                Row row = (Row)table.AppendRow();
                string[] values = line.Split('\t');
                for (int i = 0; i < values.Length && i < columns.Count; i++)
                {
                    row[i + 1] = values[i];
                }
            }
            return table;
        }

        /// <summary>
        /// The function module with its parameters, or null when TFDIR doesn't list it.
        /// </summary>
        internal static Function FindFunction(string name, SAPFunctions owner)
        {
            if (!LoadTable("TFDIR").AllRows.Any(r => (string)r["FUNCNAME"] == name))
            {
                return null;
            }
            Function function = new Function(name, owner);
            foreach (Row row in LoadTable("FUPARAREF").AllRows.Where(r => (string)r["FUNCNAME"] == name))
            {
                string parameter = (string)row["PARAMETER"];
                string structure = (string)row["STRUCTURE"];
                Table fields = LoadTable(structure);
                if ((string)row["PARAMTYPE"] == "T")
                {
                    function.Tables.Add(new Table(parameter, fields.Columns));
                    continue;
                }
                Parameter p = fields == null
                    ? new Parameter(parameter, new Column(parameter, structure.Substring(0, 1), int.Parse(structure.Substring(1)), 0, ""), null, null)
                    : new Parameter(parameter, null, structure, fields.Columns);
                ((string)row["PARAMTYPE"] == "I" ? function.Exports : function.Imports).Add(p);
            }
            return function;
        }

        /// <summary>
        /// RFC_READ_TABLE: reads QUERY_TABLE's rows that match the OPTIONS' WHERE clause into DATA,
        /// their fields joined by DELIMITER, and describes its fields in FIELDS. Returns the
        /// exception raised, or "".
        /// </summary>
        internal static string ReadTable(Function function)
        {
            Table table = LoadTable(Convert.ToString(function.Item("QUERY_TABLE").Value).Trim());
            if (table == null)
            {
                return "TABLE_NOT_AVAILABLE";
            }
            string where = string.Join(" ", function.Tables.Item("OPTIONS").AllRows.Select(r => Convert.ToString(r["TEXT"])));
            Func<Row, bool> condition;
            try
            {
                condition = new WhereClause(where, table).Parse();
            }
            catch (FormatException)
            {
                return "OPTION_NOT_VALID";
            }
            string delimiter = Convert.ToString(function.Item("DELIMITER").Value);
            int rowSkips, rowCount;
            int.TryParse(Convert.ToString(function.Item("ROWSKIPS").Value), out rowSkips);
            int.TryParse(Convert.ToString(function.Item("ROWCOUNT").Value), out rowCount);

            Table fields = function.Tables.Item("FIELDS");
            fields.Clear();
            int offset = 0;
            foreach (Column column in table.Columns)
            {
                Row row = (Row)fields.AppendRow();
                row["FIELDNAME"] = column.Name;
                row["OFFSET"] = offset.ToString("000000");
                row["LENGTH"] = column.IntLength.ToString("000000");
                row["TYPE"] = column.TypeName;
                row["FIELDTEXT"] = column.Text;
                offset += column.IntLength + delimiter.Length;
            }
            if (Convert.ToString(function.Item("NO_DATA").Value) == "X")
            {
                return "";
            }
            Table data = function.Tables.Item("DATA");
            data.Clear();
            IEnumerable<Row> found = table.AllRows.Where(condition).Skip(rowSkips);
            foreach (Row found1 in rowCount > 0 ? found.Take(rowCount) : found)
            {
                ((Row)data.AppendRow())["WA"] = string.Join(delimiter, table.Columns.Select(c => found1[c.Name]));
            }
            return "";
        }

        /// <summary>
        /// A WHERE clause of comparisons "FIELD op 'value'", op one of = &lt;&gt; &lt; &gt; &lt;= &gt;= LIKE,
        /// joined by AND and OR (AND binds first). Throws FormatException on anything else.
        /// </summary>
        private sealed class WhereClause
        {
            private static readonly Regex Token = new Regex(@"\G\s*(?:('(?:[^']|'')*')|(<>|<=|>=|=|<|>)|(\w+))\s*");
            private readonly List<string> tokens = new List<string>();
            private readonly Table table;
            private int position;

            internal WhereClause(string text, Table table)
            {
                this.table = table;
                int at = 0;
                text = text.Trim();
                while (at < text.Length)
                {
                    Match m = Token.Match(text, at);
                    if (!m.Success)
                    {
                        throw new FormatException();
                    }
                    tokens.Add(m.Groups[1].Success || m.Groups[2].Success ? m.Groups[1].Value + m.Groups[2].Value : m.Groups[3].Value.ToUpperInvariant());
                    at += m.Length;
                }
            }

            internal Func<Row, bool> Parse()
            {
                if (tokens.Count == 0)
                {
                    return r => true;
                }
                Func<Row, bool> condition = Or();
                if (position < tokens.Count)
                {
                    throw new FormatException();
                }
                return condition;
            }

            private string Next()
            {
                if (position >= tokens.Count)
                {
                    throw new FormatException();
                }
                return tokens[position++];
            }

            private bool Peek(string word)
            {
                return position < tokens.Count && tokens[position] == word;
            }

            private Func<Row, bool> Or()
            {
                Func<Row, bool> left = And();
                while (Peek("OR"))
                {
                    position++;
                    Func<Row, bool> first = left, second = And();
                    left = r => first(r) || second(r);
                }
                return left;
            }

            private Func<Row, bool> And()
            {
                Func<Row, bool> left = Comparison();
                while (Peek("AND"))
                {
                    position++;
                    Func<Row, bool> first = left, second = Comparison();
                    left = r => first(r) && second(r);
                }
                return left;
            }

            /// <summary>
            /// Only a field name, one of the six symbolic operators or LIKE, and a quoted literal
            /// are accepted. ABAP forms such as EQ or NE, NOT, BETWEEN, IN, parentheses, or a field
            /// compared with another field end in FormatException and so in OPTION_NOT_VALID,
            /// although SAP's dynamic WHERE accepts them.
            /// </summary>
            private Func<Row, bool> Comparison()
            {
                string name = Next();
                Column column = table.Columns.FirstOrDefault(c => c.Name == name);
                string op = Next();
                string literal = Next();
                if (column == null || literal.Length < 2 || !literal.StartsWith("'") || !literal.EndsWith("'"))
                {
                    throw new FormatException();
                }
                string value = literal.Substring(1, literal.Length - 2).Replace("''", "'");
                if (op == "LIKE")
                {
                    Regex like = new Regex("^" + Regex.Escape(value).Replace("%", ".*").Replace("_", ".") + "$", RegexOptions.Singleline);
                    return r => like.IsMatch(Convert.ToString(r[column.Name]));
                }
                bool numeric = "NPIF".Contains(column.TypeName);
                Func<int, bool> test;
                switch (op)
                {
                    case "=": test = c => c == 0; break;
                    case "<>": test = c => c != 0; break;
                    case "<": test = c => c < 0; break;
                    case ">": test = c => c > 0; break;
                    case "<=": test = c => c <= 0; break;
                    case ">=": test = c => c >= 0; break;
                    default: throw new FormatException();
                }
                return r => test(Compare(Convert.ToString(r[column.Name]), value, numeric));
            }

            private static int Compare(string field, string value, bool numeric)
            {
                decimal a, b;
                if (numeric && decimal.TryParse(field, NumberStyles.Number, CultureInfo.InvariantCulture, out a)
                    && decimal.TryParse(value, NumberStyles.Number, CultureInfo.InvariantCulture, out b))
                {
                    return a.CompareTo(b);
                }
                return string.CompareOrdinal(field, value);
            }
        }
    }
}
