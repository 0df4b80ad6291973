namespace Tracker.Data.EFDAL.Mocks.Entity
{
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Collections.ObjectModel;
	using System.Collections.Specialized;
	using System.ComponentModel.DataAnnotations;
	using System.ComponentModel;
	using nHydrate.EFCore.DataAccess;
	using System.Linq;
	using Tracker.Data.EFDAL.Interfaces.Entity;
	using Tracker.Data.EFDAL.Interfaces.Entity.Metadata;

	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	[MetadataType(typeof(TaskMetadata))]
	public partial class Task : NHEntityObject, Tracker.Data.EFDAL.Interfaces.Entity.ITask
	{
		#region FieldNameConstants

		/// <summary>
		/// This is a generated class. This is a clone of the 'Field' class but is mapped to the data field names in the database.
		/// </summary>
		public enum FieldNameConstants
		{
			/// <summary>
			/// Field mapping for the 'Description' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'Description' property")]
			Description,
			/// <summary>
			/// Field mapping for the 'ID' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ID' property")]
			[nHydrate.EFCore.Attributes.PrimaryKey]
			ID,
			/// <summary>
			/// Field mapping for the 'Note' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'Note' property")]
			Note,
			/// <summary>
			/// Field mapping for the 'StatusId' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'StatusId' property")]
			StatusId,
			/// <summary>
			/// Field mapping for the Auditable Interface 'CreatedBy' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'CreatedBy' property")]
			CreatedBy,
			/// <summary>
			/// Field mapping for the Auditable Interface 'CreatedDate' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'CreatedDate' property")]
			CreatedDate,
			/// <summary>
			/// Field mapping for the Auditable Interface 'ModifiedBy' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ModifiedBy' property")]
			ModifiedBy,
			/// <summary>
			/// Field mapping for the Auditable Interface 'ModifiedDate' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ModifiedDate' property")]
			ModifiedDate,
		}

		#endregion

		#region Class Setters / Getters

		/// <summary>
		/// A generic function to set values to the properties of the class.
		/// The 'fixLength' option will attempt to archive the value based on the field's maximum length.
		/// If the value's length is too long, it will attempt to chop the data, but only if the remaining string is still valid.
		/// </summary>
		public virtual void SetValue(FieldNameConstants @field, object newValue)
		{
			SetValue(@field, newValue, false);
		}

		/// <summary>
		/// A generic function to set values to the properties of the class.
		/// The 'fixLength' option will attempt to archive the value based on the field's maximum length.
		/// If the value's length is too long, it will attempt to chop the data, but only if the remaining string is still valid.
		/// </summary>
		public virtual void SetValue(FieldNameConstants @field, object newValue, bool fixLength)
		{
			if (@field == FieldNameConstants.Description)
				this.Description = GlobalValues.SetValueHelperInternal((string)newValue, fixLength, GetMaxLength(@field));
			else if (@field == FieldNameConstants.ID)
				throw new Exception("Field '" + @field.ToString() + "' is a primary key and cannot be set!");
			else if (@field == FieldNameConstants.Note)
				this.Note = GlobalValues.SetValueHelperInternal((string)newValue, fixLength, GetMaxLength(@field));
			else if (@field == FieldNameConstants.StatusId)
				this.StatusId = GlobalValues.SetValueHelperIntNotNullableInternal(newValue, "Field 'StatusId' does not allow null values!");
			else throw new Exception("Field '" + @field.ToString() + "' not found!");
		}

		/// <summary>
		/// A generic function to get values from the properties of the class.
		/// </summary>
		public object GetValue(FieldNameConstants @field)
		{
			return GetValue(@field, null);
		}

		/// <summary>
		/// A generic function to get values from the properties of the class.
		/// </summary>
		public object GetValue(FieldNameConstants @field, object defaultValue)
		{
			if (@field == FieldNameConstants.Description)
				return this.Description == null ? defaultValue : this.Description;
			else if (@field == FieldNameConstants.ID)
				return this.ID;
			else if (@field == FieldNameConstants.Note)
				return this.Note == null ? defaultValue : this.Note;
			else if (@field == FieldNameConstants.StatusId)
				return this.StatusId;
			else if (@field == FieldNameConstants.CreatedBy)
				return this.CreatedBy == null ? defaultValue : this.CreatedBy;
			else if (@field == FieldNameConstants.CreatedDate)
				return this.CreatedDate == null ? defaultValue : this.CreatedDate;
			else if (@field == FieldNameConstants.ModifiedBy)
				return this.ModifiedBy == null ? defaultValue : this.ModifiedBy;
			else if (@field == FieldNameConstants.ModifiedDate)
				return this.ModifiedDate == null ? defaultValue : this.ModifiedDate;
			else throw new Exception("Field '" + @field.ToString() + "' not found!");
		}
		
		/// <summary>
		/// A generic function to get integer values from the properties of the class.
		/// </summary>
		public int GetInteger(FieldNameConstants @field)
		{
			return this.GetInteger(@field, int.MinValue);
		}

		/// <summary>
		/// A generic function to get integer values from the properties of the class.
		/// </summary>
		public int GetInteger(FieldNameConstants @field, int defaultValue)
		{
			var retval = GetValue(@field, defaultValue);
			if (retval is string)
			{
				int x;
				if (int.TryParse(((string)retval), out x)) return x;
				else throw new InvalidCastException();
			}
			else
				return (int)retval;
		}

		/// <summary>
		/// A generic function to get double values from the properties of the class.
		/// </summary>
		public double GetDouble(FieldNameConstants @field)
		{
			return this.GetDouble(@field, double.MinValue);
		}

		/// <summary>
		/// A generic function to get double values from the properties of the class.
		/// </summary>
		public double GetDouble(FieldNameConstants @field, double defaultValue)
		{
			var retval = GetValue(@field, defaultValue);
			if (retval is string)
			{
				double x;
				if (double.TryParse(((string)retval), out x)) return x;
				else throw new InvalidCastException();
			}
			else
				return (double)retval;
		}

		/// <summary>
		/// A generic function to get DateTime values from the properties of the class.
		/// </summary>
		public DateTime GetDateTime(FieldNameConstants @field)
		{
			return this.GetDateTime(@field, DateTime.MinValue);
		}

		/// <summary>
		/// A generic function to get DateTime values from the properties of the class.
		/// </summary>
		public DateTime GetDateTime(FieldNameConstants @field, DateTime defaultValue)
		{
			var retval = GetValue(@field, defaultValue);
			if (retval is string)
			{
				DateTime x;
				if (DateTime.TryParse(((string)retval), out x)) return x;
				else throw new InvalidCastException();
			}
			else
				return (DateTime)retval;
		}

		/// <summary>
		/// A generic function to get string values from the properties of the class.
		/// </summary>
		public string GetString(FieldNameConstants @field)
		{
			return this.GetString(@field, string.Empty);
		}

		/// <summary>
		/// A generic function to get string values from the properties of the class.
		/// </summary>
		public string GetString(FieldNameConstants @field, string defaultValue)
		{
			var retval = GetValue(@field, defaultValue);
			if (retval is string)
				return (string)retval;
			else
				return retval.ToString();
		}

		#endregion

		#region Class Definition
		
		private ICollection<ILog> _Task_logLogList = null;
		private IStatusDomain _Status_taskStatusDomain = null;
		/// <summary>
		/// The cached primary key of this object
		/// </summary>
		protected IPrimaryKey _primaryKey = null;
		private string desc;
		private int _iD;
		private string note;
		private int statusId;

		/// <summary>
		/// Class constructor
		/// </summary>
		public Task()
		{
		
					_Task_logLogList = new ObservableCollection<ILog>();
					var collection = (ObservableCollection<ILog>)_Task_logLogList;
					collection.CollectionChanged += delegate(object sender, NotifyCollectionChangedEventArgs e)
					{
						if (e.NewItems != null)
						{
							foreach (ILog item in e.NewItems)
							{
								if (item.Task_logTask != this)
									item.Task_logTask = this;
							}
						}
						if (e.OldItems != null)
						{
							foreach (ILog item in e.OldItems)
							{
								if (item.Task_logTask == this)
									item.Task_logTask = null;
							}
						}
					};
			

		}

		[System.ComponentModel.Browsable(true)]
		[global::System.ComponentModel.DisplayName("Description")]
		public virtual string Description
		{
			get => this.desc;
			set => this.desc = value;
		}

		/// <summary>
		/// Field mapping for the 'ID' property
		/// </summary>
		[System.ComponentModel.Browsable(true)]
		[Key]
		[System.ComponentModel.ReadOnly(true)]
		[global::System.ComponentModel.DisplayName("ID")]
		public virtual int ID
		{
			get => this._iD;
			set => this._iD = value;
		}

		[global::System.ComponentModel.DisplayName("Note")]
		[System.ComponentModel.Browsable(true)]
		public virtual string Note
		{
			get => this.note;
			set => this.note = value;
		}

		[global::System.ComponentModel.DisplayName("StatusId")]
		[System.ComponentModel.Browsable(true)]
		public virtual int StatusId
		{
			get => this.statusId;
			set => this.statusId = value;
		}

		/// <summary>
		/// Audit value for the CreatedBy
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual string CreatedBy
		{
			get => CreatedByBase;
			internal set => this.CreatedByBase = value;
		} private string CreatedByBase = null;

		/// <summary>
		/// Audit value for the CreatedDate
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual DateTime? CreatedDate
		{
			get => CreatedDateBase;
			internal set => this.CreatedDateBase = value;
		} private DateTime? CreatedDateBase = null;

		/// <summary>
		/// Audit value for the ModifiedBy
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual string ModifiedBy
		{
			get => ModifiedByBase;
			internal set => this.ModifiedByBase = value;
		} private string ModifiedByBase = null;

		/// <summary>
		/// Audit value for the ModifiedDate
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual DateTime? ModifiedDate
		{
			get => ModifiedDateBase;
			internal set => this.ModifiedDateBase = value;
		} private DateTime? ModifiedDateBase = null;

		/// <summary>
		/// Audit value for the Timestamp
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual byte[] Timestamp
		{
			get => TimestampBase;
			internal set => this.TimestampBase = value;
		} private byte[] TimestampBase = null;

		#endregion

		#region Relational Properties

		/// <summary>
		/// This is an abstract method that must be implemented on the object.
		/// It should compare the primary key of the items and return
		/// true if everything is equal.
		/// </summary>
		public override bool IsEquivalent(INHEntityObject item)
		{
			return this.Equals(item as ITask);
		}

		public virtual ICollection<ILog> Task_logLogList
		{
			get
			{
				return _Task_logLogList;
			}
		}

		/// <summary>
		/// Parent 'StatusDomain' object referenced by property 'Status_taskStatusDomain'
		/// </summary>
		public virtual IStatusDomain Status_taskStatusDomain
		{
			get
			{
				return _Status_taskStatusDomain;
			}
			set
			{
				var oldValue = _Status_taskStatusDomain;
				if (!object.ReferenceEquals(_Status_taskStatusDomain, value))
				{
					_Status_taskStatusDomain = value;
					if (value != null)
					{
						this.StatusId = value.ID;
					}
					if (oldValue != null && oldValue.Status_taskTaskList.Contains(this))
					{
						oldValue.Status_taskTaskList.Remove(this);
					}
					if (value != null && !value.Status_taskTaskList.Contains(this))
					{
						value.Status_taskTaskList.Add(this);
					}
				}
			}
		}
	
		#endregion

	}

}
