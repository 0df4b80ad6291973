using System.Data.Common;
using System.Data.Entity.Infrastructure.Interception;
using System.Linq;
using System.Text.RegularExpressions;

namespace Tracker.Data.EFDAL
{
	/// <summary>
	/// MySql.Data.Entity 6.9.5 writes string.Contains/StartsWith/EndsWith on a variable as LIKE '%p__linq__0%', the
	/// parameter's name as text, so such searches find nothing. This puts the parameter itself back:
	/// LIKE CONCAT('%', @p__linq__0, '%').
	/// </summary>
	internal class MySqlLikeInterceptor : DbCommandInterceptor
	{
		private static readonly Regex LikeParameterName = new Regex(@"LIKE\s+'(%?)(p__linq__\d+)(%?)'");

		public override void ReaderExecuting(DbCommand command, DbCommandInterceptionContext<DbDataReader> interceptionContext)
		{
			Rewrite(command);
		}

		public override void ScalarExecuting(DbCommand command, DbCommandInterceptionContext<object> interceptionContext)
		{
			Rewrite(command);
		}

		public override void NonQueryExecuting(DbCommand command, DbCommandInterceptionContext<int> interceptionContext)
		{
			Rewrite(command);
		}

		private static void Rewrite(DbCommand command)
		{
			var names = command.Parameters.Cast<DbParameter>().Select(p => p.ParameterName.TrimStart('@', '?')).ToList();
			command.CommandText = LikeParameterName.Replace(command.CommandText, m => names.Contains(m.Groups[2].Value)
				? "LIKE CONCAT('" + m.Groups[1].Value + "', @" + m.Groups[2].Value + ", '" + m.Groups[3].Value + "')"
				: m.Value);
		}
	}
}
