using System;
using System.Collections.Generic;
using Tracker.Data.EFDAL.Interfaces.Entity;

namespace Tracker.Data.EFDAL
{
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	internal class LinqSQLFromClauseCollection : System.Collections.Generic.List<LinqSQLFromClause>
	{
		public bool ContainsTable(string tableName)
		{
			foreach (var clause in this)
			{
				if (clause.TableName == tableName)
				{
					return true;
				}
			}
			return false;
		}

		public LinqSQLFromClause GetByTable(string tableName)
		{
			foreach (var clause in this)
			{
				if (clause.TableName == tableName)
				{
					return clause;
				}
			}
			return null;
		}

		public LinqSQLFromClause GetByAlias(string alias)
		{
			alias = alias.Replace("[", string.Empty).Replace("]", string.Empty);

			foreach (var clause in this)
			{
				if (clause.Alias == alias)
				{
					return clause;
				}
			}
			return null;
		}

		public string GetBaseAliasTable(string parentAlias, string baseTable)
		{
			var parentClause = this.GetByAlias(parentAlias);
			foreach (var clause in this)
			{
				if (clause.AnchorAlias == parentClause.TableName)
				{
					if (clause.TableName == baseTable)
					{
						return clause.Alias;
					}
				}
			}
			return parentAlias;
		}

		internal string NewAlias()
		{
			int max = 1;
			int temp;
			foreach (var clause in this)
			{
				if (clause.Alias.StartsWith("z"))
				{
					temp = int.Parse(clause.Alias.Substring(1, clause.Alias.Length - 1));
					if (temp >= max)
						max = temp + 1;
				}
			}
			return "z" + max;
		}

        internal void RemapFromClause()
        {

			string last;
			string[] sides;
			string[] parts;
			string leftAlias;
			string leftTable;
			string leftField;
			string rightAlias;
			string rightTable;
			string rightField;
			string realTable;
			string tableAlias;
			string realTableAlias;
			foreach (var clause in this)
			{
				if (clause.AnchorAlias == string.Empty && !string.IsNullOrEmpty(clause.LinkClause))
				{
					last = clause.LinkClause.Substring(3, clause.LinkClause.Length - 3);
					sides = last.Split(new char[] { '=' });
					parts = sides[0].Trim().Split(new char[] { '.' });
					leftAlias = parts[0];
					leftTable = this.GetByAlias(leftAlias).TableName;
					leftField = parts[1];
					parts = sides[1].Trim().Split(new char[] { '.' });
					rightAlias = parts[0];
					rightTable = this.GetByAlias(rightAlias).TableName;
					rightField = parts[1];
					//Check left side
					realTable = GetRealTableName(leftTable, leftField);
					if (realTable != leftTable)
					{
						tableAlias = GetByTable(leftTable).Alias;
						realTableAlias = GetByTable(realTable).Alias;
						//If we have a different table then we should fix the locql and the alias
						clause.LinkClause = clause.LinkClause.Replace("[" + tableAlias + "]." + leftField, "[" + realTableAlias + "]." + leftField);
					}

					//Check right side
					realTable = GetRealTableName(rightTable, rightField);
					if (realTable != rightTable)
					{
						tableAlias = GetByTable(rightTable).Alias;
						realTableAlias = GetByTable(realTable).Alias;
						//If we have a different table then we should fix the locql and the alias
						clause.LinkClause = clause.LinkClause.Replace("[" + tableAlias + "]." + rightField, "[" + realTableAlias + "]." + rightField);
					}

				}
			}
        }

        internal string GetRealTableName(string parentTable, string field)
        {

			field = field.Replace("[", string.Empty).Replace("]", string.Empty);

            string tempTable = string.Empty;

			if (parentTable == @"Log") { tempTable = Tracker.Data.EFDAL.Entity.Log.GetTableFromFieldNameSqlMapping(field); }

			else if (parentTable == @"ObjectAttribute") { tempTable = Tracker.Data.EFDAL.Entity.ObjectAttribute.GetTableFromFieldNameSqlMapping(field); }

			else if (parentTable == @"ObjectData") { tempTable = Tracker.Data.EFDAL.Entity.ObjectData.GetTableFromFieldNameSqlMapping(field); }

			else if (parentTable == @"StatusDomain") { tempTable = Tracker.Data.EFDAL.Entity.StatusDomain.GetTableFromFieldNameSqlMapping(field); }

			else if (parentTable == @"Task") { tempTable = Tracker.Data.EFDAL.Entity.Task.GetTableFromFieldNameSqlMapping(field); }

            var clauseRight = this.GetByTable(tempTable);
            return clauseRight.TableName;
        }

    }
}
