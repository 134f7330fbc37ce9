// Test fixture: starts the SQL Server stand-in (stubs/SqlServer) on a free port with a fresh data folder,
// points SQLSERVER at it (read by the Peaks.Common64 stand-in) and stops it when the test class is done.
using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;

namespace EvviZo.Tests
{
	public sealed class SqlServerFixture : IDisposable
	{
		readonly Process server;

		public string Root { get; }
		public string DataDir { get; }
		public int Port { get; }

		public SqlServerFixture()
		{
			var dir = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
			while (dir != null && !File.Exists(Path.Combine(dir.FullName, "VetClinic.slnx"))) dir = dir.Parent;
			Root = dir?.FullName ?? throw new InvalidOperationException("VetClinic.slnx not found");
			string dll = new[] { "Debug", "Release" }
				.Select(c => Path.Combine(Root, "stubs", "SqlServer", "bin", c, "net10.0", "SqlServer.dll"))
				.FirstOrDefault(File.Exists) ?? throw new FileNotFoundException("stubs/SqlServer is not built");
			var probe = new TcpListener(IPAddress.Loopback, 0);
			probe.Start();
			Port = ((IPEndPoint)probe.LocalEndpoint).Port;
			probe.Stop();
			DataDir = Path.Combine(Path.GetTempPath(), "sqlserver-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(DataDir);
			server = Process.Start(new ProcessStartInfo("dotnet",
				$"\"{dll}\" --port {Port} --data \"{DataDir}\" --schema \"{Path.Combine(Root, "db")}\"")
			{ UseShellExecute = false, RedirectStandardOutput = true, CreateNoWindow = true });
			string line;
			while ((line = server.StandardOutput.ReadLine()) != null && !line.StartsWith("listening")) { }
			if (line == null) throw new InvalidOperationException("the SQL Server stand-in did not start");
			Environment.SetEnvironmentVariable("SQLSERVER", $"Data Source=127.0.0.1,{Port};User ID=clinic;Password=clinic");
		}

		public string ConnectionString(string dbName) =>
			$"Data Source=127.0.0.1,{Port};Initial Catalog={dbName};User ID=clinic;Password=clinic";

		public void Dispose()
		{
			SqlConnection.ClearAllPools();
			try { server.Kill(); server.WaitForExit(5000); } catch (InvalidOperationException) { }
			try { Directory.Delete(DataDir, true); } catch (IOException) { }
		}
	}
}
