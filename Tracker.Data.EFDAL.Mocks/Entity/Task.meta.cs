namespace Tracker.Data.EFDAL.Mocks.Entity
{
	using System;
	using System.ComponentModel.DataAnnotations;
	using System.ComponentModel;
	using nHydrate.EFCore.DataAccess;
	using Tracker.Data.EFDAL.Interfaces.Entity;

	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public partial class Task : IReadOnlyBusinessObject, IBusinessObject, IEquatable<ITask>, IDataErrorInfo, IAuditable
	{
		#region IReadOnlyBusinessObject implementation

		object IReadOnlyBusinessObject.GetValue(Enum @field)
		{
			return this.GetValue((FieldNameConstants)@field, null);
		}

		object IReadOnlyBusinessObject.GetValue(Enum @field, object defaultValue)
		{
			return this.GetValue((FieldNameConstants)@field, defaultValue);
		}

		void IBusinessObject.SetValue(Enum @field, object newValue)
		{
			this.SetValue((FieldNameConstants)@field, newValue);
		}

		Type IReadOnlyBusinessObject.GetFieldNameConstants()
		{
			return typeof(FieldNameConstants);
		}

		int IReadOnlyBusinessObject.GetMaxLength(Enum @field)
		{
			return GetMaxLength((FieldNameConstants)@field);
		}

		/// <summary>
		/// Returns the max length for the specified property
		/// </summary>
		public static int GetMaxLength(FieldNameConstants @field)
		{
			switch (@field)
			{
				case FieldNameConstants.Description:
					return 255;
				case FieldNameConstants.ID:
					return 0;
				case FieldNameConstants.Note:
					return 0;
				case FieldNameConstants.StatusId:
					return 0;
				default:
					return 0;
			}
		}

		/// <summary>
		/// Returns the field type for the specified property
		/// </summary>
		public static Type GetFieldType(FieldNameConstants @field)
		{
			var o = new Task();
			return ((IReadOnlyBusinessObject)o).GetFieldType(@field);
		}

		Type IReadOnlyBusinessObject.GetFieldType(Enum @field)
		{
			if (@field.GetType() != typeof(FieldNameConstants))
				throw new Exception("The '" + @field.GetType().ReflectedType.ToString() + ".FieldNameConstants' value is not valid. The field parameter must be of type '" + this.GetType().ToString() + ".FieldNameConstants'.");
			switch ((FieldNameConstants)@field)
			{
				case FieldNameConstants.Description:
					return typeof(string);
				case FieldNameConstants.ID:
					return typeof(int);
				case FieldNameConstants.Note:
					return typeof(string);
				case FieldNameConstants.StatusId:
					return typeof(int);
				default:
					return null;
			}
		}

		bool IReadOnlyBusinessObject.IsEquivalent(INHEntityObject item)
		{
			return this.Equals(item as ITask);
		}

		IPrimaryKey IReadOnlyBusinessObject.PrimaryKey
		{
			get
			{
				if (_primaryKey == null) _primaryKey = new TaskPrimaryKey(ID);
				return _primaryKey;
			}
		}
	
		#endregion

		#region IAuditable implementation

		string IAuditable.CreatedBy
		{
			get
			{
				return this.CreatedBy;
			}
		}

		DateTime? IAuditable.CreatedDate
		{
			get
			{
				return this.CreatedDate;
			}
		}

		bool IAuditable.IsCreateAuditImplemented
		{
			get
			{
				return true;
			}
		}

		bool IAuditable.IsModifyAuditImplemented
		{
			get
			{
				return true;
			}
		}

		bool IAuditable.IsTimestampAuditImplemented
		{
			get
			{
				return true;
			}
		}

		string IAuditable.ModifiedBy
		{
			get
			{
				return this.ModifiedBy;
			}
		}

		DateTime? IAuditable.ModifiedDate
		{
			get
			{
				return this.ModifiedDate;
			}
		}

		byte[] IAuditable.TimeStamp
		{
			get
			{
				return this.Timestamp;
			}
		}

		internal virtual void ResetModifiedBy(string modifier)
		{
			if (this.ModifiedBy != modifier)
				this.ModifiedBy = modifier;
		}

		internal virtual void ResetCreatedBy(string modifier)
		{
			if (this.CreatedBy != modifier)
				this.CreatedBy = modifier;
			this.ResetModifiedBy(modifier);
		}
	
		#endregion

		#region IEquatable<ITask> implementation

		bool IEquatable<ITask>.Equals(ITask other)
		{
			return this.Equals((object)other);
		}

		/// <summary>
		/// Equality based on the key and the field values.
		/// This is used in all Linq Contains(), Remove(), etc functions
		/// </summary>
		public override bool Equals(object obj)
		{
			var tempObj = obj as Tracker.Data.EFDAL.Mocks.Entity.Task;
			if (tempObj == null) return false;
			else
				return tempObj.ID == this.ID && 
				tempObj.StatusId == this.StatusId && 
				tempObj.Description == this.Description && 
				tempObj.Note == this.Note;
		}
	
		#endregion

		#region IDataErrorInfo implementation

		string IDataErrorInfo.Error 
		{ 
			get 
			{ 
				return this.GetObjectDataErrorInfo();
			} 
		}

		string IDataErrorInfo.this[string columnName] 
		{ 
			get 
			{ 
				if (string.IsNullOrEmpty(columnName)) return string.Empty;
				var retval = this.GetObjectPropertyDataErrorInfo(columnName);
				return retval;
			} 
		}
	
		#endregion

	}

}
