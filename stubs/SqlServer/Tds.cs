// Stand-in for Microsoft SQL Server (not available here): TDS 7.4 packet framing, token encoding and
// decoding of the values a SqlClient sends (RPC parameters) and receives (result columns).
using System.Buffers.Binary;
using System.Globalization;
using System.Numerics;
using System.Text;

namespace SqlServer;

/// <summary>Reads and writes whole TDS messages on a socket, split into packets.</summary>
sealed class TdsStream(Stream stream)
{
	public int PacketSize = 4096;

	public byte[] Read(out byte type, out byte status)
	{
		type = status = 0;
		var body = new MemoryStream();
		bool first = true;
		while (true)
		{
			var head = ReadExact(8);
			if (head == null) return null;
			if (first) { type = head[0]; status = head[1]; first = false; }
			var part = ReadExact(((head[2] << 8) | head[3]) - 8);
			if (part == null) return null;
			body.Write(part);
			if ((head[1] & 0x01) != 0) return body.ToArray();
		}
	}

	byte[] ReadExact(int n)
	{
		var b = new byte[n];
		for (int got = 0; got < n;)
		{
			int r = stream.Read(b, got, n - got);
			if (r <= 0) return null;
			got += r;
		}
		return b;
	}

	public void Write(byte type, byte[] data)
	{
		int max = PacketSize - 8, off = 0;
		byte id = 1;
		do
		{
			int n = Math.Min(max, data.Length - off);
			bool last = off + n >= data.Length;
			// The two bytes after the length always go out as zero in this stub, while SQL Server
			// puts the session's id in them on each packet it sends.
			var head = new byte[] { type, (byte)(last ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), 0, 0, id++, 0 };
			stream.Write(head);
			stream.Write(data, off, n);
			off += n;
		} while (off < data.Length);
		stream.Flush();
	}
}

/// <summary>Little-endian reader over one message.</summary>
sealed class TdsReader(byte[] b, int pos = 0)
{
	public int Pos = pos;
	public bool End => Pos >= b.Length;
	public int U8() => b[Pos++];
	public int U16() { int v = BinaryPrimitives.ReadUInt16LittleEndian(b.AsSpan(Pos)); Pos += 2; return v; }
	public int I32() { int v = BinaryPrimitives.ReadInt32LittleEndian(b.AsSpan(Pos)); Pos += 4; return v; }
	public uint U32() { uint v = BinaryPrimitives.ReadUInt32LittleEndian(b.AsSpan(Pos)); Pos += 4; return v; }
	public ulong U64() { ulong v = BinaryPrimitives.ReadUInt64LittleEndian(b.AsSpan(Pos)); Pos += 8; return v; }
	public byte[] Bytes(int n) { var r = b.AsSpan(Pos, n).ToArray(); Pos += n; return r; }
	public string Ucs2(int chars) => Encoding.Unicode.GetString(Bytes(chars * 2));
	public string BVarChar() => Ucs2(U8());
	public string UsVarChar() => Ucs2(U16());

	/// <summary>Skips ALL_HEADERS at the start of a batch, RPC or transaction request.</summary>
	public void SkipAllHeaders() => Pos += (int)BinaryPrimitives.ReadUInt32LittleEndian(b.AsSpan(Pos));

	byte[] Plp()
	{
		ulong total = U64();
		if (total == ulong.MaxValue) return null;
		var ms = new MemoryStream();
		for (uint n = U32(); n != 0; n = U32()) ms.Write(Bytes((int)n));
		return ms.ToArray();
	}

