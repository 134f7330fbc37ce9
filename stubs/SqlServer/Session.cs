// Stand-in for Microsoft SQL Server (not available here): one client connection. Answers PRELOGIN, LOGIN7,
// SQL batches, RPC (sp_executesql and procedures by name), transaction-manager requests, the
// reset-connection bit and ATTENTION, running every statement on the session's SQLite database.
using System.Net.Sockets;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServer;

sealed class TsqlException(int number, string message) : Exception(message)
{
	public readonly int Number = number;
}

sealed class Session(TcpClient client, int id)
{
	static readonly bool Trace = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") == "1";
	readonly TdsStream io = new(client.GetStream());
	Database db, txDb;
	string loginDb;
	bool fmtOnly, browse, noCount, lastIf;
	int tranCount;
	ulong txId, txSeq;

	public void Run()
	{
		try
		{
			while (true)
			{
				var msg = io.Read(out byte type, out byte status);
				if (msg == null) break;
				if (Trace) Console.Error.WriteLine($"[{id}] request 0x{type:X2} status 0x{status:X2} {msg.Length} bytes");
				if ((status & 0x08) != 0) Reset(true);
				else if ((status & 0x10) != 0) Reset(false);
				var w = new TdsWriter();
				int packetSize = 0;
				switch (type)
				{
					case 0x12: PreLogin(w); break;
					case 0x10: packetSize = Login(msg, w); break;
					case 0x01: Batch(msg, w); break;
					case 0x03: Rpc(msg, w); break;
					case 0x0E: TransactionRequest(msg, w); break;
					case 0x06: w.Done(0xFD, TdsWriter.Attn, 0, 0); break;
					default:
						// Bulk load (type 0x07) and any other type not listed above get this
						// error, while SQL Server accepts bulk load requests.
						w.Message(true, 40000, 16, $"Unsupported request type 0x{type:X2}.");
						w.Done(0xFD, TdsWriter.Error, 0, 0);
						break;
				}
				io.Write(0x04, type == 0x12 ? w.M.ToArray() : w.Finish());
				if (packetSize > 0) io.PacketSize = packetSize;
			}
		}
		catch (Exception e) when (e is IOException or SocketException or ObjectDisposedException) { }	// client gone
		catch (Exception e) { Console.Error.WriteLine($"session {id}: {e}"); }
		finally
		{
			if (tranCount > 0) Rollback(null);
			client.Close();
		}
	}

	/// <summary>A pooled connection is being reused: roll back and return to the state after login.</summary>
	void Reset(bool transaction)
	{
		if (transaction && tranCount > 0) Rollback(null);
		if (loginDb != null) db = Database.Open(loginDb);
		fmtOnly = browse = noCount = false;
	}

	void PreLogin(TdsWriter w)
	{
		// VERSION 15.0.2000, ENCRYPTION NOT_SUP, INSTOPT, THREADID (empty), MARS off.
		byte[] head = [0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, 0xFF];
		w.Bytes(head);
		w.Bytes([15, 0, 0x07, 0xD0, 0, 0, 2, 0, 0]);
	}

	int Login(byte[] msg, TdsWriter w)
	{
		// Any user name and password are accepted without a check, whereas SQL Server refuses a
		// failed login with error 18456.
		var r = new TdsReader(msg);
		int packetSize = Math.Clamp(BitConverter.ToInt32(msg, 8), 512, 32767);
		r.Pos = 68;
		int at = r.U16(), len = r.U16();
		loginDb = len > 0 ? Encoding.Unicode.GetString(msg, at, len * 2) : "master";
		db = Database.Open(loginDb);
		w.EnvChange(1, loginDb, "master");
		w.Message(false, 5701, 0, $"Changed database context to '{loginDb}'.");
		w.EnvChange(7, TdsWriter.Collation, []);
		w.EnvChange(2, "us_english", "");
		w.Message(false, 5703, 0, "Changed language setting to us_english.");
		w.LoginAck();
		w.EnvChange(4, packetSize.ToString(), "4096");
		w.Done(0xFD, 0, 0, 0);
		return packetSize;
	}

