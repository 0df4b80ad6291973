using System;
using System.Linq.Expressions;
using nHydrate.EFCore.DataAccess;

namespace Tracker.Data.EFDAL
{
	/// <summary>
	/// Bulk update of one column of table TQuery on the rows a filter matches, run straight on the database through
	/// LINQ to SQL (SQL Server SQL, like the entities' DeleteData). TEntity is the entity the table belongs to.
	/// </summary>
	internal static class BusinessObjectQuery<TEntity, TQuery, TValue> where TQuery : class
	{
		public static int UpdateData(Expression<Func<TQuery, TValue>> select, Expression<Func<TQuery, bool>> where, TValue newValue, string tableName, Func<string, string> getDatabaseFieldName, bool hasModifyAudit)
		{
			return UpdateData(select, where, newValue, tableName, getDatabaseFieldName, hasModifyAudit, DataEntities.GetConnectionString());
		}

		/// <summary>
		/// Sets the selected column to newValue (and, with hasModifyAudit, ModifiedDate to now) and returns the number
		/// of rows changed.
		/// </summary>
		public static int UpdateData(Expression<Func<TQuery, TValue>> select, Expression<Func<TQuery, bool>> where, TValue newValue, string tableName, Func<string, string> getDatabaseFieldName, bool hasModifyAudit, string connectionString)
		{
			var member = select.Body as MemberExpression;
			if (member == null) throw new Exception("Invalid selector");
			var fieldName = getDatabaseFieldName(member.Member.Name);
			if (string.IsNullOrEmpty(fieldName)) throw new Exception("The field '" + member.Member.Name + "' is not in the table '" + tableName + "'.");

			var context = new System.Data.Linq.DataContext(DBHelper.GetConnection(Util.StripEFCS2Normal(connectionString)));
			var command = BusinessEntityQuery.GetCommand(context, context.GetTable<TQuery>(), where);
			command.CommandTimeout = 30;
			var parser = LinqSQLParser.Create(command.CommandText, LinqSQLParser.ObjectTypeConstants.Table);

			var sql = "UPDATE [t0] SET [t0].[" + fieldName + "] = @newValue";
			AddParameter(command, "@newValue", newValue);
			if (hasModifyAudit)
			{
				sql += ", [t0].[ModifiedDate] = @modifiedDate";
				AddParameter(command, "@modifiedDate", DateTime.Now);
			}
			sql += "\r\n" + parser.GetFromClause(new QueryOptimizer()) + "\r\n" + parser.GetWhereClause() + "\r\n;select @@rowcount";
			command.CommandText = sql;

			context.Connection.Open();
			try
			{
				return (int)command.ExecuteScalar();
			}
			finally
			{
				context.Connection.Close();
			}
		}

		private static void AddParameter(System.Data.Common.DbCommand command, string name, object value)
		{
			var parameter = command.CreateParameter();
			parameter.ParameterName = name;
			parameter.Value = value ?? DBNull.Value;
			command.Parameters.Add(parameter);
		}
	}
}