	/// <summary>Reads TYPE_INFO and the value of one RPC parameter, giving a value SQLite can bind.</summary>
	public object Value()
	{
		int type = U8();
		switch (type)
		{
			case 0x30: return (long)U8();                           // tinyint
			case 0x34: return (long)(short)U16();                   // smallint
			case 0x38: return (long)I32();                          // int
			case 0x7F: return (long)U64();                          // bigint
			case 0x32: return (long)U8();                           // bit
			case 0x3E: return BitConverter.Int64BitsToDouble((long)U64());
			case 0x3B: return (double)BitConverter.Int32BitsToSingle(I32());
			case 0x3D: return Dates.Format(Dates.FromTds(I32(), U32()));
			case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
			{
				U8();
				int len = U8();
				if (len == 0) return null;
				var v = Bytes(len);
				if (type == 0x26) return len switch { 1 => (long)v[0], 2 => (long)BitConverter.ToInt16(v), 4 => (long)BitConverter.ToInt32(v), _ => BitConverter.ToInt64(v) };
				if (type == 0x68) return (long)(v[0] != 0 ? 1 : 0);
				if (type == 0x6D) return len == 4 ? (double)BitConverter.ToSingle(v) : BitConverter.ToDouble(v);
				// A money or smallmoney parameter becomes a double here, the scaled integer
				// divided by 10000, while SQL Server keeps money as an exact value with four
				// decimal places, so large amounts can lose cents.
				if (type == 0x6E) return (len == 4 ? BitConverter.ToInt32(v) : ((long)BitConverter.ToInt32(v) << 32) | BitConverter.ToUInt32(v, 4)) / 10000.0;
				if (type == 0x24) return new Guid(v).ToString().ToUpperInvariant();
				return Dates.Format(len == 4
					? new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(v)).AddMinutes(BitConverter.ToUInt16(v, 2))
					: Dates.FromTds(BitConverter.ToInt32(v), BitConverter.ToUInt32(v, 4)));
			}
			case 0x6A: case 0x6C:
			{
				U8(); U8(); int scale = U8();
				int len = U8();
				if (len == 0) return null;
				int sign = U8();
				var mag = new BigInteger(Bytes(len - 1), isUnsigned: true);
				decimal d = (decimal)mag / (decimal)Math.Pow(10, scale);
				// A decimal or numeric parameter is handed on as a double, while SQL Server keeps
				// it exact to up to 38 digits, so wide values lose their low digits.
				return (double)(sign == 1 ? d : -d);
			}
			case 0x28: case 0x29: case 0x2A: case 0x2B:
			{
				int scale = type == 0x28 ? 0 : U8();
				int len = U8();
				if (len == 0) return null;
				var v = Bytes(len);
				int tlen = type == 0x28 ? 0 : (scale <= 2 ? 3 : scale <= 4 ? 4 : 5);
				long units = 0;
				for (int i = tlen - 1; i >= 0; i--) units = (units << 8) | v[i];
				var time = TimeSpan.FromTicks(units * (long)Math.Pow(10, 7 - scale));
				// A time parameter keeps only whole seconds in this stub, while SQL Server's time
				// keeps fractions down to 100 nanoseconds.
				if (type == 0x29) return time.ToString(@"hh\:mm\:ss");
				int days = v[tlen] | (v[tlen + 1] << 8) | (v[tlen + 2] << 16);
				var dt = new DateTime(1, 1, 1).AddDays(days).Add(time);
				// For datetimeoffset the offset in minutes is added to the UTC time and then
				// dropped, so what is stored is local time with no offset, while SQL Server keeps
				// the offset with the value.
				if (type == 0x2B) dt = dt.AddMinutes(BitConverter.ToInt16(v, tlen + 3));
				return Dates.Format(dt);
			}
			case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:
			{
				int max = U16();
				bool text = type is 0xE7 or 0xEF or 0xA7 or 0xAF;
				if (text) Bytes(5);
				byte[] v;
				if (max == 0xFFFF) v = Plp();
				else { int len = U16(); v = len == 0xFFFF ? null : Bytes(len); }
				if (v == null) return null;
				if (!text) return v;
				return type is 0xE7 or 0xEF ? Encoding.Unicode.GetString(v) : Encoding.Latin1.GetString(v);
			}
			case 0x23: case 0x63: case 0x22:
			{
				I32();
				if (type != 0x22) Bytes(5);
				int len = I32();
				if (len == -1) return null;
				var v = Bytes(len);
				return type == 0x22 ? v : type == 0x63 ? Encoding.Unicode.GetString(v) : Encoding.Latin1.GetString(v);
			}
			default: throw new NotSupportedException($"parameter type 0x{type:X2}");
		}
	}
}

/// <summary>Little-endian token writer for one response message.</summary>
sealed class TdsWriter
{
	public readonly MemoryStream M = new();
	readonly List<long> dones = [];
	public static readonly byte[] Collation = [0x09, 0x04, 0xD0, 0x00, 0x34];