	void Batch(byte[] msg, TdsWriter w)
	{
		var r = new TdsReader(msg);
		r.SkipAllHeaders();
		RunBatch(Encoding.Unicode.GetString(msg, r.Pos, msg.Length - r.Pos), new(), w, 0xFD);
		if (w.DoneCount == 0) w.Done(0xFD, 0, 0, 0);
	}

	void Rpc(byte[] msg, TdsWriter w)
	{
		var r = new TdsReader(msg);
		r.SkipAllHeaders();
		int nameLen = r.U16();
		string proc = nameLen == 0xFFFF ? (r.U16() == 10 ? "sp_executesql" : "") : r.Ucs2(nameLen);
		r.U16();
		var args = new List<(string Name, object Value)>();
		while (!r.End)
		{
			string name = r.BVarChar().ToLowerInvariant();
			r.U8();
			args.Add((name, r.Value()));
		}
		// SET options made inside sp_executesql or a procedure end with it, as in SQL Server (SqlClient puts
		// SET FMTONLY ON in front of the statement for schema queries and never turns it off).
		var options = (fmtOnly, browse, noCount);
		bool ok;
		if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
			ok = RunBatch((string)args[0].Value, args.Skip(2).ToDictionary(a => a.Name, a => a.Value), w, 0xFF);
		else
			ok = Guard(w, 0xFF, proc, () => RunProc(proc, args, w, 0xFF));
		(fmtOnly, browse, noCount) = options;
		if (ok) w.ReturnStatus(0);
		w.Done(0xFE, ok ? 0 : TdsWriter.Error, 0, 0);
	}

	void TransactionRequest(byte[] msg, TdsWriter w)
	{
		var r = new TdsReader(msg);
		r.SkipAllHeaders();
		int request = r.U16();
		if (Guard(w, 0xFD, "transaction request", () =>
		{
			switch (request)
			{
				case 5: Begin(w); break;
				case 7: Commit(w); break;
				case 8: Rollback(w); break;
				default: throw new TsqlException(40000, $"Unsupported transaction request {request}.");
			}
		})) w.Done(0xFD, 0, 0, 0);
	}

	/// <summary>Runs <paramref name="action"/>; an error becomes an ERROR token and a DONE with the error bit.</summary>
	bool Guard(TdsWriter w, int done, string what, Action action)
	{
		try
		{
			action();
			return true;
		}
		catch (TsqlException t) when (t.Number == 0) { return false; }
		catch (Exception e)
		{
			int number = e switch
			{
				TsqlException t => t.Number,
				NotSupportedException => 102,
				SqliteException when e.Message.Contains("no such table") => 208,
				SqliteException when e.Message.Contains("no such column") => 207,
				SqliteException when e.Message.Contains("UNIQUE constraint") => 2627,
				SqliteException when e.Message.Contains("NOT NULL constraint") => 515,
				SqliteException when e.Message.Contains("already exists") => 2714,
				SqliteException when e.Message.Contains("syntax error") => 102,
				_ => 50000,
			};
			// The number follows SQL Server's, but the text keeps SQLite's own wording, so it will
			// not match SQL Server's messages.
			string text = e is SqliteException ? System.Text.RegularExpressions.Regex.Replace(e.Message, @"^SQLite Error \d+: '(.*)'\.$", "$1", System.Text.RegularExpressions.RegexOptions.Singleline) : e.Message;
			Console.Error.WriteLine($"[{db?.Name}] error {number}: {text}\n  in: {what}");
			w.Message(true, number, 16, text);
			w.Done(done, TdsWriter.Error, 0, 0);
			return false;
		}
	}

