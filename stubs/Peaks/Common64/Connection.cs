// Stand-in for the maker's Peaks.Common64 library: the connection string source
// (Peaks.Common64.Connection). The server comes from a setting, never from this code:
// the environment variable SQLSERVER when set, else appSettings key "SqlServer" of the running
// program's .exe.config (e.g. "Data Source=127.0.0.1,14330;User ID=clinic;Password=clinic").
// The database name is added as Initial Catalog. The key argument is accepted and not needed here.
using System;
using System.Configuration;

namespace Peaks.Common64
{
    public static class Connection
    {
        public const string SettingName = "SqlServer";
        public const string EnvironmentName = "SQLSERVER";

        /// <summary>VB callers: Connection.GetConnectionString(name, key).</summary>
        public static string GetConnectionString(string databaseName, string key)
        {
            string server = Environment.GetEnvironmentVariable(EnvironmentName);
            if (string.IsNullOrEmpty(server))
            {
                server = ConfigurationManager.AppSettings[SettingName] ?? "";
            }
            server = server.Trim().TrimEnd(';');
            return (server.Length == 0 ? "" : server + ";") + "Initial Catalog=" + databaseName;
        }

        /// <summary>C# callers see the parameterized property as get_GetConnectionString(name, key).</summary>
        public static string get_GetConnectionString(string databaseName, string key)
        {
            return GetConnectionString(databaseName, key);
        }
    }
}