	public void U8(int v) => M.WriteByte((byte)v);
	public void U16(int v) { U8(v); U8(v >> 8); }
	public void U32(uint v) { Span<byte> s = stackalloc byte[4]; BinaryPrimitives.WriteUInt32LittleEndian(s, v); M.Write(s); }
	public void I32(int v) => U32((uint)v);
	public void U64(ulong v) { Span<byte> s = stackalloc byte[8]; BinaryPrimitives.WriteUInt64LittleEndian(s, v); M.Write(s); }
	public void Bytes(byte[] b) => M.Write(b);
	public void Ucs2(string s) => Bytes(Encoding.Unicode.GetBytes(s));
	public void BVarChar(string s) { U8(s.Length); Ucs2(s); }
	public void UsVarChar(string s) { U16(s.Length); Ucs2(s); }

	/// <summary>Writes a token with a u16 length prefix filled in after <paramref name="body"/>.</summary>
	void Sized(int token, Action body)
	{
		U8(token);
		long at = M.Position;
		U16(0);
		body();
		long end = M.Position;
		M.Position = at; U16((int)(end - at - 2)); M.Position = end;
	}

	public void EnvChange(int type, string now, string old) => Sized(0xE3, () => { U8(type); BVarChar(now); BVarChar(old); });
	public void EnvChange(int type, byte[] now, byte[] old) =>
		Sized(0xE3, () => { U8(type); U8(now.Length); Bytes(now); U8(old.Length); Bytes(old); });

	public void Message(bool error, int number, int cls, string text) => Sized(error ? 0xAA : 0xAB, () =>
	{
		I32(number); U8(1); U8(cls);
		UsVarChar(text.Length > 4000 ? text[..4000] : text);
		BVarChar("SQLSTANDIN"); BVarChar(""); I32(1);
	});

	public void LoginAck() => Sized(0xAD, () =>
	{
		U8(1); Bytes([0x74, 0x00, 0x00, 0x04]); BVarChar("Microsoft SQL Server"); Bytes([15, 0, 0x07, 0xD0]);
	});

	public const int More = 0x01, Error = 0x02, Count = 0x10, Attn = 0x20;

	/// <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF); the MORE bits are set by <see cref="Finish"/>.</summary>
	public void Done(int token, int status, int curcmd, long rows)
	{
		U8(token);
		dones.Add(M.Position);
		U16(status); U16(curcmd); U64((ulong)Math.Max(rows, 0));
	}

	public int DoneCount => dones.Count;

	public void ReturnStatus(int v) { U8(0x79); I32(v); }

	/// <summary>Marks every DONE but the last one as followed by more.</summary>
	public byte[] Finish()
	{
		var b = M.ToArray();
		for (int i = 0; i < dones.Count - 1; i++) b[dones[i]] |= More;
		return b;
	}

	public void ColMetadata(List<Column> cols)
	{
		U8(0x81); U16(cols.Count);
		foreach (var c in cols)
		{
			U32(0);
			U16((c.Nullable ? 0x01 : 0) | (c.Identity ? 0x10 : c.BaseName != null ? 0x08 : 0));
			if (Fixed(c)) { U8(c.Type switch { ColType.Bit => 0x32, ColType.Float => 0x3E, ColType.DateTime => 0x3D, _ => c.Size switch { 1 => 0x30, 2 => 0x34, 4 => 0x38, _ => 0x7F } }); BVarChar(c.Name.Length > 128 ? c.Name[..128] : c.Name); continue; }
			switch (c.Type)
			{
				case ColType.Int: U8(0x26); U8(c.Size); break;
				case ColType.Bit: U8(0x68); U8(1); break;
				case ColType.Float: U8(0x6D); U8(8); break;
				case ColType.Decimal: U8(0x6A); U8(17); U8(c.Precision); U8(c.Scale); break;
				case ColType.DateTime: U8(0x6F); U8(8); break;
				case ColType.Text: U8(0xE7); U16(c.Size < 0 ? 0xFFFF : c.Size * 2); Bytes(Collation); break;
				case ColType.Binary: U8(0xA5); U16(c.Size < 0 ? 0xFFFF : c.Size); break;
			}
			BVarChar(c.Name.Length > 128 ? c.Name[..128] : c.Name);
		}
	}

	/// <summary>A NOT NULL int, bit, float or datetime goes as its fixed-length type (no length byte), as
	/// SQL Server sends it; SqlClient reads those columns without one.</summary>
	static bool Fixed(Column c) => !c.Nullable && c.Type is ColType.Int or ColType.Bit or ColType.Float or ColType.DateTime;