	/// <summary>Runs a T-SQL batch statement by statement; stops at the first error (written as ERROR).</summary>
	bool RunBatch(string text, Dictionary<string, object> prms, TdsWriter w, int done)
	{
		bool skip = false;
		foreach (var tokens in SqlRewriter.Split(text))
		{
			if (skip) { skip = false; continue; }
			if (Trace) Console.Error.WriteLine($"[{id}] {SqlRewriter.Text(tokens)}");
			// The first failing statement ends the whole batch, while SQL Server ends only the
			// statement for many errors, such as a key violation (2627), and goes on with the next
			// one.
			if (!Guard(w, done, SqlRewriter.Text(tokens), () => skip = Execute(SqlRewriter.Rewrite(tokens, prms), prms, w, done)))
				return false;
		}
		return true;
	}

	/// <summary>Executes one statement; returns true when the next statement is to be skipped (IF/ELSE).</summary>
	bool Execute(Stmt st, Dictionary<string, object> prms, TdsWriter w, int done)
	{
		switch (st.Kind)
		{
			case "set":
				bool on = st.Arg2 == "ON";
				if (st.Arg == "FMTONLY") fmtOnly = on;
				else if (st.Arg == "NO_BROWSETABLE") browse = on;
				else if (st.Arg == "NOCOUNT") noCount = on;
				return false;
			case "begin": Begin(w); w.Done(done, 0, 0, 0); return false;
			case "commit": Commit(w); w.Done(done, 0, 0, 0); return false;
			case "rollback": Rollback(w); w.Done(done, 0, 0, 0); return false;
			case "use":
				var old = db;
				db = Database.Open(st.Arg);
				w.EnvChange(1, st.Arg, old.Name);
				w.Message(false, 5701, 0, $"Changed database context to '{st.Arg}'.");
				w.Done(done, 0, 0, 0);
				return false;
			case "raise":
				// RAISERROR above severity 10 stops the batch here through Guard; in SQL Server
				// severities 11 to 18 report the error and let the batch go on.
				if (st.Severity > 10) throw new TsqlException(50000, st.Arg);
				w.Message(false, 50000, st.Severity, st.Arg);
				w.Done(done, 0, 0, 0);
				return false;
			case "if":
				// The IF decides only the one statement that follows it; SQL Server applies it to
				// a whole BEGIN … END block, but here the BEGIN alone is the statement that gets
				// skipped.
				lock (db.Lock) lastIf = Convert.ToInt64(Scalar(st.Sql[0], prms)) != 0;
				return !lastIf;
			case "else": return lastIf;
			case "exec":
				object[] values;
				lock (db.Lock) values = st.Args.Count == 0 ? [] : (object[])Row("SELECT " + string.Join(", ", st.Args.Select(a => a.Expr)), prms);
				RunProc(st.Arg, st.Args.Select((a, i) => (a.Name, values[i])).ToList(), w, done);
				return false;
			case "sql": RunSql(st, prms, w, done); return false;
			default: return false;
		}
	}

	void RunSql(Stmt st, Dictionary<string, object> prms, TdsWriter w, int done)
	{
		bool query = st.Verb is "SELECT" or "WITH";
		if (fmtOnly && !query) return;
		long changed = 0;
		bool result = false;
		lock (db.Lock)
		{
			foreach (var sql in st.Sql)
			{
				using var cmd = Command(sql, prms);
				using var rd = cmd.ExecuteReader();
				if (rd.FieldCount > 0)
				{
					var (cols, rows) = db.ReadResult(rd, fmtOnly);
					w.ColMetadata(cols);
					if (browse) w.BrowseInfo(cols);
					foreach (var row in rows) w.Row(cols, row);
					w.Done(done, noCount ? 0 : TdsWriter.Count, 0xC1, rows.Count);
					result = true;
				}
				else changed += Math.Max(rd.RecordsAffected, 0);
			}
			if (st.Ddl) db.SchemaChanged();
		}
		if (result) return;
		int curcmd = st.Verb switch { "INSERT" => 0xC3, "DELETE" or "TRUNCATE" => 0xC4, "UPDATE" or "MERGE" => 0xC5, _ => 0 };
		w.Done(done, curcmd != 0 && !noCount ? TdsWriter.Count : 0, curcmd, curcmd != 0 ? changed : 0);
	}

