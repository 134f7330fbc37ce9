// Stand-in for Microsoft SQL Server (not available here): one SQLite file per database name, the T-SQL
// functions the rewritten SQL calls, catalogue views, and result columns typed as SQL Server types them.
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServer;

enum ColType { Int, Bit, Float, Decimal, DateTime, Text, Binary }

sealed class Column
{
	public string Name, BaseTable, BaseName, DeclType;
	public ColType Type;
	public int Size;	// Int: bytes; Text: chars; Binary: bytes; -1 = (max)
	public byte Precision, Scale;
	public bool Nullable = true, Key, Identity;
}

sealed class Database
{
	public static string DataDir, SchemaDir;
	static readonly Dictionary<string, Database> open = [];
	public readonly string Name;
	public readonly SqliteConnection Conn;
	public readonly object Lock = new();
	readonly Dictionary<string, Dictionary<string, (string Type, bool NotNull, bool Key, bool Identity)>> tables = new(StringComparer.OrdinalIgnoreCase);

	public static Database Open(string name)
	{
		if (string.IsNullOrWhiteSpace(name)) name = "master";
		name = name.Trim().Trim('[', ']');
		string file = Regex.Replace(name.ToLowerInvariant(), "[^a-z0-9_-]", m => "_" + ((int)m.Value[0]).ToString("x4"));
		lock (open)
		{
			if (!open.TryGetValue(file, out var db)) open[file] = db = new Database(name, Path.Combine(DataDir, file + ".db"));
			return db;
		}
	}

	Database(string name, string path)
	{
		Name = name;
		bool created = !File.Exists(path);
		Conn = new SqliteConnection("Data Source=" + path + ";Pooling=False");
		Conn.Open();
		Exec("PRAGMA journal_mode=WAL; PRAGMA busy_timeout=10000; PRAGMA synchronous=NORMAL;");
		Functions.Register(Conn);
		var schema = SchemaDir == null || !Directory.Exists(SchemaDir) ? null : Directory.GetFiles(SchemaDir, "*.sql")
			.FirstOrDefault(f => Path.GetFileNameWithoutExtension(f).Equals(name, StringComparison.OrdinalIgnoreCase));
		if (created && schema != null)	// T-SQL as the sessions take it (plain SQLite passes through too)
		{
			Exec("BEGIN");
			foreach (var tokens in SqlRewriter.Split(File.ReadAllText(schema)))
			{
				var st = SqlRewriter.Rewrite(tokens, []);
				foreach (var sql in st.Kind == "sql" ? st.Sql : [])
				{
					try { Exec(sql); }
					catch (SqliteException e) { Console.Error.WriteLine($"schema {schema}: {e.Message}\n  in: {sql}"); }
				}
			}
			Exec("COMMIT");
		}
		SchemaChanged();
		string catalog = name.Replace("'", "''");
		// The catalogue views give every object the schema dbo and sysobjects a NULL crdate, where
		// SQL Server gives each object its own schema and creation date.
		Exec($"""
			CREATE TEMP VIEW information_schema_tables AS SELECT '{catalog}' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA,
			  name AS TABLE_NAME, CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE
			  FROM main.sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite%' AND name <> '_procedures';
			CREATE TEMP VIEW information_schema_columns AS SELECT '{catalog}' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA,
			  m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT,
			  CASE WHEN p."notnull" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE,
			  lower(trim(replace(replace(CASE WHEN instr(p.type, '(') > 0 THEN substr(p.type, 1, instr(p.type, '(') - 1) ELSE p.type END, '[', ''), ']', ''))) AS DATA_TYPE,
			  CASE WHEN instr(p.type, '(') > 0 AND p.type LIKE '%char%' THEN CAST(substr(p.type, instr(p.type, '(') + 1) AS INTEGER) END AS CHARACTER_MAXIMUM_LENGTH
			  FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table', 'view') AND m.name NOT LIKE 'sqlite%';
			CREATE TEMP VIEW sysobjects AS SELECT name, rowid AS id, CASE type WHEN 'view' THEN 'V' ELSE 'U' END AS xtype,
			  CASE type WHEN 'view' THEN 'V' ELSE 'U' END AS type, 1 AS uid, NULL AS crdate
			  FROM main.sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite%' AND name <> '_procedures';
			CREATE TEMP VIEW sys_objects AS SELECT name, id AS object_id, xtype AS type FROM sysobjects;
			CREATE TEMP VIEW sys_tables AS SELECT name, id AS object_id, xtype AS type FROM sysobjects WHERE xtype = 'U';
			""");
	}

