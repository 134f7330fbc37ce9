// Stand-in for Microsoft SQL Server (not available here): splits a T-SQL batch into statements and rewrites
// each, token by token (not a parser), into SQLite SQL: TOP, dbo., N'', hints, ISNULL, CONVERT/CAST,
// DATEADD, string +, SELECT INTO, UPDATE alias FROM, MERGE, catalogue names, TRUNCATE, ALTER TABLE, SET,
// transactions. Whatever it does not know goes on to SQLite unchanged, whose error reaches the caller.
using System.Text;

namespace SqlServer;

sealed class Tok(char kind, string text)
{
	public readonly char Kind = kind;	// w word/@param, s string, n number, q [quoted], p punctuation, ' ' space
	public string T = text;
	public readonly string U = text.ToUpperInvariant();
	public string Name => Kind == 'q' ? T[1..^1] : T;
}

/// <summary>A rewritten statement: Kind "sql" (Sql holds the SQLite statements), or one the session
/// handles itself: set, begin, commit, rollback, use, raise, if, else, exec, noop.</summary>
sealed class Stmt
{
	public string Kind = "sql", Verb = "", Arg, Arg2;
	public int Severity;
	public bool Ddl;
	public List<string> Sql = [];
	public List<(string Name, string Expr)> Args = [];
}

