using System.Data.SqlClient;

namespace Tracker.Data.EFDAL
{
	internal static class DBHelper
	{
		/// <summary>
		/// The connection the bulk DeleteData/UpdateData statements run on. They are SQL Server SQL built by LINQ to SQL,
		/// so this is a SQL Server connection.
		/// </summary>
		internal static SqlConnection GetConnection(string connectionString)
		{
			return new SqlConnection(connectionString);
		}
	}
}