	SqliteCommand Command(string sql, Dictionary<string, object> prms)
	{
		var cmd = db.Conn.CreateCommand();
		cmd.CommandText = sql;
		foreach (var p in prms) cmd.Parameters.AddWithValue(p.Key, p.Value ?? DBNull.Value);
		return cmd;
	}

	object Scalar(string sql, Dictionary<string, object> prms) { using var cmd = Command(sql, prms); return cmd.ExecuteScalar(); }

	object[] Row(string sql, Dictionary<string, object> prms)
	{
		using var cmd = Command(sql, prms);
		using var rd = cmd.ExecuteReader();
		if (!rd.Read()) return null;
		var v = new object[rd.FieldCount];
		for (int i = 0; i < v.Length; i++) v[i] = rd.IsDBNull(i) ? null : rd.GetValue(i);
		return v;
	}

	/// <summary>A procedure is a row of the table _procedures(name, params, body): params lists its @names in
	/// order, body is the T-SQL it runs with them.</summary>
	void RunProc(string name, List<(string Name, object Value)> args, TdsWriter w, int done)
	{
		name = name.Split('.')[^1].Trim('[', ']');
		object[] proc;
		lock (db.Lock)
		{
			bool exists = Scalar("SELECT 1 FROM sqlite_master WHERE name = '_procedures'", new()) != null;
			proc = exists ? Row("SELECT params, body FROM _procedures WHERE name = @n COLLATE NOCASE", new() { ["@n"] = name }) : null;
		}
		if (proc?[1] is not string body) throw new TsqlException(2812, $"Could not find stored procedure '{name}'.");
		var names = ((proc[0] as string) ?? "").Split(',', StringSplitOptions.RemoveEmptyEntries | StringSplitOptions.TrimEntries);
		var prms = new Dictionary<string, object>();
		for (int i = 0; i < args.Count; i++)
		{
			string key = string.IsNullOrEmpty(args[i].Name) ? (i < names.Length ? names[i] : "@" + i) : args[i].Name;
			prms[key.ToLowerInvariant()] = args[i].Value;
		}
		foreach (var n in names) prms.TryAdd(n.ToLowerInvariant(), null);
		var options = (fmtOnly, browse, noCount);
		bool ok = RunBatch(body, prms, w, done);
		(fmtOnly, browse, noCount) = options;
		if (!ok) throw new TsqlException(0, null);	// already reported by the failed statement
	}

	void Begin(TdsWriter w)
	{
		if (tranCount++ == 0)
		{
			txDb = db;
			lock (db.Lock) { using var cmd = Command("SAVEPOINT s" + id, new()); cmd.ExecuteNonQuery(); }
			txId = ((ulong)id << 32) | ++txSeq;
		}
		w.EnvChange(8, BitConverter.GetBytes(txId), []);
	}

	void Commit(TdsWriter w)
	{
		if (tranCount == 0) throw new TsqlException(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
		if (--tranCount > 0) return;
		EndTransaction("RELEASE s" + id);
		w.EnvChange(9, [], BitConverter.GetBytes(txId));
	}

	void Rollback(TdsWriter w)
	{
		if (tranCount == 0) throw new TsqlException(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
		tranCount = 0;
		EndTransaction("ROLLBACK TO s" + id, "RELEASE s" + id);
		w?.EnvChange(10, [], BitConverter.GetBytes(txId));
	}

	/// <summary>All sessions of a database share one SQLite connection; a session's transaction is its
	/// savepoint there. A savepoint already ended by another session's commit or rollback is ignored.</summary>
	void EndTransaction(params string[] sqls)
	{
		lock (txDb.Lock)
		{
			foreach (var sql in sqls)
			{
				try { using var cmd = txDb.Conn.CreateCommand(); cmd.CommandText = sql; cmd.ExecuteNonQuery(); }
				catch (SqliteException) { }
			}
		}
	}
}
