// Stand-in for Microsoft SQL Server (not available here): the T-SQL built-in functions this code uses,
// registered on each SQLite connection (dates as 'yyyy/MM/dd HH:mm:ss' text).
using System.Globalization;
using Microsoft.Data.Sqlite;

namespace SqlServer;

static class Functions
{
	static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

	public static void Register(SqliteConnection c)
	{
		void F(string name, Func<object[], object> f) => c.CreateFunction(name, (object[] a) => f(a.Select(x => x is DBNull ? null : x).ToArray()) ?? DBNull.Value);
		// getdate and getutcdate drop the fraction of a second, where SQL Server's datetime keeps
		// milliseconds to about 3 ms.
		F("getdate", a => Dates.Format(Trim(DateTime.Now)));
		F("getutcdate", a => Dates.Format(Trim(DateTime.UtcNow)));
		F("sysdatetime", a => Dates.Format(DateTime.Now));
		F("len", a => a[0] == null ? null : (long)Str(a[0]).TrimEnd(' ').Length);
		F("datalength", a => a[0] switch { null => null, byte[] b => b.Length, string s => s.Length * 2L, _ => 8L });
		F("dateadd", a => Date(a[2]) is DateTime d && a[1] != null ? Dates.Format(Add(Str(a[0]), Convert.ToInt32(a[1], Inv), d)) : null);
		F("datediff", a => Date(a[1]) is DateTime x && Date(a[2]) is DateTime y ? Diff(Str(a[0]), x, y) : null);
		F("datepart", a => Date(a[1]) is DateTime d ? Part(Str(a[0]), d) : null);
		F("tsql_date", a => a[0] is string && Date(a[0]) is DateTime d ? Dates.Format(d) : a[0]);
		F("year", a => Date(a[0])?.Year);
		F("month", a => Date(a[0])?.Month);
		F("day", a => Date(a[0])?.Day);
		F("isdate", a => Date(a[0]) != null ? 1L : 0L);
		F("isnumeric", a => a[0] is long or double || double.TryParse(Str(a[0]), NumberStyles.Float, Inv, out _) ? 1L : 0L);
		F("charindex", a => a[0] == null || a[1] == null ? null
			: (long)Str(a[1]).IndexOf(Str(a[0]), Math.Max(0, a.Length > 2 ? Convert.ToInt32(a[2]) - 1 : 0), StringComparison.OrdinalIgnoreCase) + 1);
		F("tsql_left", a => a[0] == null ? null : Str(a[0])[..Math.Clamp(Convert.ToInt32(a[1]), 0, Str(a[0]).Length)]);
		F("tsql_right", a => a[0] == null ? null : Str(a[0])[^Math.Clamp(Convert.ToInt32(a[1]), 0, Str(a[0]).Length)..]);
		F("space", a => new string(' ', Convert.ToInt32(a[0])));
		F("replicate", a => a[0] == null ? null : string.Concat(Enumerable.Repeat(Str(a[0]), Convert.ToInt32(a[1]))));
		F("newid", a => Guid.NewGuid().ToString().ToUpperInvariant());
		F("ceiling", a => a[0] == null ? null : Math.Ceiling(Convert.ToDouble(a[0], Inv)));
		F("floor", a => a[0] == null ? null : Math.Floor(Convert.ToDouble(a[0], Inv)));
		F("tsql_convert", a => Convert3(Str(a[0]).ToLowerInvariant(), a[1], a.Length > 2 && a[2] != null ? Convert.ToInt32(a[2]) : -1));
		F("tsql_objname", a => a[0] == null ? null : Str(a[0]).Split('.')[^1].Trim('[', ']', '"'));
		F("tsql_objprop", a => Str(a[1]).ToLowerInvariant() switch
		{
			"isusertable" or "istable" => a[0] == null ? null : Str(a[0]) == "U" ? 1L : 0L,
			"isview" => a[0] == null ? null : Str(a[0]) == "V" ? 1L : 0L,
			_ => null,
		});
	}

	static DateTime Trim(DateTime d) => d.AddTicks(-(d.Ticks % TimeSpan.TicksPerSecond));
	static string Str(object v) => v switch { null => null, string s => s, double d => d.ToString("R", Inv), _ => Convert.ToString(v, Inv) };
	static DateTime? Date(object v) => Dates.TryParse(v, out var d) ? d : null;

	/// <summary>
	/// Here and in Diff and Part, any date part that is not recognised is taken as days, while SQL
	/// Server rejects an unknown datepart.
	/// </summary>
	static DateTime Add(string part, int n, DateTime d) => part.ToLowerInvariant() switch
	{
		"year" or "yy" or "yyyy" => d.AddYears(n),
		"quarter" or "qq" or "q" => d.AddMonths(3 * n),
		"month" or "mm" or "m" => d.AddMonths(n),
		"week" or "wk" or "ww" => d.AddDays(7 * n),
		"hour" or "hh" => d.AddHours(n),
		"minute" or "mi" or "n" => d.AddMinutes(n),
		"second" or "ss" or "s" => d.AddSeconds(n),
		"millisecond" or "ms" => d.AddMilliseconds(n),
		_ => d.AddDays(n),
	};

