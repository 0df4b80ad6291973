namespace Tracker.Data.EFDAL.Mocks.Entity
{
	using System;
	using System.ComponentModel;
	using System.ComponentModel.DataAnnotations;
	using System.Linq;
	using System.Text;
	using System.Collections.Generic;
	using Tracker.Data.EFDAL.Interfaces.Entity;
	using Tracker.Data.EFDAL.Interfaces;
	using nHydrate.EFCore.Attributes;
	using nHydrate.EFCore.DataAccess;
	using nHydrate.EFCore.DataServices;
	using Tracker.Data.EFDAL.Interfaces.Entity.Metadata;

	#region Class Log

	/// <summary>
	/// There are no comments for Log in the schema.
	/// </summary>
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	[MetadataType(typeof(LogMetadata))]
	[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling", Justification="Generated code.")]
	public class Log : 
		NHEntityObject, 
		ILog
	{
		#region Field Name Constants

		/// <summary>
		/// This enumeration defines the complete list of fields that exist for that entity.
		/// </summary>
		public enum FieldNameConstants
		{
			/// <summary>
			/// Field name constant for the 'Description' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'Description' property")]
			Description = 0,
			/// <summary>
			/// Field name constant for the 'Hours' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'Hours' property")]
			Hours = 1,
			/// <summary>
			/// Field name constant for the 'ID' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ID' property")]
			[PrimaryKeyAttribute()]
			ID = 2,
			/// <summary>
			/// Field name constant for the 'Note' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'Note' property")]
			Note = 3,
			/// <summary>
			/// Field name constant for the 'StatusId' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'StatusId' property")]
			StatusId = 4,
			/// <summary>
			/// Field name constant for the 'TaskId' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'TaskId' property")]
			TaskId = 5,
			/// <summary>
			/// Field name constant for the 'UpdateTime' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'UpdateTime' property")]
			UpdateTime = 6,
			/// <summary>
			/// Field name constant for the 'CreatedBy' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'CreatedBy' property")]
			CreatedBy = 7,
			/// <summary>
			/// Field name constant for the 'CreatedDate' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'CreatedDate' property")]
			CreatedDate = 8,
			/// <summary>
			/// Field name constant for the 'ModifiedBy' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ModifiedBy' property")]
			ModifiedBy = 9,
			/// <summary>
			/// Field name constant for the 'ModifiedDate' generic property.
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ModifiedDate' property")]
			ModifiedDate = 10,
		}
		#endregion
	
		#region Class Member Declarations
		private string _description;
		private decimal? _hours;
		private int _id;
		private string _note;
		private int? _statusId;
		private int? _taskId;
		private DateTime? _updateTime;
		private string _createdBy;
		private DateTime? _createdDate;
		private string _modifiedBy;
		private DateTime? _modifiedDate;
		private byte[] _timestamp;
		#endregion
	
		#region SetValue/GetValue/Helpers

		/// <summary>
		/// This method will set the value for a field using an enum constant
		/// </summary>
		public virtual void SetValue(FieldNameConstants field, object newValue)
		{
			SetValue(field, newValue, false);
		}
	
		/// <summary>
		/// This method will set the value for a field using an enum constant. Additionally, if
		/// applicable the string value can be automatically fixed.
		/// </summary>
		public virtual void SetValue(FieldNameConstants field, object newValue, bool fixLength)
		{
			if (field == FieldNameConstants.Description)
				this.Description = GlobalValues.SetValueHelperInternal((string)newValue, fixLength, GetMaxLength(field));
			else if (field == FieldNameConstants.Hours)
			{
				if (newValue == null)
					this.Hours = null;
				else if (newValue is string)
					this.Hours = decimal.Parse((string)newValue);
				else if (!(newValue is decimal?))
					this.Hours = decimal.Parse(newValue.ToString());
				else if (newValue is IBusinessObject)
				{
					throw new Exception("An invalid object of type 'IBusinessObject' was passed in. Perhaps a relationship was not enforced correctly.");
				}
				else
					this.Hours = (decimal?)newValue;
			}
			else if (field == FieldNameConstants.ID)
			{
				throw new Exception("Field '" + field.ToString() + "' is a primary key and cannot be set!");
			}
			else if (field == FieldNameConstants.Note)
				this.Note = GlobalValues.SetValueHelperInternal((string)newValue, fixLength, GetMaxLength(field));
			else if (field == FieldNameConstants.StatusId)
				this.StatusId = GlobalValues.SetValueHelperIntNullableInternal(newValue);
			else if (field == FieldNameConstants.TaskId)
				this.TaskId = GlobalValues.SetValueHelperIntNullableInternal(newValue);
			else if (field == FieldNameConstants.UpdateTime)
				this.UpdateTime = GlobalValues.SetValueHelperDateTimeNullableInternal(newValue);
			else
				throw new Exception("Field '" + field.ToString() + "' not found!");
		}

		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public object GetValue(FieldNameConstants field)
		{
			return GetValue(field, null);
		}

		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public object GetValue(FieldNameConstants field, object defaultValue)
		{
			if (field == FieldNameConstants.Description)
				return (this.Description == null) ? defaultValue : this.Description;
			else if (field == FieldNameConstants.Hours)
				return (this.Hours == null) ? defaultValue : this.Hours;
			else if (field == FieldNameConstants.ID)
				return this.ID;
			else if (field == FieldNameConstants.Note)
				return (this.Note == null) ? defaultValue : this.Note;
			else if (field == FieldNameConstants.StatusId)
				return (this.StatusId == null) ? defaultValue : this.StatusId;
			else if (field == FieldNameConstants.TaskId)
				return (this.TaskId == null) ? defaultValue : this.TaskId;
			else if (field == FieldNameConstants.UpdateTime)
				return (this.UpdateTime == null) ? defaultValue : this.UpdateTime;
			else if (field == FieldNameConstants.CreatedBy)
				return (this.CreatedBy == null) ? defaultValue : this.CreatedBy;
			else if (field == FieldNameConstants.CreatedDate)
				return (this.CreatedDate == null) ? defaultValue : this.CreatedDate;
			else if (field == FieldNameConstants.ModifiedBy)
				return (this.ModifiedBy == null) ? defaultValue : this.ModifiedBy;
			else if (field == FieldNameConstants.ModifiedDate)
				return (this.ModifiedDate == null) ? defaultValue : this.ModifiedDate;
			else
				throw new Exception("Field '" + field.ToString() + "' not found!");
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public int GetInteger(FieldNameConstants field)
		{
			return GetInteger(field, Int32.MinValue);
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public int GetInteger(FieldNameConstants field, int defaultValue)
		{
			var val = this.GetValue(field, defaultValue);
			if (val is string)
			{
				int parsed;
				if (Int32.TryParse((string)val, out parsed))
					return parsed;
				throw new InvalidCastException();
			}
			return (int)val;
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public double GetDouble(FieldNameConstants field)
		{
			return GetDouble(field, Double.MinValue);
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public double GetDouble(FieldNameConstants field, double defaultValue)
		{
			var val = this.GetValue(field, defaultValue);
			if (val is string)
			{
				double parsed;
				if (double.TryParse((string)val, out parsed))
					return parsed;
				throw new InvalidCastException();
			}
			return Convert.ToDouble(val);
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public DateTime GetDateTime(FieldNameConstants field)
		{
			return this.GetDateTime(field, DateTime.MinValue);
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public DateTime GetDateTime(FieldNameConstants field, DateTime defaultValue)
		{
			var val = this.GetValue(field, defaultValue);
			if (val is string)
			{
				DateTime parsed;
				if (DateTime.TryParse((string)val, out parsed))
					return parsed;
				throw new InvalidCastException();
			}
			return (DateTime)val;
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public string GetString(FieldNameConstants field)
		{
			return this.GetString(field, string.Empty);
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		public string GetString(FieldNameConstants field, string defaultValue)
		{
			var val = this.GetValue(field, defaultValue);
			if (val is string)
				return (string)val;
			return val.ToString();
		}
		#endregion

		private IStatusDomain _Status_logStatusDomain = null;
		private ITask _Task_logTask = null;
	
		#region Constructors

		public Log() { }
	
		#endregion
	
		#region Public Properties
	
		/// <summary>
		/// There are no comments for Description in the schema.
		/// </summary>
		[System.ComponentModel.DisplayName("Description")]
		[System.ComponentModel.Browsable(true)]
		public virtual string Description
		{
			get => this._description;
			set => this._description = value;
		}
	
		/// <summary>
		/// There are no comments for Hours in the schema.
		/// </summary>
		[System.ComponentModel.DisplayName("Hours")]
		[System.ComponentModel.Browsable(true)]
		public virtual decimal? Hours
		{
			get => this._hours;
			set => this._hours = value;
		}
	
		/// <summary>
		/// There are no comments for ID in the schema.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[System.ComponentModel.DataAnnotations.Key()]
		[System.ComponentModel.DisplayName("ID")]
		[System.ComponentModel.Browsable(true)]
		public virtual int ID
		{
			get => this._id;
			set => this._id = value;
		}
	
		/// <summary>
		/// There are no comments for Note in the schema.
		/// </summary>
		[System.ComponentModel.DisplayName("Note")]
		[System.ComponentModel.Browsable(true)]
		public virtual string Note
		{
			get => this._note;
			set => this._note = value;
		}
	
		/// <summary>
		/// There are no comments for StatusId in the schema.
		/// </summary>
		[System.ComponentModel.DisplayName("StatusId")]
		[System.ComponentModel.Browsable(true)]
		public virtual int? StatusId
		{
			get => this._statusId;
			set => this._statusId = value;
		}
	
		/// <summary>
		/// There are no comments for TaskId in the schema.
		/// </summary>
		[System.ComponentModel.DisplayName("TaskId")]
		[System.ComponentModel.Browsable(true)]
		public virtual int? TaskId
		{
			get => this._taskId;
			set => this._taskId = value;
		}
	
		/// <summary>
		/// There are no comments for UpdateTime in the schema.
		/// </summary>
		[System.ComponentModel.DisplayName("UpdateTime")]
		[System.ComponentModel.Browsable(true)]
		public virtual DateTime? UpdateTime
		{
			get => this._updateTime;
			set => this._updateTime = value;
		}
	
		/// <summary>
		/// There are no comments for CreatedBy in the schema.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual string CreatedBy
		{
			get => this._createdBy;
			internal set => this._createdBy = value;
		}
	
		/// <summary>
		/// There are no comments for CreatedDate in the schema.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual DateTime? CreatedDate
		{
			get => this._createdDate;
			internal set => this._createdDate = value;
		}
	
		/// <summary>
		/// There are no comments for ModifiedBy in the schema.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual string ModifiedBy
		{
			get => this._modifiedBy;
			internal set => this._modifiedBy = value;
		}
	
		/// <summary>
		/// There are no comments for ModifiedDate in the schema.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual DateTime? ModifiedDate
		{
			get => this._modifiedDate;
			internal set => this._modifiedDate = value;
		}
	
		/// <summary>
		/// This is a timestamp field to allow for optimistic concurrency.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual byte[] Timestamp
		{
			get => this._timestamp;
			internal set => this._timestamp = value;
		}
	
		public override bool IsEquivalent(INHEntityObject item)
		{
			return this.Equals(item as ILog);
		}

		#endregion // Public Properties
		#region Navigation Properties

		public virtual IStatusDomain Status_logStatusDomain
		{
			get
			{
				#pragma warning disable
				#pragma warning restore
				return this._Status_logStatusDomain;
			}
			set
			{
				var oldValue = this._Status_logStatusDomain;
				if (!object.ReferenceEquals(this._Status_logStatusDomain, value))
				{
					this._Status_logStatusDomain = value;
					if (value != null)
					{
						this.StatusId = value.ID;
					}
					if (oldValue != null)
					{
						if (oldValue.Status_logLogList.Contains(this))
						{
							oldValue.Status_logLogList.Remove(this);
						}
					}
					if (value != null)
					{
						if (!value.Status_logLogList.Contains(this))
						{
							value.Status_logLogList.Add(this);
						}
					}
					#pragma warning disable
					#pragma warning restore
				}
			}
		}
	
		public virtual ITask Task_logTask
		{
			get
			{
				#pragma warning disable
				#pragma warning restore
				return this._Task_logTask;
			}
			set
			{
				var oldValue = this._Task_logTask;
				if (!object.ReferenceEquals(this._Task_logTask, value))
				{
					this._Task_logTask = value;
					if (value != null)
					{
						this.TaskId = value.ID;
					}
					if (oldValue != null)
					{
						if (oldValue.Task_logLogList.Contains(this))
						{
							oldValue.Task_logLogList.Remove(this);
						}
					}
					if (value != null)
					{
						if (!value.Task_logLogList.Contains(this))
						{
							value.Task_logLogList.Add(this);
						}
					}
					#pragma warning disable
					#pragma warning restore
				}
			}
		}
	 #endregion //Navigation Properties

		#region IReadOnlyBusinessEntity

		protected IPrimaryKey _primaryKey = null;

		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		object IReadOnlyBusinessObject.GetValue(Enum field)
		{
			return GetValue((FieldNameConstants)field, null);
		}
	
		/// <summary>
		/// This method will get the value for a field using an enum constant
		/// </summary>
		object IReadOnlyBusinessObject.GetValue(Enum field, object defaultValue)
		{
			return GetValue((FieldNameConstants)field, defaultValue);
		}
	
		/// <summary>
		/// This method will set the value for a field using an enum constant
		/// </summary>
		void IBusinessObject.SetValue(Enum field, object newValue)
		{
			SetValue((FieldNameConstants)field, newValue);
		}

		/// <summary>
		/// This method will return the enum that is used to define fields for generic get/set methods
		/// </summary>
		Type IReadOnlyBusinessObject.GetFieldNameConstants()
		{
			return typeof(FieldNameConstants);
		}

		/// <summary>
		/// This method will return max allowable length for a field, if applicable
		/// </summary>
		int IReadOnlyBusinessObject.GetMaxLength(Enum field)
		{
			return GetMaxLength((FieldNameConstants)field);
		}
		
		/// <summary>
		/// This method will return max allowable length for a field, if applicable
		/// </summary>
		public static int GetMaxLength(FieldNameConstants field)
		{
			switch (field)
			{
				case FieldNameConstants.Description: return 6000;
				case FieldNameConstants.Hours: return 0;
				case FieldNameConstants.ID: return 0;
				case FieldNameConstants.Note: return 0;
				case FieldNameConstants.StatusId: return 0;
				case FieldNameConstants.TaskId: return 0;
				case FieldNameConstants.UpdateTime: return 0;
				default:
					return 0;
			}
		}

		/// <summary>
		/// This method will return the data type of the field.
		/// </summary>
		public static System.Type GetFieldType(FieldNameConstants field)
		{
			var o = new Log();
			return ((IReadOnlyBusinessObject)o).GetFieldType(field);
		}
	
		/// <summary>
		/// This method will return the data type of the field using an enum constant
		/// </summary>
		System.Type IReadOnlyBusinessObject.GetFieldType(Enum field)
		{
			if (field.GetType() != typeof(FieldNameConstants))
				throw new Exception("The '" + field.GetType().ReflectedType.ToString() + ".FieldNameConstants' value is not valid. The field parameter must be of type '" + this.GetType().ToString() + ".FieldNameConstants'.");
			switch ((FieldNameConstants)field)
			{
				case FieldNameConstants.Description: return typeof(System.String);
				case FieldNameConstants.Hours: return typeof(decimal?);
				case FieldNameConstants.ID: return typeof(System.Int32);
				case FieldNameConstants.Note: return typeof(System.String);
				case FieldNameConstants.StatusId: return typeof(int?);
				case FieldNameConstants.TaskId: return typeof(int?);
				case FieldNameConstants.UpdateTime: return typeof(DateTime?);
				default:
					return null;
			}
		}

		bool IReadOnlyBusinessObject.IsEquivalent(INHEntityObject item)
		{
			return this.Equals(item as ILog);
		}

		IPrimaryKey IReadOnlyBusinessObject.PrimaryKey
		{
			get
			{
				if (this._primaryKey == null) this._primaryKey = new LogPrimaryKey(this.ID);
				return this._primaryKey;
			}
		}
	
		string IAuditable.CreatedBy
		{
			get => this.CreatedBy;
		}

		DateTime? IAuditable.CreatedDate
		{
			get => this.CreatedDate;
		}

		bool IAuditable.IsCreateAuditImplemented
		{
			get => true;
		}

		bool IAuditable.IsModifyAuditImplemented
		{
			get => true;
		}

		bool IAuditable.IsTimestampAuditImplemented
		{
			get => true;
		}

		string IAuditable.ModifiedBy
		{
			get => this.ModifiedBy;
		}

		DateTime? IAuditable.ModifiedDate
		{
			get => this.ModifiedDate;
		}

		byte[] IAuditable.TimeStamp
		{
			get => this.Timestamp;
		}

		internal virtual void ResetModifiedBy(string modifier)
		{
			if (this.ModifiedBy != modifier) this.ModifiedBy = modifier;
		}

		internal virtual void ResetCreatedBy(string modifier)
		{
			if (this.CreatedBy != modifier) this.CreatedBy = modifier;
			this.ResetModifiedBy(modifier);
		}
		#endregion

		#region IEquatable implementation

		bool IEquatable<ILog>.Equals(ILog other)
		{
			return this.Equals(other);
		}

		/// <summary>
		/// This function compares all fields except PK
		/// </summary>
		public override bool Equals(object obj)
		{
			var val = obj as Log;
			if (val == null) return false;

			return
				     val.ID == this.ID && 
				     val.TaskId == this.TaskId && 
				     val.StatusId == this.StatusId && 
				     val.Description == this.Description && 
				     val.Note == this.Note && 
				     val.Hours == this.Hours && 
				     val.UpdateTime == this.UpdateTime;
		}

		#endregion

		#region IDataErrorInfo implementation

		string System.ComponentModel.IDataErrorInfo.Error => this.GetObjectDataErrorInfo();

		string System.ComponentModel.IDataErrorInfo.this[string columnName]
		{
			get
			{
				if (string.IsNullOrEmpty(columnName)) return string.Empty;

				var result = this.GetObjectPropertyDataErrorInfo(columnName);
				if (string.IsNullOrEmpty(result))
				{
					switch (columnName.ToLower())
					{
					}
				}
				return result;
			}
		}

		#endregion
	} // Log
	#endregion

}