	void Exec(string sql)
	{
		using var cmd = Conn.CreateCommand();
		cmd.CommandText = sql;
		cmd.ExecuteNonQuery();
	}

	/// <summary>After DDL: forget cached table info and keep every datetime column stored in one text form
	/// ('yyyy/MM/dd HH:mm:ss'), whatever form an INSERT or UPDATE gives it, so comparisons work as text.</summary>
	public void SchemaChanged()
	{
		tables.Clear();
		using var cmd = Conn.CreateCommand();
		cmd.CommandText = """
			SELECT m.name, p.name FROM main.sqlite_master m JOIN pragma_table_info(m.name) p
			WHERE m.type = 'table' AND m.name NOT LIKE 'sqlite%' AND m.sql NOT LIKE '%WITHOUT ROWID%'
			  AND (lower(p.type) LIKE '%date%' OR lower(p.type) LIKE '%time%') AND lower(p.type) NOT LIKE '%timestamp%'
			""";
		var cols = new List<(string, string)>();
		using (var rd = cmd.ExecuteReader()) while (rd.Read()) cols.Add((rd.GetString(0), rd.GetString(1)));
		foreach (var (table, col) in cols)
		{
			string t = Quote(table), c = Quote(col), name = Quote("_standin_date_" + table + "_" + col);
			cmd.CommandText = $"""
				CREATE TRIGGER IF NOT EXISTS {name[..^1]}_i" AFTER INSERT ON {t} WHEN NEW.{c} IS NOT tsql_date(NEW.{c})
				BEGIN UPDATE {t} SET {c} = tsql_date(NEW.{c}) WHERE rowid = NEW.rowid; END;
				CREATE TRIGGER IF NOT EXISTS {name[..^1]}_u" AFTER UPDATE OF {c} ON {t} WHEN NEW.{c} IS NOT tsql_date(NEW.{c})
				BEGIN UPDATE {t} SET {c} = tsql_date(NEW.{c}) WHERE rowid = NEW.rowid; END;
				""";
			cmd.ExecuteNonQuery();
		}
	}

	static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";