static class SqlRewriter
{
	static readonly HashSet<string> Starts = ["SELECT", "INSERT", "UPDATE", "DELETE", "MERGE", "TRUNCATE", "CREATE", "DROP", "ALTER",
		"EXEC", "EXECUTE", "USE", "DECLARE", "PRINT", "RAISERROR", "IF", "ELSE", "BEGIN", "COMMIT", "ROLLBACK", "SET", "GO"];
	static readonly HashSet<string> Options = ["FMTONLY", "NO_BROWSETABLE", "NOCOUNT", "ANSI_WARNINGS", "ANSI_NULLS", "ANSI_PADDING",
		"ANSI_NULL_DFLT_ON", "QUOTED_IDENTIFIER", "ARITHABORT", "XACT_ABORT", "TRANSACTION", "LANGUAGE", "DATEFORMAT", "DATEFIRST",
		"CONCAT_NULL_YIELDS_NULL", "IMPLICIT_TRANSACTIONS", "TEXTSIZE", "LOCK_TIMEOUT", "ROWCOUNT", "DEADLOCK_PRIORITY",
		"NUMERIC_ROUNDABORT", "CURSOR_CLOSE_ON_COMMIT", "STATISTICS", "SHOWPLAN_ALL", "IDENTITY_INSERT"];
	static readonly HashSet<string> Hints = ["NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "PAGLOCK", "XLOCK", "NOWAIT", "SERIALIZABLE", "READCOMMITTED", "REPEATABLEREAD"];
	static readonly HashSet<string> TextFunctions = ["SUBSTRING", "SUBSTR", "TSQL_LEFT", "TSQL_RIGHT", "UPPER", "LOWER", "LTRIM", "RTRIM",
		"TRIM", "REPLACE", "CHAR", "NCHAR", "SPACE", "REPLICATE", "CONCAT", "FORMAT", "STR"];

	public static List<Tok> Tokenize(string s)
	{
		var r = new List<Tok>();
		int i = 0, n = s.Length;
		while (i < n)
		{
			char c = s[i];
			int st = i;
			if (char.IsWhiteSpace(c)) { while (i < n && char.IsWhiteSpace(s[i])) i++; r.Add(new(' ', s[st..i])); }
			else if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; r.Add(new(' ', " ")); }
			else if (c == '/' && i + 1 < n && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2); i = e < 0 ? n : e + 2; r.Add(new(' ', " ")); }
			else if (c == '\'' || (c is 'N' or 'n' && i + 1 < n && s[i + 1] == '\''))
			{
				if (c != '\'') st = ++i;	// N'…' is plain text in SQLite
				for (i++; i < n; i++)
				{
					if (s[i] != '\'') continue;
					if (i + 1 < n && s[i + 1] == '\'') i++;
					else { i++; break; }
				}
				r.Add(new('s', s[st..i]));
			}
			else if (c is '[' or '"') { int e = s.IndexOf(c == '[' ? ']' : '"', i + 1); i = e < 0 ? n : e + 1; r.Add(new('q', s[st..i])); }
			else if (c == '0' && i + 1 < n && s[i + 1] is 'x' or 'X')
			{
				for (i += 2; i < n && Uri.IsHexDigit(s[i]); i++) { }
				r.Add(new('n', "X'" + s[(st + 2)..i] + "'"));
			}
			else if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(s[i + 1])))
			{
				while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] == '.')) i++;
				r.Add(new('n', s[st..i]));
			}
			else if (char.IsLetter(c) || c is '_' or '@' or '#' || c > 127)
			{
				while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] is '_' or '@' or '#' or '$' || (s[i] > 127 && !char.IsWhiteSpace(s[i])))) i++;
				r.Add(new('w', s[st..i]));
			}
			else
			{
				i += i + 1 < n && (s.Substring(i, 2) is "<>" or "<=" or ">=" or "!=" or "||") ? 2 : 1;
				r.Add(new('p', s[st..i]));
			}
		}
		return r;
	}

	public static string Text(List<Tok> toks) => string.Concat(toks.Select(t => t.T)).Trim();

	/// <summary>Splits a batch at ';' and, as SQL Server does without ';', where a new statement begins.</summary>
	public static List<List<Tok>> Split(string batch)
	{
		var all = new List<List<Tok>>();
		var cur = new List<Tok>();
		Tok first = null, prev = null;
		int depth = 0, cases = 0;
		var toks = Tokenize(batch);
		void Flush() { if (first != null && first.U != "GO") all.Add(cur); cur = []; first = prev = null; cases = 0; }
		for (int i = 0; i < toks.Count; i++)
		{
			var t = toks[i];
			if (t.Kind == ' ') { cur.Add(t); continue; }
			if (t.T == "(") depth++;
			if (t.T == ")") depth--;
			if (depth == 0 && t.T == ";") { Flush(); continue; }
			if (depth == 0 && cases == 0 && first != null && t.Kind == 'w' && Starts.Contains(t.U) && Splits(first.U, prev.U, t.U, Next(toks, i)?.U))
				Flush();
			if (depth == 0 && t.U == "CASE") cases++;
			if (depth == 0 && t.U == "END" && cases > 0) cases--;
			first ??= t;
			prev = t;
			cur.Add(t);
		}
		Flush();
		return all;
	}

	static Tok Next(List<Tok> toks, int i)
	{
		for (i++; i < toks.Count; i++) if (toks[i].Kind != ' ') return toks[i];
		return null;
	}

	static bool Splits(string first, string prev, string word, string next)
	{
		if (first == "IF") return prev != "IF" && word != "SET" || Options.Contains(next ?? "");
		if (first == "ELSE") return true;
		switch (word)
		{
			case "SET": return Options.Contains(next ?? "") || first is not ("UPDATE" or "MERGE");
			case "SELECT": return first is not ("INSERT" or "CREATE" or "MERGE" or "DECLARE" or "WITH") && prev is not ("UNION" or "ALL" or "EXCEPT" or "INTERSECT" or "(");
			case "INSERT" or "UPDATE" or "DELETE": return prev is not ("THEN" or "ON");
			case "DROP" or "ALTER": return first != "ALTER";
			case "IF": return prev is not ("TABLE" or "INDEX" or "VIEW");
			default: return true;
		}
	}

	/// <summary>Rewrites one statement. <paramref name="prms"/> tells which parameters hold text (for +).</summary>
	public static Stmt Rewrite(List<Tok> toks, Dictionary<string, object> prms)
	{
		var x = new Rewriter(toks, prms);
		return x.Run();
	}

	sealed class Rewriter(List<Tok> toks, Dictionary<string, object> prms)
	{
		readonly List<int> s = toks.Select((t, i) => (t, i)).Where(p => p.t.Kind != ' ').Select(p => p.i).ToList();
		readonly Stmt st = new();

		Tok At(int k) => k >= 0 && k < s.Count ? toks[s[k]] : null;
		string U(int k) => At(k) is Tok t && t.T != "" ? t.U : "";	// a removed token reads as nothing
		string N(int k) => At(k) is Tok t ? t.Name.ToUpperInvariant() : "";
		void Set(int k, string text) => At(k).T = text;
		void Blank(int from, int to) { for (int k = from; k <= to; k++) Set(k, ""); }
		string Span(int from, int to) => from > to ? "" : string.Concat(toks.Skip(s[from]).Take(s[to] - s[from] + 1).Select(t => t.T)).Trim();
		string Sql() => string.Concat(toks.Select(t => t.T)).Trim();

		int Close(int k)
		{
			for (int d = 0; k < s.Count; k++)
			{
				if (U(k) == "(") d++;
				else if (U(k) == ")" && --d == 0) return k;
			}
			return s.Count - 1;
		}

		/// <summary>Index of the first <paramref name="word"/> at the depth of <paramref name="from"/>, before it closes.</summary>
		int Find(int from, params string[] words)
		{
			for (int k = from, d = 0; k < s.Count; k++)
			{
				if (U(k) == "(") d++;
				else if (U(k) == ")" && --d < 0) return -1;
				else if (d == 0 && words.Contains(U(k))) return k;
			}
			return -1;
		}

		public Stmt Run()
		{
			st.Verb = U(0);
			switch (st.Verb)
			{
				case "SET":
					if (At(1)?.T.StartsWith('@') == true) throw new NotSupportedException("SET @variable");
					(st.Kind, st.Arg, st.Arg2) = ("set", U(1), U(2));
					return st;
				case "BEGIN":
					st.Kind = U(1) is "TRAN" or "TRANSACTION" || U(2) is "TRAN" or "TRANSACTION" ? "begin" : "noop";
					return st;
				case "COMMIT": st.Kind = "commit"; return st;
				case "ROLLBACK": st.Kind = "rollback"; return st;
				// PRINT sends nothing back, whereas SQL Server returns the text to the client as
				// an informational message.
				case "PRINT": case "GO": st.Kind = "noop"; return st;
				case "ELSE": st.Kind = "else"; return st;
				case "USE": (st.Kind, st.Arg) = ("use", At(1).Name); return st;
				case "DECLARE": throw new NotSupportedException("DECLARE (variables are not supported by the stand-in)");
				case "RAISERROR":
				{
					var args = Args(1);
					st.Kind = "raise";
					// From a quoted message only the text is kept: substitution arguments are not
					// put into its %s or %d markers as SQL Server does.
					st.Arg = args.Count > 0 && args[0].StartsWith('\'') ? args[0][1..^1].Replace("''", "'") : string.Join(", ", args);
					st.Severity = args.Count > 1 && int.TryParse(args[1], out var sev) ? sev : 16;
					return st;
				}
			}
			int name = 1;
			if (st.Verb is "EXEC" or "EXECUTE")
				while (U(name + 1) == "." && At(name + 2) != null) name += 2;
			General();
			switch (st.Verb)
			{
				case "IF":
					(st.Kind, st.Verb) = ("if", "SELECT");
					Set(0, "SELECT CASE WHEN (");
					Set(s.Count - 1, At(s.Count - 1).T + ") THEN 1 ELSE 0 END");
					break;
				case "EXEC": case "EXECUTE":
					st.Kind = "exec";
					st.Arg = At(name).Name;
					for (int k = name + 1; k < s.Count;)
					{
						int e = Find(k, ",");
						if (e < 0) e = s.Count;
						bool named = At(k).T.StartsWith('@') && U(k + 1) == "=";
						int v = named ? k + 2 : k;
						bool bare = v == e - 1 && At(v).Kind is 'w' or 'q' && !At(v).T.StartsWith('@');	// EXEC p name passes 'name'
						st.Args.Add((named ? At(k).T : null, bare ? "'" + At(v).Name.Replace("'", "''") + "'" : Span(v, e - 1)));
						k = e + 1;
					}
					return st;
				case "SELECT": SelectInto(); break;
				case "UPDATE": UpdateFrom(); break;
				case "INSERT": if (U(1) != "INTO") Set(0, "INSERT INTO"); break;
				case "DELETE": if (U(1) != "FROM") Set(0, "DELETE FROM"); break;
				// DELETE FROM keeps SQLite's AUTOINCREMENT counter, whereas SQL Server's TRUNCATE
				// TABLE restarts the identity at its seed.
				case "TRUNCATE": Set(0, "DELETE FROM"); Set(1, ""); break;
				case "MERGE": Merge(); return st;
				case "CREATE": case "DROP": st.Ddl = true; Create(); break;
				case "ALTER": st.Ddl = true; if (Alter()) return st; break;
			}
			st.Sql.Add(Sql());
			return st;
		}

		List<string> Args(int open)
		{
			var r = new List<string>();
			if (U(open) != "(") return r;
			int end = Close(open);
			for (int k = open + 1; k < end;)
			{
				int e = Find(k, ",");
				if (e < 0 || e > end) e = end;
				r.Add(Span(k, e - 1));
				k = e + 1;
			}
			return r;
		}

		/// <summary>The rewrites that apply anywhere in a statement.</summary>
		void General()
		{
			for (int k = 0; k < s.Count; k++)
			{
				var t = At(k);
				if (t.T == "") continue;
				if (t.Kind == 'w' && t.T.StartsWith('@') && !t.T.StartsWith("@@")) { t.T = t.T.ToLowerInvariant(); continue; }
				string u = N(k);
				if (u == "DBO" && U(k + 1) == ".")
				{
					Blank(k, k + 1);
					if (U(k - 1) == "." && At(k - 2)?.Kind is 'w' or 'q') Blank(k - 2, k - 1);
				}
				else if (u == "WITH" && U(k + 1) == "(" && Hints.Contains(U(k + 2))) Blank(k, Close(k + 1));
				else if (u == "(" && Hints.Contains(U(k + 1)) && U(k + 2) == ")" && k > 0 && At(k - 1).Kind is 'w' or 'q') Blank(k, k + 2);
				else if (u == "TOP" && U(k - 1) is "SELECT" or "DISTINCT" or "ALL") Top(k);
				else if (u == "ISNULL" && U(k + 1) == "(") Set(k, "IFNULL");
				else if (u is "LEFT" or "RIGHT" && U(k + 1) == "(") Set(k, "tsql_" + u.ToLowerInvariant());
				else if (u is "DATEADD" or "DATEDIFF" or "DATEPART" && U(k + 1) == "(" && At(k + 2)?.Kind == 'w') Set(k + 2, "'" + At(k + 2).T + "'");
				else if (u is "CONVERT" or "TRY_CONVERT" && U(k + 1) == "(")
				{
					int comma = Find(k + 2, ",");
					if (comma < 0) continue;
					string type = Span(k + 2, comma - 1);
					Blank(k + 2, comma - 1);
					Set(k, "tsql_convert");
					Set(k + 2, "'" + type + "'");
				}
				else if (u is "CAST" or "TRY_CAST" && U(k + 1) == "(")
				{
					int end = Close(k + 1), asAt = -1;
					for (int j = k + 2; j < end; j = U(j) == "(" ? Close(j) + 1 : j + 1) if (U(j) == "AS") asAt = j;
					if (asAt < 0) continue;
					string type = Span(asAt + 1, end - 1);
					Blank(asAt, end - 1);
					Set(k, "tsql_convert");
					Set(k + 1, "('" + type + "', ");
				}
				else if (u is "CURRENT_TIMESTAMP") Set(k, "GETDATE()");
				else if (u == "GETDATE" && U(k + 1) == "(" && U(k + 2) == ")" && U(k + 3) is "+" or "-" && At(k + 4)?.Kind == 'n')
				{
					Set(k, $"DATEADD('day', {U(k + 3)}{At(k + 4).T}, GETDATE())");
					Blank(k + 1, k + 4);
				}
				else if (u is "@@IDENTITY") Set(k, "last_insert_rowid()");
				else if (u is "SCOPE_IDENTITY" && U(k + 1) == "(") { Set(k, "last_insert_rowid"); }
				else if (u is "@@ROWCOUNT") Set(k, "changes()");
				else if (u is "@@ERROR" or "@@TRANCOUNT") Set(k, "0");
				else if (u is "@@VERSION") Set(k, "'Microsoft SQL Server (SQLite stand-in)'");
				else if (u is "INFORMATION_SCHEMA" or "SYS" && U(k + 1) == "." && At(k + 2) != null)
				{
					Set(k, (u == "SYS" ? "sys_" : "information_schema_") + At(k + 2).Name.ToLowerInvariant());
					Blank(k + 1, k + 2);
				}
				else if (u == "OBJECT_ID" && U(k + 1) == "(")
				{
					Set(k, "(SELECT id FROM sysobjects WHERE name = tsql_objname");
					Set(Close(k + 1), "))");
				}
				else if (u == "OBJECTPROPERTY" && U(k + 1) == "(" && Find(k + 2, ",") is int c && c > 0)
				{
					Set(k, "tsql_objprop((SELECT xtype FROM sysobjects WHERE id = ");
					Set(k + 1, "");
					Set(c, "),");
				}
				else if (u == "(" && U(k + 1) == "MAX" && U(k + 2) == ")") Set(k + 1, "2147483647");
				else if (u is "CLUSTERED" or "NONCLUSTERED") Set(k, "");
			}
			Concatenation();
		}

		/// <summary>TOP n → LIMIT n at the end of the same SELECT.</summary>
		void Top(int k)
		{
			string n;
			int last;
			if (U(k + 1) == "(") { last = Close(k + 1); n = Span(k + 2, last - 1); }
			else { last = k + 1; n = At(k + 1)?.T ?? "1"; }
			// TOP n PERCENT is treated as TOP n rows, whereas SQL Server returns that percentage
			// of the result.
			if (U(last + 1) == "PERCENT") last++;
			Blank(k, last);
			int end = Find(last + 1, "UNION", "EXCEPT", "INTERSECT");
			if (end < 0) end = EndOfSelect(last + 1);
			if (end >= s.Count) Set(s.Count - 1, At(s.Count - 1).T + " LIMIT " + n);
			else Set(end, " LIMIT " + n + " " + At(end).T);
		}

		int EndOfSelect(int from)
		{
			for (int k = from, d = 0; k < s.Count; k++)
			{
				if (U(k) == "(") d++;
				else if (U(k) == ")" && --d < 0) return k;
			}
			return s.Count;
		}

		/// <summary>String + → ||: every + of a chain in which one operand is text (a literal, a text
		/// parameter, a conversion to char, a text function).</summary>
		void Concatenation()
		{
			var done = new HashSet<int>();
			for (int k = 0; k < s.Count; k++)
			{
				if (U(k) != "+" || done.Contains(k)) continue;
				var pluses = new List<int> { k };
				var operands = new List<(int, int)>();
				int a = OperandStart(k - 1);
				operands.Add((a, k - 1));
				while (a > 0 && U(a - 1) == "+") { pluses.Add(a - 1); int b = OperandStart(a - 2); operands.Add((b, a - 2)); a = b; }
				int p = k;
				while (true)
				{
					int e = OperandEnd(p + 1);
					operands.Add((p + 1, e));
					if (U(e + 1) != "+") break;
					p = e + 1;
					pluses.Add(p);
				}
				done.UnionWith(pluses);
				if (operands.Any(o => IsText(o.Item1, o.Item2)))
					foreach (var q in pluses) Set(q, "||");
			}
		}

		int OperandStart(int k)
		{
			if (k < 0) return 0;
			if (U(k) == ")")
			{
				int d = 0;
				for (; k >= 0; k--) { if (U(k) == ")") d++; else if (U(k) == "(" && --d == 0) break; }
				if (k > 0 && At(k - 1).Kind == 'w') k--;
			}
			while (k >= 2 && U(k - 1) == "." && At(k - 2).Kind is 'w' or 'q') k -= 2;
			return Math.Max(k, 0);
		}

		int OperandEnd(int k)
		{
			while (U(k + 1) == "." && At(k + 2) != null) k += 2;
			if (U(k) == "(") return Close(k);
			if (At(k)?.Kind == 'w' && U(k + 1) == "(") return Close(k + 1);
			return Math.Min(k, s.Count - 1);
		}

		bool IsText(int a, int b)
		{
			var t = At(a);
			if (t == null) return false;
			if (a == b) return t.Kind == 's' || (t.T.StartsWith('@') && prms.TryGetValue(t.T, out var v) && v is string);
			if (t.T == "tsql_convert")	// CONVERT('type', …) or CAST's "('type', " …
			{
				string type = (At(a + 1).T.Length > 1 ? At(a + 1).T : At(a + 2)?.T ?? "").ToLowerInvariant();
				return type.Contains("char") || type.Contains("text");
			}
			if (TextFunctions.Contains(t.U)) return true;
			if (t.T == "(") for (int k = a + 1; k < b; k++) if (U(k) == "||" || At(k).Kind == 's') return true;
			return false;
		}

		/// <summary>SELECT … INTO t FROM … → CREATE TABLE t AS SELECT … FROM ….</summary>
		void SelectInto()
		{
			int k = Find(1, "INTO");
			if (k < 0) return;
			string table = At(k + 1).T;
			Blank(k, k + 1);
			Set(0, "CREATE TABLE " + table + " AS SELECT");
			st.Verb = "CREATE";
			st.Ddl = true;
		}

		/// <summary>UPDATE alias SET … FROM table alias → UPDATE table AS alias SET …; SET takes no qualifiers.</summary>
		void UpdateFrom()
		{
			int set = Find(1, "SET");
			if (set < 0) return;
			int end = Find(set + 1, "FROM", "WHERE");
			for (int k = set + 1; k < (end < 0 ? s.Count : end); k++)
				if (U(k - 1) is "SET" or "," && U(k + 1) == "." && U(k + 3) == "=") Blank(k, k + 1);
			if (end < 0 || U(end) != "FROM") return;
			string alias = N(1);
			int t = end + 1, al = U(t + 1) == "AS" ? t + 2 : t + 1;
			if (N(al) != alias || At(t) == null) return;
			Set(1, At(t).T + " AS " + At(1).T);
			if (U(al + 1) == ",") Blank(t, al + 1);
			else if (U(al + 1) is "WHERE" or "") Blank(end, al);
		}

		/// <summary>CREATE/DROP: IDENTITY(a,b) and ON [PRIMARY] and index WITH (…) options go.</summary>
		void Create()
		{
			for (int k = 1; k < s.Count; k++)
			{
				if (U(k) == "IDENTITY" && U(k + 1) == "(")
				{
					// the identity column becomes SQLite's own auto-numbered key; any other PRIMARY KEY goes
					Blank(k, Close(k + 1));
					// The seed and increment of IDENTITY(a,b) are dropped, so numbering starts at
					// 1 and steps by 1, whatever values SQL Server would have used.
					Set(k - 1, "INTEGER PRIMARY KEY AUTOINCREMENT");
					for (int j = 1; j < s.Count; j++)
					{
						if (U(j) != "PRIMARY" || U(j + 1) != "KEY") continue;
						int from = U(j - 2) == "CONSTRAINT" ? j - 2 : j, to = j + 1;
						while (to + 1 < s.Count && U(to + 1) == "") to++;
						if (U(to + 1) == "(") to = Close(to + 1);
						if (from > 0 && U(from - 1) == ",") from--;
						Blank(from, to);
					}
				}
				else if (U(k) is "ON" or "TEXTIMAGE_ON" && N(k + 1) == "PRIMARY" && U(k + 2) is ")" or "" or "TEXTIMAGE_ON") Blank(k, k + 1);
				else if (U(k) == "WITH" && U(k + 1) == "(" && U(k + 3) == "=") Blank(k, Close(k + 1));
			}
		}

		/// <summary>ALTER TABLE: ADD columns (WITH VALUES dropped, one statement each); ALTER COLUMN and
		/// constraints are no-ops (SQLite keeps any type).</summary>
		bool Alter()
		{
			if (U(1) != "TABLE") return false;
			string head = "ALTER TABLE " + At(2).T + " ";
			// A CHECK, FOREIGN KEY or UNIQUE constraint added this way is never checked on later
			// writes, whereas SQL Server enforces it.
			if (U(3) == "ALTER" || (U(3) is "ADD" or "DROP" or "WITH" or "CHECK" or "NOCHECK" && Find(3, "CONSTRAINT") > 0))
			{
				st.Kind = "noop";
				return true;
			}
			if (U(3) != "ADD") return false;
			for (int k = 4; k < s.Count; k++) if (U(k) == "WITH" && U(k + 1) == "VALUES") Blank(k, k + 1);
			for (int k = 4; k < s.Count;)
			{
				int e = Find(k, ",");
				if (e < 0) e = s.Count;
				st.Sql.Add(head + "ADD COLUMN " + Span(k, e - 1));
				k = e + 1;
			}
			return true;
		}

		/// <summary>MERGE INTO t [AS a] USING (select)|table AS s [(cols)] ON cond WHEN MATCHED THEN UPDATE SET …
		/// WHEN NOT MATCHED THEN INSERT (…) VALUES (…) → UPDATE … FROM s, then INSERT … SELECT … WHERE NOT EXISTS.</summary>
		void Merge()
		{
			int k = U(1) == "INTO" ? 2 : 1, u = Find(k, "USING");
			if (u < 0) throw new NotSupportedException("MERGE without USING");
			string target = At(k).T, talias = u - 1 > k ? At(u - 1).T : null;
			string source;
			int j;
			if (U(u + 1) == "(") { int c = Close(u + 1); source = Span(u + 2, c - 1); j = c + 1; }
			else { source = "SELECT * FROM " + At(u + 1).T; j = u + 2; }
			if (U(j) == "AS") j++;
			string salias = At(j++).T, cols = "";
			if (U(j) == "(") { int c = Close(j); cols = "(" + Span(j + 1, c - 1) + ")"; j = c + 1; }
			if (U(j) != "ON") throw new NotSupportedException("MERGE without ON");
			int w = Find(j + 1, "WHEN");
			string on = Span(j + 1, w - 1), cte = $"WITH {salias}{cols} AS ({source}) ", aliased = target + (talias != null ? " AS " + talias : "");
			// The clauses become separate statements with the UPDATE first, so the INSERT's NOT
			// EXISTS test sees rows the UPDATE has already changed; SQL Server matches every WHEN
			// clause against the rows as they stood before the MERGE.
			while (w > 0)
			{
				int next = Find(w + 1, "WHEN"), end = next < 0 ? s.Count - 1 : next - 1, then = Find(w + 1, "THEN");
				bool not = U(w + 1) == "NOT";
				if (not && U(w + 3) == "BY" && U(w + 4) == "SOURCE") throw new NotSupportedException("MERGE … NOT MATCHED BY SOURCE");
				int and = Find(w + 1, "AND");
				string extra = and > 0 && and < then ? " AND (" + Span(and + 1, then - 1) + ")" : "";
				if (!not && U(then + 1) == "UPDATE" && U(then + 2) == "SET")
				{
					for (int q = then + 3; q <= end; q++)
						if (U(q - 1) is "SET" or "," && U(q + 1) == "." && U(q + 3) == "=") Blank(q, q + 1);
					st.Sql.Insert(0, $"{cte}UPDATE {aliased} SET {Span(then + 3, end)} FROM {salias} WHERE ({on}){extra}");
				}
				else if (not && U(then + 1) == "INSERT")
				{
					int values = Find(then + 2, "VALUES");
					string list = Span(then + 2, values - 1), vals = Span(values + 1, end).Trim();
					vals = vals.StartsWith('(') && vals.EndsWith(')') ? vals[1..^1] : vals;
					st.Sql.Add($"{cte}INSERT INTO {target} {list} SELECT {vals} FROM {salias} WHERE NOT EXISTS (SELECT 1 FROM {aliased} WHERE {on}){extra}");
				}
				else throw new NotSupportedException("this MERGE clause");
				w = next;
			}
		}
	}
}
