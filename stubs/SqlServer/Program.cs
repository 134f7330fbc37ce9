// Stand-in for Microsoft SQL Server (not available here): listens for TDS clients on 127.0.0.1 and hands
// each connection to a Session. Settings: SqlServer.json beside the program ({"Port": 14330, "DataDir": "data",
// optional "SchemaDir"}); command line --port N --data DIR --schema DIR overrides them.
using System.Net;
using System.Net.Sockets;
using System.Text.Json;

namespace SqlServer;

static class Program
{
	static int Main(string[] args)
	{
		int port = 14330;
		string dataDir = "data", schemaDir = null;
		string settings = Path.Combine(AppContext.BaseDirectory, "SqlServer.json");
		if (File.Exists(settings))
		{
			using var doc = JsonDocument.Parse(File.ReadAllText(settings));
			if (doc.RootElement.TryGetProperty("Port", out var p)) port = p.GetInt32();
			if (doc.RootElement.TryGetProperty("DataDir", out var d)) dataDir = d.GetString();
			if (doc.RootElement.TryGetProperty("SchemaDir", out var s)) schemaDir = s.GetString();
			if (!Path.IsPathRooted(dataDir)) dataDir = Path.Combine(AppContext.BaseDirectory, dataDir);
			if (schemaDir != null && !Path.IsPathRooted(schemaDir)) schemaDir = Path.Combine(AppContext.BaseDirectory, schemaDir);
		}
		for (int i = 0; i + 1 < args.Length; i += 2)
		{
			switch (args[i])
			{
				case "--port": port = int.Parse(args[i + 1]); break;
				case "--data": dataDir = Path.GetFullPath(args[i + 1]); break;
				case "--schema": schemaDir = Path.GetFullPath(args[i + 1]); break;
				default: Console.Error.WriteLine("unknown option " + args[i]); return 2;
			}
		}
		Directory.CreateDirectory(dataDir);
		Database.DataDir = dataDir;
		Database.SchemaDir = schemaDir;

		var listener = new TcpListener(IPAddress.Loopback, port);
		listener.Start();
		Console.WriteLine("listening on 127.0.0.1:" + ((IPEndPoint)listener.LocalEndpoint).Port);
		Console.Out.Flush();
		int next = 50;
		while (true)
		{
			var client = listener.AcceptTcpClient();
			client.NoDelay = true;
			var session = new Session(client, Interlocked.Increment(ref next));
			new Thread(session.Run) { IsBackground = true }.Start();
		}
	}
}
