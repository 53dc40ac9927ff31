// Stand-in for System.Data.OleDb.OleDbDataAdapter: fills a DataSet from the connection's SQLite file.
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    public class OleDbDataAdapter
    {
        private readonly string selectCommandText;
        private readonly OleDbConnection selectConnection;

        public OleDbDataAdapter(string selectCommandText, OleDbConnection selectConnection)
        {
            this.selectCommandText = selectCommandText;
            this.selectConnection = selectConnection;
        }

        public int Fill(DataSet dataSet, string srcTable)
        {
            // The text runs as SQLite SQL, not as Jet SQL as in OleDb.
            using (SqliteCommand command = selectConnection.Command(selectCommandText))
            {
                return new SqliteDataAdapter(command).Fill(dataSet, srcTable);
            }
        }
    }
}