	/// <summary>Declared type, NOT NULL, key and identity of each column of a table (key: the primary key,
	/// else the first unique index).</summary>
	Dictionary<string, (string Type, bool NotNull, bool Key, bool Identity)> TableInfo(string table)
	{
		if (tables.TryGetValue(table, out var info)) return info;
		info = new(StringComparer.OrdinalIgnoreCase);
		using var cmd = Conn.CreateCommand();
		cmd.Parameters.AddWithValue("$t", table);
		cmd.CommandText = "SELECT sql FROM main.sqlite_master WHERE name = $t";
		bool autoinc = (cmd.ExecuteScalar() as string ?? "").Contains("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase);
		cmd.CommandText = "SELECT name FROM pragma_index_info((SELECT name FROM pragma_index_list($t) WHERE \"unique\" AND origin <> 'pk' LIMIT 1))";
		var unique = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
		using (var rd = cmd.ExecuteReader()) while (rd.Read()) unique.Add(rd.GetString(0));
		cmd.CommandText = "SELECT name, type, \"notnull\", pk FROM pragma_table_info($t)";
		var rows = new List<(string, string, bool, bool)>();
		using (var rd = cmd.ExecuteReader()) while (rd.Read()) rows.Add((rd.GetString(0), rd.GetString(1), rd.GetBoolean(2), rd.GetInt32(3) > 0));
		bool hasPk = rows.Any(r => r.Item4);
		foreach (var (col, type, notNull, pk) in rows)
			info[col] = (type, notNull || pk, hasPk ? pk : unique.Contains(col), autoinc && pk);
		return tables[table] = info;
	}

	/// <summary>Reads a result set and types its columns: a base column by its declared type, an expression
	/// by its values. A value that does not fit the declared type turns the column into text.</summary>
	public (List<Column>, List<object[]>) ReadResult(SqliteDataReader rd, bool metadataOnly)
	{
		System.Data.DataTable schema = null;
		try { schema = rd.GetSchemaTable(); }
		catch (SqliteException) { }
		var cols = new List<Column>();
		for (int i = 0; i < rd.FieldCount; i++)
		{
			var c = new Column { Name = rd.GetName(i) };
			var s = schema?.Rows[i];
			if (s != null && s["BaseTableName"] is string t && t != "" && s["BaseColumnName"] is string bc
				&& TableInfo(t).TryGetValue(bc, out var ti))
			{
				(c.BaseTable, c.BaseName, c.DeclType) = (t, bc, ti.Type);
				(c.Nullable, c.Key, c.Identity) = (!ti.NotNull, ti.Key, ti.Identity);
			}
			else if (Regex.IsMatch(c.Name, @"^[\d.'-]|[()+*/|]")) c.Name = "";	// an expression without an alias has no name
			cols.Add(c);
		}
		var rows = new List<object[]>();
		if (!metadataOnly)
		{
			while (rd.Read())
			{
				var row = new object[cols.Count];
				for (int i = 0; i < row.Length; i++) row[i] = rd.IsDBNull(i) ? null : rd.GetValue(i);
				rows.Add(row);
			}
		}
		for (int i = 0; i < cols.Count; i++) Types.Decide(cols[i], rows, i);
		return (cols, rows);
	}
}

/// <summary>Maps declared SQLite column types and stored values onto SQL Server's wire types.</summary>
static class Types
{
	static readonly Regex FullDate = new(@"^\d{4}/\d{2}/\d{2} \d{2}:\d{2}:\d{2}(\.\d{1,3})?$");

	public static void Decide(Column c, List<object[]> rows, int i)
	{
		string t = (c.DeclType ?? "").ToLowerInvariant();
		var m = Regex.Match(t, @"\(\s*(\d+)\s*(?:,\s*(\d+))?");
		int n = m.Success ? int.Parse(m.Groups[1].Value) : -1;
		// A declared real is reported as an 8-byte float, and every date or time type,
		// smalldatetime, date and time included, as an 8-byte datetime, unlike SQL Server, where
		// real takes 4 bytes and those types keep their own wire types.
		if (Has(t, "char", "text", "clob", "xml", "uniqueidentifier", "sysname"))
			Set(c, ColType.Text, Has(t, "text", "clob", "xml") || n > 4000 ? -1 : n < 0 ? 4000 : n);
		else if (Has(t, "binary", "image", "blob", "timestamp", "rowversion"))
			Set(c, ColType.Binary, Has(t, "image", "blob") || n > 8000 ? -1 : n < 0 ? 8000 : n);
		else if (Has(t, "bit", "bool")) Set(c, ColType.Bit, 1);
		else if (Has(t, "int")) Set(c, ColType.Int, t.Contains("tinyint") ? 1 : t.Contains("smallint") ? 2 : t.Contains("bigint") ? 8 : 4);
		else if (Has(t, "dec", "numeric", "money"))
		{
			Set(c, ColType.Decimal, 17);
			(c.Precision, c.Scale) = t.Contains("smallmoney") ? ((byte)10, (byte)4) : t.Contains("money") ? ((byte)19, (byte)4)
				: ((byte)Math.Clamp(n < 0 ? 18 : n, 1, 38), (byte)(m.Groups[2].Success ? int.Parse(m.Groups[2].Value) : 0));
		}
		else if (Has(t, "float", "real", "doub")) Set(c, ColType.Float, 8);
		else if (Has(t, "date", "time")) Set(c, ColType.DateTime, 8);
		else
		{
			var values = rows.Select(r => r[i]).Where(v => v != null).ToList();
			// An expression column with no non-null value is reported as a 4-byte int, whereas SQL
			// Server types an expression from the expression itself, not from the rows returned.
			if (values.Count == 0 || values.All(v => v is long)) Set(c, ColType.Int, 4);
			else if (values.All(v => v is long or double)) Set(c, ColType.Float, 8);
			else if (values.All(v => v is byte[])) Set(c, ColType.Binary, 8000);
			else if (values.All(v => v is string s && FullDate.IsMatch(s))) Set(c, ColType.DateTime, 8);
			else Set(c, ColType.Text, 4000);
		}
		if (rows.Any(r => r[i] == null)) c.Nullable = true;	// e.g. a NOT NULL column on the outer side of a LEFT JOIN
		// When any value fails to convert, the whole column is reported as text; SQL Server never
		// changes a column's type because of its values.
		if (!rows.All(r => Coerce(c, ref r[i])))
		{
			Set(c, ColType.Text, 4000);
			foreach (var r in rows) Coerce(c, ref r[i]);
		}
	}

