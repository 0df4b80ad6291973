namespace Tracker.Data.EFDAL
{
	/// <summary>
	/// One table of a FROM clause: the table, its alias, how it is joined and its ON condition.
	/// </summary>
	internal class LinqSQLFromClause
	{
		public LinqSQLFromClause(string schema, string tableName, string alias, string joinType, string linkClause)
		{
			this.Schema = schema;
			this.TableName = tableName;
			this.Alias = alias;
			this.JoinType = joinType;
			this.LinkClause = linkClause;
			this.AnchorAlias = string.Empty;
		}

		public string Schema { get; private set; }
		public string TableName { get; private set; }
		public string Alias { get; private set; }
		public string JoinType { get; private set; }
		public string LinkClause { get; set; }

		/// <summary>
		/// The table this one stands in for, when it holds part of another table's fields; empty otherwise.
		/// </summary>
		public string AnchorAlias { get; set; }
	}
}
