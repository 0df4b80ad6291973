/*
 * Splits a SQL SELECT into its table list and its WHERE text, and writes the table list back out
 * on request. Create makes the parser and runs Parse once; Parse finds FROM and WHERE only outside
 * brackets and parentheses, keeps everything from WHERE onward as it is, and breaks the text
 * between them into one LinqSQLFromClause per table. GetFromClause then rebuilds the FROM text
 * from those entries in the order they were added.
 */
using System.Text;
using System.Text.RegularExpressions;

namespace Tracker.Data.EFDAL
{
	/// <summary>
	/// Splits the SELECT that LINQ to SQL writes for a filter into its FROM tables and its WHERE clause, so that the
	/// bulk statements can reuse them.
	/// </summary>
	internal class LinqSQLParser
	{
		public enum ObjectTypeConstants
		{
			Table,
			View,
		}

		/// <summary>
		/// Matches one "[schema].[table] AS [alias]", with an optional join keyword before it and
		/// an optional ON condition after it that runs up to the next join or the end. For
		/// "[dbo].[Task] AS [t0] INNER JOIN [dbo].[StatusDomain] AS [t1] ON [t1].[ID] =
		/// [t0].[StatusId]" it gives Task/t0 with no join, and StatusDomain/t1 with join "INNER
		/// JOIN" and that ON text.
		/// </summary>
		private static readonly Regex TableExpression = new Regex(
			@"(?:(?<join>(?:LEFT\s+OUTER|RIGHT\s+OUTER|INNER|CROSS)\s+JOIN)\s+)?\[(?<schema>[^\]]+)\]\.\[(?<table>[^\]]+)\]\s+AS\s+\[(?<alias>[^\]]+)\](?:\s+(?<link>ON\s+.*?))?(?=\s+(?:LEFT\s+OUTER|RIGHT\s+OUTER|INNER|CROSS)\s+JOIN\s|\s*$)",
			RegexOptions.Singleline | RegexOptions.IgnoreCase);

		private readonly LinqSQLFromClauseCollection _fromClause = new LinqSQLFromClauseCollection();
		private string _whereClause = string.Empty;

		public ObjectTypeConstants ObjectType { get; private set; }

		public static LinqSQLParser Create(string sql, ObjectTypeConstants type)
		{
			var parser = new LinqSQLParser { ObjectType = type };
			parser.Parse(sql);
			return parser;
		}

		public string GetFromClause(nHydrate.EFCore.DataAccess.QueryOptimizer optimizer)
		{
			var sb = new StringBuilder("FROM ");
			foreach (var clause in _fromClause)
			{
				if (!string.IsNullOrEmpty(clause.JoinType)) sb.Append("\r\n" + clause.JoinType + " ");
				sb.Append("[" + clause.Schema + "].[" + clause.TableName + "] AS [" + clause.Alias + "]");
				// With NoLocking each table gets WITH (NOLOCK), placed after its alias and before
				// its ON condition.
				if (optimizer != null && optimizer.NoLocking) sb.Append(" WITH (NOLOCK)");
				if (!string.IsNullOrEmpty(clause.LinkClause)) sb.Append(" " + clause.LinkClause);
			}
			return sb.ToString();
		}

		public string GetWhereClause()
		{
			return _whereClause;
		}

		private void Parse(string sql)
		{
			var fromIndex = IndexOfTopLevel(sql, "FROM", 0);
			if (fromIndex < 0) return;
			var whereIndex = IndexOfTopLevel(sql, "WHERE", fromIndex);
			// Substring(4) drops the word FROM itself, while the stored WHERE text keeps its
			// keyword.
			var fromText = (whereIndex < 0 ? sql.Substring(fromIndex) : sql.Substring(fromIndex, whereIndex - fromIndex)).Substring(4).Trim();
			if (whereIndex >= 0) _whereClause = sql.Substring(whereIndex).Trim();

			foreach (Match m in TableExpression.Matches(fromText))
			{
				var join = m.Groups["join"].Success ? Regex.Replace(m.Groups["join"].Value, @"\s+", " ").ToUpper() : string.Empty;
				var link = m.Groups["link"].Success ? m.Groups["link"].Value.Trim() : string.Empty;
				_fromClause.Add(new LinqSQLFromClause(m.Groups["schema"].Value, m.Groups["table"].Value, m.Groups["alias"].Value, join, link));
			}
			_fromClause.RemapFromClause();
		}

		/// <summary>
		/// The place of a keyword outside brackets and parentheses (subqueries), or -1.
		/// </summary>
		private static int IndexOfTopLevel(string sql, string keyword, int start)
		{
			var depth = 0;
			var inName = false;
			for (var i = start; i < sql.Length; i++)
			{
				var c = sql[i];
				if (c == '[') inName = true;
				else if (c == ']') inName = false;
				else if (inName) continue;
				else if (c == '(') depth++;
				else if (c == ')') depth--;
				else if (depth == 0 && string.Compare(sql, i, keyword, 0, keyword.Length, true) == 0
					&& (i == 0 || char.IsWhiteSpace(sql[i - 1]))
					&& (i + keyword.Length == sql.Length || char.IsWhiteSpace(sql[i + keyword.Length])))
					return i;
			}
			return -1;
		}
	}
}