	/// <summary>TABNAME and COLINFO: the base tables and key columns SqlCommandBuilder needs (browse mode).</summary>
	public void BrowseInfo(List<Column> cols)
	{
		var tables = cols.Where(c => c.BaseTable != null).Select(c => c.BaseTable).Distinct(StringComparer.OrdinalIgnoreCase).ToList();
		Sized(0xA4, () => { foreach (var t in tables) { U8(1); UsVarChar(t); } });
		Sized(0xA5, () =>
		{
			for (int i = 0; i < cols.Count; i++)
			{
				var c = cols[i];
				int table = c.BaseTable == null ? 0 : tables.FindIndex(t => t.Equals(c.BaseTable, StringComparison.OrdinalIgnoreCase)) + 1;
				bool renamed = c.BaseName != null && !c.BaseName.Equals(c.Name, StringComparison.OrdinalIgnoreCase);
				U8(i + 1); U8(table); U8((table == 0 ? 0x04 : 0) | (c.Key ? 0x08 : 0) | (renamed ? 0x20 : 0));
				if (renamed) BVarChar(c.BaseName);
			}
		});
	}

	public void Row(List<Column> cols, object[] row)
	{
		U8(0xD1);
		for (int i = 0; i < cols.Count; i++) Value(cols[i], row[i]);
	}

	void Value(Column c, object v)
	{
		bool plp = c.Size < 0 && c.Type is ColType.Text or ColType.Binary;
		if (v == null)
		{
			if (plp) U64(ulong.MaxValue);
			else if (c.Type is ColType.Text or ColType.Binary) U16(0xFFFF);
			else U8(0);
			return;
		}
		bool prefix = !Fixed(c);
		switch (c.Type)
		{
			case ColType.Int:
				if (prefix) U8(c.Size);
				long l = (long)v;
				for (int i = 0; i < c.Size; i++) U8((int)(l >> (8 * i)));
				break;
			case ColType.Bit: if (prefix) U8(1); U8((bool)v ? 1 : 0); break;
			case ColType.Float: if (prefix) U8(8); U64((ulong)BitConverter.DoubleToInt64Bits((double)v)); break;
			case ColType.Decimal:
			{
				var d = (decimal)v;
				var n = new BigInteger(Math.Round(d * (decimal)Math.Pow(10, c.Scale)));
				var mag = BigInteger.Abs(n).ToByteArray(isUnsigned: true);
				U8(17); U8(n.Sign < 0 ? 0 : 1);
				for (int i = 0; i < 16; i++) U8(i < mag.Length ? mag[i] : 0);
				break;
			}
			case ColType.DateTime:
			{
				var (days, ticks) = Dates.ToTds((DateTime)v);
				if (prefix) U8(8);
				I32(days); U32(ticks);
				break;
			}
			default:
			{
				var b = v as byte[] ?? Encoding.Unicode.GetBytes((string)v);
				if (!plp) { U16(b.Length); Bytes(b); break; }
				U64((ulong)b.Length);
				if (b.Length > 0) { U32((uint)b.Length); Bytes(b); }
				U32(0);
				break;
			}
		}
	}
}

/// <summary>SQL Server datetime on the wire and as stored text ('yyyy/MM/dd HH:mm:ss').</summary>
static class Dates
{
	static readonly DateTime Base = new(1900, 1, 1);
	static readonly string[] Formats =
	[
		"yyyy/MM/dd HH:mm:ss.FFFFFFF", "yyyy/MM/dd HH:mm:ss", "yyyy/MM/dd HH:mm", "yyyy/MM/dd",
		"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd'T'HH:mm:ss.FFFFFFF", "yyyy-MM-dd'T'HH:mm:ss",
		"yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyyMMdd", "yyyy/M/d H:mm:ss", "yyyy/M/d H:mm", "yyyy/M/d",
	];

	public static DateTime FromTds(int days, uint ticks) => Base.AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0));

	public static (int, uint) ToTds(DateTime d)
	{
		int days = (int)(d.Date - Base).TotalDays;
		return (days, (uint)Math.Round((d - d.Date).TotalMilliseconds * 0.3));
	}

	public static string Format(DateTime d) =>
		d.ToString(d.Millisecond != 0 ? "yyyy/MM/dd HH:mm:ss.fff" : "yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture);

	public static bool TryParse(object v, out DateTime d)
	{
		d = default;
		if (v is not string s) return false;
		s = s.Trim();
		return DateTime.TryParseExact(s, Formats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, out d)
			|| DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, out d);
	}
}
