// Stand-in for the model generator's runtime (nHydrate.EFCore.DataAccess): the base entity, the interfaces the entities and
// the context implement, and the small helper types the data layer calls.
using System;
using System.ComponentModel.DataAnnotations;
using System.Data.Entity.Core.Objects.DataClasses;
using System.Linq;
using System.Linq.Expressions;

namespace nHydrate.EFCore.DataAccess
{
	/// <summary>
	/// The database platforms a context can run on.
	/// </summary>
	public enum DatabasePlatformConstants
	{
		SQLServer,
		MySql,
	}

	/// <summary>
	/// The settings a context starts with: who changes the data, platform, lazy loading and command timeout.
	/// </summary>
	public class ContextStartup
	{
		public ContextStartup(string modifier)
		{
			this.Modifer = modifier;
			this.AllowLazyLoading = true;
			this.CommandTimeout = 30;
		}

		public string Modifer { get; private set; }
		public DatabasePlatformConstants CurrentPlatform { get; set; }
		public bool AllowLazyLoading { get; set; }
		public int CommandTimeout { get; set; }
	}

	public interface IContext
	{
		Enum GetEntityFromField(Enum field);
		object GetMetaData(Enum entity);
		Type GetFieldType(Enum field);
	}

	public interface IContextInclude
	{
	}

	public interface IPrimaryKey
	{
	}

	public interface INHEntityObject
	{
		bool IsEquivalent(INHEntityObject item);
	}

	public interface IReadOnlyBusinessObject
	{
		int GetMaxLength(Enum field);
		Type GetFieldNameConstants();
		Type GetFieldType(Enum field);
		object GetValue(Enum field);
		object GetValue(Enum field, object defaultValue);
		IPrimaryKey PrimaryKey { get; }
	}

	public interface IBusinessObject : IReadOnlyBusinessObject
	{
		void SetValue(Enum field, object newValue);
	}

	public interface ICreatedAudit
	{
		string CreatedBy { get; }
		DateTime? CreatedDate { get; }
	}

	public interface IModifiedAudit
	{
		string ModifiedBy { get; }
		DateTime? ModifiedDate { get; }
	}

	public interface IConcurrencyAudit
	{
		byte[] TimeStamp { get; }
	}

	public interface IAuditable
	{
		string CreatedBy { get; }
		DateTime? CreatedDate { get; }
		bool IsCreateAuditImplemented { get; }
		bool IsModifyAuditImplemented { get; }
		bool IsTimestampAuditImplemented { get; }
		string ModifiedBy { get; }
		DateTime? ModifiedDate { get; }
		byte[] TimeStamp { get; }
	}

	/// <summary>
	/// Base of the generated entities. The data error texts come from the data annotations of the entity's metadata class.
	/// </summary>
	[Serializable]
	public abstract class NHEntityObject : EntityObject, INHEntityObject
	{
		public virtual bool IsEquivalent(INHEntityObject item)
		{
			return this.Equals(item);
		}

		protected string GetObjectDataErrorInfo()
		{
			return string.Join(Environment.NewLine, this.GetType().GetProperties()
				.Select(p => GetObjectPropertyDataErrorInfo(p.Name))
				.Where(s => !string.IsNullOrEmpty(s)));
		}

		protected string GetObjectPropertyDataErrorInfo(string columnName)
		{
			var property = this.GetType().GetProperty(columnName);
			var metadata = this.GetType().GetCustomAttributes(typeof(MetadataTypeAttribute), true).FirstOrDefault() as MetadataTypeAttribute;
			if (property == null || metadata == null) return string.Empty;
			var member = metadata.MetadataClassType.GetMember(columnName).FirstOrDefault();
			if (member == null) return string.Empty;
			var value = property.GetValue(this, null);
			var errors = member.GetCustomAttributes(typeof(ValidationAttribute), true).Cast<ValidationAttribute>()
				.Where(a => !a.IsValid(value))
				.Select(a => a.FormatErrorMessage(columnName));
			return string.Join(Environment.NewLine, errors);
		}
	}

	/// <summary>
	/// Options and timing of a bulk statement.
	/// </summary>
	public class QueryOptimizer
	{
		public bool NoLocking { get; set; }
		public long TotalMilliseconds { get; set; }
	}

	/// <summary>
	/// Page to read and, once read, the record and page counts.
	/// </summary>
	public class Paging
	{
		public int PageIndex { get; set; }
		public int RecordsperPage { get; set; }
		public int RecordCount { get; set; }
		public int PageCount { get; set; }
	}

	/// <summary>
	/// A field to order by and its direction.
	/// </summary>
	public class OrderedWrapper<T>
	{
		public OrderedWrapper(T field, bool ascending)
		{
			this.Field = field;
			this.Ascending = ascending;
		}

		public T Field { get; set; }
		public bool Ascending { get; set; }
	}

	/// <summary>
	/// Builds the command that LINQ to SQL gives for a filter on a table.
	/// </summary>
	public static class BusinessEntityQuery
	{
		public static System.Data.Common.DbCommand GetCommand<T>(System.Data.Linq.DataContext context, System.Data.Linq.Table<T> table, Expression<Func<T, bool>> where) where T : class
		{
			return context.GetCommand(table.Where(where));
		}
	}
}
