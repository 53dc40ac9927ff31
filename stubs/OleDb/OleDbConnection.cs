// Stand-in for System.Data.OleDb.OleDbConnection (Jet / SQL Server Compact OLE DB): opens the Data Source file as SQLite.
using System;
using System.Data.Common;
using System.IO;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    public class OleDbConnection
    {
        private const string DataDirectory = "|DataDirectory|";
        private readonly SqliteConnection sqlite = new SqliteConnection();
        private string connectionString;

        public string ConnectionString
        {
            get { return connectionString; }
            set
            {
                connectionString = value;
                // Only Data Source is read here; the Provider keyword is ignored, unlike
                // OleDbConnection, which throws when no Provider is given.
                var builder = new DbConnectionStringBuilder { ConnectionString = value };
                string file = (string)builder["Data Source"];
                if (file.StartsWith(DataDirectory, StringComparison.OrdinalIgnoreCase))
                {
                    string root = AppDomain.CurrentDomain.GetData("DataDirectory") as string;
                    if (string.IsNullOrEmpty(root)) root = AppDomain.CurrentDomain.BaseDirectory;
                    file = Path.Combine(root, file.Substring(DataDirectory.Length).TrimStart('\\'));
                }
                file = file.Replace('\\', Path.DirectorySeparatorChar);
                sqlite.ConnectionString = new SqliteConnectionStringBuilder { DataSource = file, FailIfMissing = true }.ConnectionString;
            }
        }

        public void Open()
        {
            sqlite.Open();
        }

        public void Close()
        {
            sqlite.Close();
        }

        // Jet's "DELETE * FROM" is SQLite's "DELETE FROM"; "?" markers are SQLite's too.
        internal SqliteCommand Command(string sql)
        {
            return new SqliteCommand(Regex.Replace(sql, @"^\s*DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase), sqlite);
        }
    }
}