	static long Diff(string part, DateTime x, DateTime y) => part.ToLowerInvariant() switch
	{
		"year" or "yy" or "yyyy" => y.Year - x.Year,
		"quarter" or "qq" or "q" => (y.Year - x.Year) * 4 + (y.Month - 1) / 3 - (x.Month - 1) / 3,
		"month" or "mm" or "m" => (y.Year - x.Year) * 12 + y.Month - x.Month,
		"week" or "wk" or "ww" => ((y.Date - x.Date).Days + (int)x.DayOfWeek - (int)y.DayOfWeek) / 7,
		"hour" or "hh" => (long)(Floor(y, TimeSpan.TicksPerHour) - Floor(x, TimeSpan.TicksPerHour)) / TimeSpan.TicksPerHour,
		"minute" or "mi" or "n" => (Floor(y, TimeSpan.TicksPerMinute) - Floor(x, TimeSpan.TicksPerMinute)) / TimeSpan.TicksPerMinute,
		"second" or "ss" or "s" => (Floor(y, TimeSpan.TicksPerSecond) - Floor(x, TimeSpan.TicksPerSecond)) / TimeSpan.TicksPerSecond,
		"millisecond" or "ms" => (long)(y - x).TotalMilliseconds,
		_ => (y.Date - x.Date).Days,
	};

	static long Floor(DateTime d, long unit) => d.Ticks - d.Ticks % unit;

	/// <summary>
	/// weekday counts Sunday as 1 whatever SET DATEFIRST says, and week, which SQL Server answers
	/// with the week of the year, falls through to the day of the month.
	/// </summary>
	static long Part(string part, DateTime d) => part.ToLowerInvariant() switch
	{
		"year" or "yy" or "yyyy" => d.Year,
		"quarter" or "qq" or "q" => (d.Month - 1) / 3 + 1,
		"month" or "mm" or "m" => d.Month,
		"dayofyear" or "dy" or "y" => d.DayOfYear,
		"weekday" or "dw" => (int)d.DayOfWeek + 1,
		"hour" or "hh" => d.Hour,
		"minute" or "mi" or "n" => d.Minute,
		"second" or "ss" or "s" => d.Second,
		"millisecond" or "ms" => d.Millisecond,
		_ => d.Day,
	};

	/// <summary>CONVERT/CAST/TRY_CAST: to text (with a date style such as 111 = yyyy/MM/dd), number, bit or
	/// datetime; NULL when the value does not convert.</summary>
	static object Convert3(string type, object v, int style)
	{
		if (v == null) return null;
		string s = Str(v);
		if (type.Contains("char") || type.Contains("text"))
		{
			if (style >= 0 && Date(v) is DateTime d)
			{
				string f = style switch
				{
					111 => "yyyy/MM/dd", 11 => "yy/MM/dd", 112 => "yyyyMMdd", 12 => "yyMMdd", 120 or 20 => "yyyy-MM-dd HH:mm:ss",
					121 or 21 => "yyyy-MM-dd HH:mm:ss.fff", 23 => "yyyy-MM-dd", 126 => "yyyy-MM-ddTHH:mm:ss.fff", 108 or 8 => "HH:mm:ss",
					101 => "MM/dd/yyyy", 103 => "dd/MM/yyyy", 102 => "yyyy.MM.dd", 104 => "dd.MM.yyyy", 105 => "dd-MM-yyyy",
					_ => "yyyy/MM/dd HH:mm:ss",
				};
				s = d.ToString(f, Inv);
			}
			// A char or text type without a length is not cut, where SQL Server's CONVERT and CAST
			// cut such a value to 30 characters.
			var m = System.Text.RegularExpressions.Regex.Match(type, @"\((\d+)\)");
			return m.Success && s.Length > int.Parse(m.Groups[1].Value) ? s[..int.Parse(m.Groups[1].Value)] : s;
		}
		if (type.Contains("bit")) return v is long l ? (l != 0 ? 1L : 0L) : double.TryParse(s, NumberStyles.Float, Inv, out var b) ? (b != 0 ? 1L : 0L) : null;
		if (type.Contains("int"))
		{
			if (v is long) return v;
			if (v is double dd) return (long)dd;
			return long.TryParse(s.Trim(), NumberStyles.Integer, Inv, out var i) ? i : null;
		}
		if (type.Contains("date") || type.Contains("time")) return Date(v) is DateTime dt ? Dates.Format(dt) : null;
		// Decimal, numeric and money results come back as double, not as SQL Server's exact
		// decimal.
		if (type.Contains("dec") || type.Contains("num") || type.Contains("money") || type.Contains("float") || type.Contains("real"))
			return v is long or double ? Convert.ToDouble(v, Inv) : double.TryParse(s.Trim(), NumberStyles.Float, Inv, out var x) ? x : null;
		return v;
	}
}