	static bool Has(string t, params string[] parts) => parts.Any(t.Contains);
	static void Set(Column c, ColType type, int size) { c.Type = type; c.Size = size; }

	/// <summary>Converts a stored value to the CLR type the column's wire type writes; false if it cannot.</summary>
	static bool Coerce(Column c, ref object v)
	{
		if (v == null) return true;
		var inv = CultureInfo.InvariantCulture;
		string s = v as string;
		switch (c.Type)
		{
			case ColType.Int:
			{
				long l;
				if (v is long x) l = x;
				else if (v is double d && d >= long.MinValue && d <= long.MaxValue) l = (long)d;
				else if (s != null && s.Trim() == "") l = 0;
				else if (s != null && long.TryParse(s.Trim(), NumberStyles.Integer, inv, out var p)) l = p;
				else if (s != null && decimal.TryParse(s.Trim(), NumberStyles.Float, inv, out var q)) l = (long)q;
				else return false;
				// An int column widens its reported size (1, 2, 4, then 8 bytes) until the value
				// fits, so 300 in a tinyint column makes it a 2-byte column, which SQL Server
				// never does.
				while (c.Size < 8 && !(c.Size == 1 ? l is >= 0 and <= 255 : c.Size == 2 ? l is >= short.MinValue and <= short.MaxValue : l is >= int.MinValue and <= int.MaxValue))
					c.Size = c.Size == 1 ? 2 : c.Size * 2;
				v = l;
				return true;
			}
			case ColType.Bit:
				if (v is long or double) { v = Convert.ToDouble(v) != 0; return true; }
				if (s == null) return false;
				s = s.Trim();
				if (s == "" || s == "0" || s.Equals("false", StringComparison.OrdinalIgnoreCase)) { v = false; return true; }
				if (s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase) || long.TryParse(s, out _)) { v = true; return true; }
				return false;
			case ColType.Float:
				if (v is long or double) { v = Convert.ToDouble(v); return true; }
				if (s != null && s.Trim() == "") { v = 0.0; return true; }
				if (s != null && double.TryParse(s, NumberStyles.Float, inv, out var f)) { v = f; return true; }
				return false;
			case ColType.Decimal:
				try
				{
					decimal dec = v is long l2 ? l2 : v is double d2 ? (decimal)d2 : s?.Trim() == "" ? 0m
						: s != null && decimal.TryParse(s, NumberStyles.Float, inv, out var pd) ? pd : throw new FormatException();
					v = Math.Round(dec, c.Scale);
					return true;
				}
				catch (Exception e) when (e is FormatException or OverflowException) { return false; }
			case ColType.DateTime:
				if (s != null && s.Trim() == "") { v = new DateTime(1900, 1, 1); return true; }
				if (Dates.TryParse(s, out var dt) && dt.Year >= 1753) { v = dt; return true; }
				return false;
			case ColType.Text:
				v = v switch { string => v, double d3 => d3.ToString("R", inv), byte[] b => Encoding.UTF8.GetString(b), _ => Convert.ToString(v, inv) };
				if (c.Size >= 0 && ((string)v).Length > c.Size) c.Size = ((string)v).Length <= 4000 ? 4000 : -1;
				return true;
			default:
				if (v is not byte[] bytes) return false;
				if (c.Size >= 0 && bytes.Length > c.Size) c.Size = bytes.Length <= 8000 ? 8000 : -1;
				return true;
		}
	}
}
