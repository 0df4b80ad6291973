namespace Tracker.Data.EFDAL.Mocks.Entity
{
	using System;
	using System.ComponentModel;
	using System.Collections.Generic;
	using System.CodeDom.Compiler;
	using System.ComponentModel.DataAnnotations;
	using System.ComponentModel.DataAnnotations.Schema;
	using System.Linq.Expressions;

	using Tracker.Data.EFDAL.Interfaces.Entity;
	using Tracker.Data.EFDAL.Interfaces.Entity.Metadata;

	#region StatusDomain

	/// <summary>
	/// There are no comments for StatusDomain in the schema.
	/// </summary>
	[MetadataType(typeof(StatusDomainMetadata))]
	[GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class StatusDomain : nHydrate.EFCore.DataAccess.NHEntityObject, IStatusDomain
	{

		#region FieldNameConstants

		public enum FieldNameConstants
		{
			/// <summary>
			/// Field mapping for the 'ID' property
			/// </summary>
			[Description("Field mapping for the 'ID' property")]
			[nHydrate.EFCore.Attributes.PrimaryKey()]
			ID,
			/// <summary>
			/// Field mapping for the 'Status' property
			/// </summary>
			[Description("Field mapping for the 'Status' property")]
			Status,
			/// <summary>
			/// Field mapping for the 'CreatedBy' property
			/// </summary>
			[Description("Field mapping for the 'CreatedBy' property")]
			CreatedBy,
			/// <summary>
			/// Field mapping for the 'CreatedDate' property
			/// </summary>
			[Description("Field mapping for the 'CreatedDate' property")]
			CreatedDate,
			/// <summary>
			/// Field mapping for the 'ModifiedBy' property
			/// </summary>
			[Description("Field mapping for the 'ModifiedBy' property")]
			ModifiedBy,
			/// <summary>
			/// Field mapping for the 'ModifiedDate' property
			/// </summary>
			[Description("Field mapping for the 'ModifiedDate' property")]
			ModifiedDate,
		}

		public virtual void SetValue(FieldNameConstants field, object newValue)
		{
			this.SetValue(field, newValue, false);
		}

		public virtual void SetValue(FieldNameConstants field, object newValue, bool fixLength)
		{
			if (field == FieldNameConstants.ID)
			{
				throw new System.Exception("Field '" + field + "' is a primary key and cannot be set!");
			}
			else if (field == FieldNameConstants.Status)
			{
				this.Status = GlobalValues.SetValueHelperInternal((string)newValue, fixLength, GetMaxLength(field));
			}
			else throw new System.Exception("Field '" + field + "' not found!");
		}

		public object GetValue(FieldNameConstants field)
		{
			return this.GetValue(field, null);
		}

		public object GetValue(FieldNameConstants field, object defaultValue)
		{
			if (field == FieldNameConstants.ID)
			{
				return this.ID;
			}
			else if (field == FieldNameConstants.Status)
			{
				return this.Status == null ? defaultValue : this.Status;
			}
			else if (field == FieldNameConstants.CreatedBy)
			{
				return this.CreatedBy == null ? defaultValue : this.CreatedBy;
			}
			else if (field == FieldNameConstants.CreatedDate)
			{
				return this.CreatedDate == null ? defaultValue : this.CreatedDate;
			}
			else if (field == FieldNameConstants.ModifiedBy)
			{
				return this.ModifiedBy == null ? defaultValue : this.ModifiedBy;
			}
			else if (field == FieldNameConstants.ModifiedDate)
			{
				return this.ModifiedDate == null ? defaultValue : this.ModifiedDate;
			}
			else throw new System.Exception("Field '" + field + "' not found!");
		}

		#endregion
		#region Type constants

		public int GetInteger(FieldNameConstants field) { return this.GetInteger(field, int.MinValue); }
		public int GetInteger(FieldNameConstants field, int defaultValue)
		{
			var value = this.GetValue(field, defaultValue);
			if (value is string)
			{
				int ret;
				if (int.TryParse((string)value, out ret)) return ret;
				throw new InvalidCastException();
			}
			else
			{
				return (int)value;
			}
		}

		public double GetDouble(FieldNameConstants field) { return this.GetDouble(field, double.MinValue); }
		public double GetDouble(FieldNameConstants field, double defaultValue)
		{
			var value = this.GetValue(field, defaultValue);
			if (value is string)
			{
				double ret;
				if (double.TryParse((string)value, out ret)) return ret;
				throw new InvalidCastException();
			}
			else
			{
				return (double)value;
			}
		}

		public DateTime GetDateTime(FieldNameConstants field) { return this.GetDateTime(field, DateTime.MinValue); }
		public DateTime GetDateTime(FieldNameConstants field, DateTime defaultValue)
		{
			var value = this.GetValue(field, defaultValue);
			if (value is string)
			{
				DateTime ret;
				if (DateTime.TryParse((string)value, out ret)) return ret;
				throw new InvalidCastException();
			}
			else
			{
				return (DateTime)value;
			}
		}

		public string GetString(FieldNameConstants field) { return this.GetString(field, string.Empty); }
		public string GetString(FieldNameConstants field, string defaultValue)
		{
			var value = this.GetValue(field, defaultValue);
			if (value is string)
			{
				return (string)value;
			}
			else
			{
				return value.ToString();
			}
		}

		#endregion
		#region Constructor

		protected nHydrate.EFCore.DataAccess.IPrimaryKey _primaryKey = null;

		public StatusDomain() : base()
		{
			((System.Collections.ObjectModel.ObservableCollection<Tracker.Data.EFDAL.Interfaces.Entity.ILog>)this._Status_logLogList).CollectionChanged += (sender, e) =>
			{
				if (e.NewItems != null)
				{
					foreach (Tracker.Data.EFDAL.Interfaces.Entity.ILog o in e.NewItems)
					{
						if (o.Status_logStatusDomain != this)
						{
							o.Status_logStatusDomain = this;
						}
					}
				}
				if (e.OldItems != null)
				{
					foreach (Tracker.Data.EFDAL.Interfaces.Entity.ILog o in e.OldItems)
					{
						if (o.Status_logStatusDomain == this)
						{
							o.Status_logStatusDomain = null;
						}
					}
				}
			};
			((System.Collections.ObjectModel.ObservableCollection<Tracker.Data.EFDAL.Interfaces.Entity.ITask>)this._Status_taskTaskList).CollectionChanged += (sender, e) =>
			{
				if (e.NewItems != null)
				{
					foreach (Tracker.Data.EFDAL.Interfaces.Entity.ITask o in e.NewItems)
					{
						if (o.Status_taskStatusDomain != this)
						{
							o.Status_taskStatusDomain = this;
						}
					}
				}
				if (e.OldItems != null)
				{
					foreach (Tracker.Data.EFDAL.Interfaces.Entity.ITask o in e.OldItems)
					{
						if (o.Status_taskStatusDomain == this)
						{
							o.Status_taskStatusDomain = null;
						}
					}
				}
			};
		}
		#endregion
		#region Properties

		private int _ID;
		[Browsable(true)]
		[ReadOnly(true)]
		[DisplayName("ID")]
		[Key()]
		public virtual int ID
		{
			get => this._ID;
			set => this._ID = value;
		}

		private string _Status;
		[Browsable(true)]
		[DisplayName("Status")]
		public virtual string Status
		{
			get => this._Status;
			set => this._Status = value;
		}

		private string _CreatedBy;
		[Browsable(false)]
		public virtual string CreatedBy
		{
			get => this._CreatedBy;
			internal set => this._CreatedBy = value;
		}

		private DateTime? _CreatedDate;
		[Browsable(false)]
		public virtual DateTime? CreatedDate
		{
			get => this._CreatedDate;
			internal set => this._CreatedDate = value;
		}

		private string _ModifiedBy;
		[Browsable(false)]
		public virtual string ModifiedBy
		{
			get => this._ModifiedBy;
			internal set => this._ModifiedBy = value;
		}

		private DateTime? _ModifiedDate;
		[Browsable(false)]
		public virtual DateTime? ModifiedDate
		{
			get => this._ModifiedDate;
			internal set => this._ModifiedDate = value;
		}

		private byte[] _Timestamp;
		[Browsable(false)]
		public virtual byte[] Timestamp
		{
			get => this._Timestamp;
			internal set => this._Timestamp = value;
		}

		#endregion
		#region Extended Properties

		public override bool IsEquivalent(nHydrate.EFCore.DataAccess.INHEntityObject item)
		{
			return this.Equals(item as Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain);
		}
		#endregion
		#region One to Many

		private ICollection<Tracker.Data.EFDAL.Interfaces.Entity.ILog> _Status_logLogList = new System.Collections.ObjectModel.ObservableCollection<Tracker.Data.EFDAL.Interfaces.Entity.ILog>();
		public virtual ICollection<Tracker.Data.EFDAL.Interfaces.Entity.ILog> Status_logLogList
		{
			get
			{
				return this._Status_logLogList;
			}
		}

		private ICollection<Tracker.Data.EFDAL.Interfaces.Entity.ITask> _Status_taskTaskList = new System.Collections.ObjectModel.ObservableCollection<Tracker.Data.EFDAL.Interfaces.Entity.ITask>();
		public virtual ICollection<Tracker.Data.EFDAL.Interfaces.Entity.ITask> Status_taskTaskList
		{
			get
			{
				return this._Status_taskTaskList;
			}
		}
		#endregion
		#region IBusinessObject
		object nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetValue(System.Enum field) { return this.GetValue((StatusDomain.FieldNameConstants) field, null); }
		object nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetValue(System.Enum field, object defaultValue) { return this.GetValue((StatusDomain.FieldNameConstants)field, defaultValue); }
		void nHydrate.EFCore.DataAccess.IBusinessObject.SetValue(System.Enum field, object newValue) { this.SetValue((FieldNameConstants)field, newValue); }

		System.Type nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetFieldNameConstants() { return typeof(StatusDomain.FieldNameConstants); }
		int nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetMaxLength(System.Enum field) { return GetMaxLength((FieldNameConstants)field); }
		public static int GetMaxLength(FieldNameConstants field)
		{
			switch (field)
			{
				case StatusDomain.FieldNameConstants.ID:
					return 0;
				case StatusDomain.FieldNameConstants.Status:
					return 50;
				default:
					return 0;
			}
		}

		public static Type GetFieldType(FieldNameConstants field)
		{
			var itm = new StatusDomain();
			return ((nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject)itm).GetFieldType((System.Enum)field);
		}

		Type nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetFieldType(System.Enum field)
		{
			if (field.GetType() != typeof(StatusDomain.FieldNameConstants))
			{
				throw new Exception("The '" + field.GetType().ReflectedType.ToString() + ".FieldNameConstants' value is not valid. The field parameter must be of type '" + this.GetType().ToString() + ".FieldNameConstants'.");
			}

			var thisField = (FieldNameConstants)field;
			switch (thisField)
			{
				case StatusDomain.FieldNameConstants.ID:
					return typeof(int);
				case StatusDomain.FieldNameConstants.Status:
					return typeof(string);
				default:
					return null;
			}
		}

		bool nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.IsEquivalent(nHydrate.EFCore.DataAccess.INHEntityObject item)
		{
			return this.Equals(item as Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain);
		}

		nHydrate.EFCore.DataAccess.IPrimaryKey nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.PrimaryKey { get { if (_primaryKey == null) _primaryKey = new StatusDomainPrimaryKey(ID); return _primaryKey; } }

		#endregion
		#region IAuditable

		string nHydrate.EFCore.DataAccess.IAuditable.CreatedBy { get { return this.CreatedBy; } }
		DateTime? nHydrate.EFCore.DataAccess.IAuditable.CreatedDate { get { return this.CreatedDate; } }
		bool nHydrate.EFCore.DataAccess.IAuditable.IsCreateAuditImplemented { get { return true; } }
		bool nHydrate.EFCore.DataAccess.IAuditable.IsModifyAuditImplemented { get { return true; } }
		bool nHydrate.EFCore.DataAccess.IAuditable.IsTimestampAuditImplemented { get { return true; } }
		string nHydrate.EFCore.DataAccess.IAuditable.ModifiedBy { get { return this.ModifiedBy; } }
		DateTime? nHydrate.EFCore.DataAccess.IAuditable.ModifiedDate { get { return this.ModifiedDate; } }
		byte[] nHydrate.EFCore.DataAccess.IAuditable.TimeStamp { get { return this.Timestamp; } }

		internal virtual void ResetModifiedBy(string modifier)
		{
			if (this.ModifiedBy != modifier)
				this.ModifiedBy = modifier;
		}

		internal virtual void ResetCreatedBy(string modifier)
		{
			if (this.CreatedBy != modifier)
				this.CreatedBy = modifier;

			ResetModifiedBy(modifier);
		}

		#endregion
		#region IEquatable

		bool IEquatable<Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain>.Equals(Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain other)
		{
			return this.Equals((object)other);
		}

		public override bool Equals(object obj)
		{
			var other = obj as StatusDomain;
			if (other == null) return false;
			return other.ID == this.ID && other.Status == this.Status;
		}
		#endregion
		#region IDataErrorInfo

		string System.ComponentModel.IDataErrorInfo.Error
		{
			get { return this.GetObjectDataErrorInfo(); }
		}

		string System.ComponentModel.IDataErrorInfo.this[string columnName]
		{
			get
			{
				if (string.IsNullOrEmpty(columnName)) return string.Empty;

				string ret = this.GetObjectPropertyDataErrorInfo(columnName);

				if (string.IsNullOrEmpty(ret))
				{
					columnName = columnName.ToLower();
					switch (columnName)
					{
						default:
							break;
					}
				}
				return ret;
			}
		}

		#endregion
	}

	#endregion

}
