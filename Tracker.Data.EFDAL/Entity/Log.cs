/*
 * Defines the Log entity, which is mapped to the dbo.Log table and tracked by Entity Framework as
 * an EntityObject. Each scalar setter brackets its field write with
 * ReportPropertyChanging/ReportPropertyChanged so the context records the change.
 * FieldNameConstants drives a generic access layer: GetMaxLength, GetFieldType, GetValue and
 * SetValue switch on it, and the explicit IReadOnlyBusinessObject members cast their Enum argument
 * and forward to them. The navigation properties reach related Task and StatusDomain rows through
 * the RelationshipManager, using the association and role names declared in EdmRelationships.cs.
 * The audit columns have protected internal setters and are filled through ResetCreatedBy and
 * ResetModifiedBy.
 */
using System;
using System.Linq;

namespace Tracker.Data.EFDAL.Entity
{
	#region Log

	/// <summary>
	/// Represents the '[dbo].[Log]' mapped table
	/// Entity Type: Standard
	/// </summary>
	[global::System.Serializable]
	[global::System.Data.Entity.Core.Objects.DataClasses.EdmEntityType(NamespaceName=@"Tracker.Data.EFDAL.Entity", Name=@"Log")]
	[global::nHydrate.EFCore.Attributes.EntityMetadata("Log", false, true, true, true, "", true, false, false, "dbo")]
	[global::nHydrate.EFCore.Attributes.FieldNameConstantsAttribute(typeof(FieldNameConstants))]
	[global::System.ComponentModel.DataAnnotations.MetadataType(typeof(global::Tracker.Data.EFDAL.Interfaces.Entity.Metadata.LogMetadata))]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class Log : global::nHydrate.EFCore.DataAccess.NHEntityObject, global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject, global::Tracker.Data.EFDAL.Entity.IEntityWithContext, global::Tracker.Data.EFDAL.Interfaces.Entity.ILog, global::nHydrate.EFCore.DataAccess.IAuditable
	{
		#region Variables

		/// <summary>
		/// These are the backing fields of the audit columns. Their setters run no equality or
		/// length check.
		/// </summary>
		protected string _createdby;
		protected global::System.Nullable<global::System.DateTime> _createddate;
		protected string _modifiedby;
		protected global::System.Nullable<global::System.DateTime> _modifieddate;
		/// <summary>
		/// This is the row-version byte array. It is exposed as Timestamp and through
		/// IAuditable.TimeStamp.
		/// </summary>
		protected byte[] _timestamp;
		protected int _iD;
		protected global::System.Nullable<decimal> _hours;
		protected string _description;
		protected string _note;
		protected global::System.Nullable<int> _taskId;
		protected global::System.Nullable<global::System.DateTime> _updateTime;
		protected global::System.Nullable<int> _statusId;

		#endregion

		#region Properties

		/// <summary>
		/// ID is the entity key (EntityKeyProperty=true). SetValue refuses to write it, so only
		/// this setter can change it.
		/// </summary>
		[global::System.ComponentModel.DataAnnotations.Key]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual int ID
		{
			get { return this._iD; }
			set
			{
				// Assigning the value the field already holds returns here. No change
				// notifications fire, and the property is not reported as changed.
				if ((value == this._iD)) return;
				// The Changing/Changed pair must wrap the field write so the change tracker sees
				// the value both before and after it.
				this.ReportPropertyChanging("ID");
				this._iD = value;
				this.ReportPropertyChanged("ID");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual global::System.Nullable<decimal> Hours
		{
			get { return this._hours; }
			set
			{
				// For Nullable<decimal>, == is lifted: null == null is true and null == 0 is
				// false. Assigning null to a null Hours is therefore a no-op.
				if ((value == this._hours)) return;
				this.ReportPropertyChanging("Hours");
				this._hours = value;
				this.ReportPropertyChanged("Hours");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual string Description
		{
			get { return this._description; }
			set
			{
				// String == compares content ordinally, so an equal string that is a different
				// instance is still skipped.
				if ((value == this._description)) return;
				// The length check runs before ReportPropertyChanging, so a rejected value leaves
				// the field and the tracker untouched. For example, a 6001-character text exceeds
				// GetMaxLength(Description) = 6000 and throws. Null always passes the check.
				if (((value != null) && (value.Length > GetMaxLength(FieldNameConstants.Description))))
				{
					// The message embeds the entire rejected text, which for Description can be
					// several thousand characters.
					throw new global::System.Exception(string.Format("The data \'{0}\' is too large for the {1} field which has a length of {2}.", value, "Log.Description", GetMaxLength(FieldNameConstants.Description)));
				}
				this.ReportPropertyChanging("Description");
				this._description = value;
				this.ReportPropertyChanged("Description");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual string Note
		{
			get { return this._note; }
			set
			{
				if ((value == this._note)) return;
				// GetMaxLength(Note) is 1, so "ab" throws here, while "a", "" and null are
				// accepted.
				if (((value != null) && (value.Length > GetMaxLength(FieldNameConstants.Note))))
				{
					throw new global::System.Exception(string.Format("The data \'{0}\' is too large for the {1} field which has a length of {2}.", value, "Log.Note", GetMaxLength(FieldNameConstants.Note)));
				}
				this.ReportPropertyChanging("Note");
				this._note = value;
				this.ReportPropertyChanged("Note");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual global::System.Nullable<int> TaskId
		{
			get { return this._taskId; }
			set
			{
				// As with the other nullable setters, assigning null over null, or the same number
				// again, raises no events.
				if ((value == this._taskId)) return;
				this.ReportPropertyChanging("TaskId");
				this._taskId = value;
				this.ReportPropertyChanged("TaskId");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual global::System.Nullable<global::System.DateTime> UpdateTime
		{
			get { return this._updateTime; }
			set
			{
				if ((value == this._updateTime)) return;
				this.ReportPropertyChanging("UpdateTime");
				this._updateTime = value;
				this.ReportPropertyChanged("UpdateTime");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual global::System.Nullable<int> StatusId
		{
			get { return this._statusId; }
			set
			{
				if ((value == this._statusId)) return;
				this.ReportPropertyChanging("StatusId");
				this._statusId = value;
				this.ReportPropertyChanged("StatusId");
			}
		}

		/// <summary>
		/// Browsable(false) hides the audit members from property grids. The protected internal
		/// setter keeps outside code from writing them.
		/// </summary>
		[global::System.ComponentModel.Browsable(false)]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual string CreatedBy
		{
			get { return this._createdby; }
			protected internal set
			{
				// Unlike the data setters, this one has no equality check, so every assignment
				// raises change events even for an unchanged value. ResetCreatedBy and
				// ResetModifiedBy compare before assigning to avoid that.
				this.ReportPropertyChanging("CreatedBy");
				this._createdby = value;
				this.ReportPropertyChanged("CreatedBy");
			}
		}

		[global::System.ComponentModel.Browsable(false)]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual global::System.Nullable<global::System.DateTime> CreatedDate
		{
			get { return this._createddate; }
			protected internal set
			{
				this.ReportPropertyChanging("CreatedDate");
				this._createddate = value;
				this.ReportPropertyChanged("CreatedDate");
			}
		}

		[global::System.ComponentModel.Browsable(false)]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual string ModifiedBy
		{
			get { return this._modifiedby; }
			protected internal set
			{
				this.ReportPropertyChanging("ModifiedBy");
				this._modifiedby = value;
				this.ReportPropertyChanged("ModifiedBy");
			}
		}

		[global::System.ComponentModel.Browsable(false)]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual global::System.Nullable<global::System.DateTime> ModifiedDate
		{
			get { return this._modifieddate; }
			protected internal set
			{
				this.ReportPropertyChanging("ModifiedDate");
				this._modifieddate = value;
				this.ReportPropertyChanged("ModifiedDate");
			}
		}

		/// <summary>
		/// Timestamp has no FieldNameConstants member, so GetValue, SetValue, GetMaxLength and
		/// GetFieldType cannot reach it. GetTableFromFieldNameSqlMapping does accept "timestamp".
		/// </summary>
		[global::System.ComponentModel.Browsable(false)]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual byte[] Timestamp
		{
			get { return this._timestamp; }
			protected internal set
			{
				this.ReportPropertyChanging("Timestamp");
				this._timestamp = value;
				this.ReportPropertyChanged("Timestamp");
			}
		}

		#endregion

		#region Property Help

		/// <summary>
		/// These members are the keys for the generic accessors. Their explicit numbers are what a
		/// cast from System.Enum in the interface members resolves against.
		/// </summary>
		public enum FieldNameConstants
		{
			[global::System.ComponentModel.Description("Field mapping for the \'Description\' property")]
			Description = 0,
			[global::System.ComponentModel.Description("Field mapping for the \'Hours\' property")]
			Hours = 1,
			/// <summary>
			/// PrimaryKey marks ID as the key and ReadOnly(true) marks it read-only. SetValue(ID,
			/// ...) throws accordingly.
			/// </summary>
			[global::System.ComponentModel.Description("Field mapping for the \'ID\' property")]
			[global::nHydrate.EFCore.Attributes.PrimaryKeyAttribute()]
			[global::System.ComponentModel.ReadOnly(true)]
			ID = 2,
			[global::System.ComponentModel.Description("Field mapping for the \'Note\' property")]
			Note = 3,
			[global::System.ComponentModel.Description("Field mapping for the \'StatusId\' property")]
			StatusId = 4,
			[global::System.ComponentModel.Description("Field mapping for the \'TaskId\' property")]
			TaskId = 5,
			[global::System.ComponentModel.Description("Field mapping for the \'UpdateTime\' property")]
			UpdateTime = 6,
			[global::System.ComponentModel.Description("Field mapping for the \'CreatedBy\' property")]
			CreatedBy = 7,
			[global::System.ComponentModel.Description("Field mapping for the \'CreatedDate\' property")]
			CreatedDate = 8,
			[global::System.ComponentModel.Description("Field mapping for the \'ModifiedBy\' property")]
			ModifiedBy = 9,
			[global::System.ComponentModel.Description("Field mapping for the \'ModifiedDate\' property")]
			ModifiedDate = 10,
		}

		// The lengths are those of LogMetadata; other members give 0.
		public static int GetMaxLength(FieldNameConstants field)
		{
			// The 0 returned by the default case means no limit: SetValueHelperInternal only
			// truncates when maxLength > 0, and Hours or ID never reach a length check anyway.
			switch (field)
			{
				case FieldNameConstants.Description:
					return 6000;
				case FieldNameConstants.Note:
					return 1;
				default:
					return 0;
			}
		}
		/// <summary>
		/// The explicit interface members cast the Enum argument to FieldNameConstants and delegate
		/// to the typed static versions, so both paths always give the same answers.
		/// </summary>
		int global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetMaxLength(global::System.Enum field)
		{
			return GetMaxLength(((FieldNameConstants)(field)));
		}

		global::System.Type global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetFieldNameConstants()
		{
			return typeof(FieldNameConstants);
		}

		// Returns null for the audit members, which have no case here.
		public static global::System.Type GetFieldType(FieldNameConstants field)
		{
			switch (field)
			{
				case FieldNameConstants.Description:
				case FieldNameConstants.Note:
					return typeof(string);
				case FieldNameConstants.Hours:
					return typeof(global::System.Nullable<decimal>);
				case FieldNameConstants.ID:
					return typeof(int);
				case FieldNameConstants.StatusId:
				case FieldNameConstants.TaskId:
					return typeof(global::System.Nullable<int>);
				case FieldNameConstants.UpdateTime:
					return typeof(global::System.Nullable<global::System.DateTime>);
				default:
					return null;
			}
		}
		global::System.Type global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetFieldType(global::System.Enum field)
		{
			return GetFieldType(((FieldNameConstants)(field)));
		}
		object global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetValue(global::System.Enum field)
		{
			return GetValue(((FieldNameConstants)(field)), null);
		}

		object global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetValue(global::System.Enum field, object defaultValue)
		{
			return GetValue(((FieldNameConstants)(field)), defaultValue);
		}
		global::nHydrate.EFCore.DataAccess.IPrimaryKey global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.PrimaryKey
		{
			get { return null; }
		}

		public object GetValue(FieldNameConstants field)
		{
			return GetValue(field, null);
		}

		// Null values and empty nullable members fall back to defaultValue.
		public object GetValue(FieldNameConstants field, object defaultValue)
		{
			switch (field)
			{
				case FieldNameConstants.Description: return this.Description ?? defaultValue;
				// A Nullable that has a value boxes as its underlying type. For example, Hours =
				// 2.5 returns a boxed decimal 2.5, while Hours = null with a defaultValue of 0m
				// returns 0m.
				case FieldNameConstants.Hours: return this.Hours.HasValue ? this.Hours : defaultValue;
				// ID is not nullable, so defaultValue is never used for the key.
				case FieldNameConstants.ID: return this.ID;
				case FieldNameConstants.Note: return this.Note ?? defaultValue;
				case FieldNameConstants.StatusId: return this.StatusId.HasValue ? this.StatusId : defaultValue;
				case FieldNameConstants.TaskId: return this.TaskId.HasValue ? this.TaskId : defaultValue;
				case FieldNameConstants.UpdateTime: return this.UpdateTime.HasValue ? this.UpdateTime : defaultValue;
				case FieldNameConstants.CreatedBy: return this.CreatedBy ?? defaultValue;
				case FieldNameConstants.CreatedDate: return this.CreatedDate.HasValue ? this.CreatedDate : defaultValue;
				case FieldNameConstants.ModifiedBy: return this.ModifiedBy ?? defaultValue;
				case FieldNameConstants.ModifiedDate: return this.ModifiedDate.HasValue ? this.ModifiedDate : defaultValue;
				// This case is reached only for numbers outside the enum, for example
				// (FieldNameConstants)99.
				default: throw new global::System.Exception("Field \'" + field + "\' not found!");
			}
		}

		/// <summary>
		/// Passing fixLength false means an over-long string is not cut and the property setter
		/// throws instead.
		/// </summary>
		public virtual void SetValue(FieldNameConstants field, object newValue)
		{
			SetValue(field, newValue, false);
		}

		// The key and the audit members cannot be written through this path.
		public virtual void SetValue(FieldNameConstants field, object newValue, bool fixLength)
		{
			switch (field)
			{
				case FieldNameConstants.ID:
					throw new global::System.Exception("Field \'" + field + "\' is a primary key and cannot be set!");
				case FieldNameConstants.Description:
					// With fixLength true, a 7000-character string is cut to 6000 characters
					// before the Description setter sees it. With false, it reaches the setter
					// whole and the setter throws.
					this.Description = global::Tracker.Data.EFDAL.Entity.GlobalValues.SetValueHelperInternal(((string)(newValue)), fixLength, GetMaxLength(field));
					break;
				case FieldNameConstants.Note:
					// With fixLength true, "xyz" becomes "x" because the Note limit is 1. The
					// (string) cast throws InvalidCastException for a non-string, while null
					// passes through.
					this.Note = global::Tracker.Data.EFDAL.Entity.GlobalValues.SetValueHelperInternal(((string)(newValue)), fixLength, GetMaxLength(field));
					break;
				case FieldNameConstants.Hours:
					// This is an unboxing cast. Null gives a null Hours, and a boxed decimal
					// works. A boxed int, however, throws InvalidCastException, because unboxing
					// needs the exact underlying type.
					this.Hours = ((global::System.Nullable<decimal>)(newValue));
					break;
				case FieldNameConstants.StatusId:
					// The same exact-type rule applies here: a boxed int or null is accepted, but
					// a boxed long or short throws.
					this.StatusId = ((global::System.Nullable<int>)(newValue));
					break;
				case FieldNameConstants.TaskId:
					this.TaskId = ((global::System.Nullable<int>)(newValue));
					break;
				case FieldNameConstants.UpdateTime:
					this.UpdateTime = ((global::System.Nullable<global::System.DateTime>)(newValue));
					break;
				// CreatedBy, CreatedDate, ModifiedBy and ModifiedDate have no case here, so they
				// fall through to this exception too.
				default:
					throw new global::System.Exception("Field \'" + field + "\' not found!");
			}
		}

		#endregion

		#region Associations

		/// <summary>
		/// Represents the 'FK_Status_log_Log_StatusDomain' association.
		/// </summary>
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty(@"Tracker.Data.EFDAL.Entity", @"FK_Status_log_Log_StatusDomain", @"Status_logStatusDomain")]
		[global::System.Xml.Serialization.XmlIgnore()]
		[global::System.Xml.Serialization.SoapIgnore()]
		public virtual global::Tracker.Data.EFDAL.Entity.StatusDomain Status_logStatusDomain
		{
			// Both accessors look up the reference by the qualified association name and the
			// target role name. These strings must match the EdmRelationship attributes in
			// EdmRelationships.cs, or the lookup fails.
			get { return ((global::System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Tracker.Data.EFDAL.Entity.StatusDomain>("Tracker.Data.EFDAL.Entity.FK_Status_log_Log_StatusDomain", "Status_logStatusDomain").Value; }
			set { ((global::System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Tracker.Data.EFDAL.Entity.StatusDomain>("Tracker.Data.EFDAL.Entity.FK_Status_log_Log_StatusDomain", "Status_logStatusDomain").Value = value; }
		}
		/// <summary>
		/// The interface setter casts to the concrete StatusDomain. Null passes through, but any
		/// other IStatusDomain implementation throws InvalidCastException.
		/// </summary>
		global::Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain global::Tracker.Data.EFDAL.Interfaces.Entity.ILog.Status_logStatusDomain
		{
			get { return this.Status_logStatusDomain; }
			set { this.Status_logStatusDomain = (global::Tracker.Data.EFDAL.Entity.StatusDomain)value; }
		}

		/// <summary>
		/// Represents the 'FK_Task_log_Log_Task' association.
		/// </summary>
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty(@"Tracker.Data.EFDAL.Entity", @"FK_Task_log_Log_Task", @"Task_logTask")]
		[global::System.Xml.Serialization.XmlIgnore()]
		[global::System.Xml.Serialization.SoapIgnore()]
		public virtual global::Tracker.Data.EFDAL.Entity.Task Task_logTask
		{
			get { return ((global::System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Tracker.Data.EFDAL.Entity.Task>("Tracker.Data.EFDAL.Entity.FK_Task_log_Log_Task", "Task_logTask").Value; }
			set { ((global::System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Tracker.Data.EFDAL.Entity.Task>("Tracker.Data.EFDAL.Entity.FK_Task_log_Log_Task", "Task_logTask").Value = value; }
		}
		/// <summary>
		/// As with the status association, the cast allows null or a Task instance and rejects any
		/// other ITask implementation.
		/// </summary>
		global::Tracker.Data.EFDAL.Interfaces.Entity.ITask global::Tracker.Data.EFDAL.Interfaces.Entity.ILog.Task_logTask
		{
			get { return this.Task_logTask; }
			set { this.Task_logTask = (global::Tracker.Data.EFDAL.Entity.Task)value; }
		}

		#endregion

		#region ObjectQuery Helpers

		// Every known column lives in the one Log table; case is ignored.
		internal static string GetTableFromFieldNameSqlMapping(string field)
		{
			// Names are matched after ToLower, so "TaskId" and "TASKID" both map to "Log". An
			// unknown name such as "Foo" throws, and a null field throws NullReferenceException on
			// the ToLower call.
			switch (field.ToLower())
			{
				case "id":
				case "hours":
				case "description":
				case "note":
				case "taskid":
				case "updatetime":
				case "statusid":
				case "createdby":
				case "createddate":
				case "modifiedby":
				case "modifieddate":
				case "timestamp":
					return @"Log";
				default:
					throw new global::System.Exception("The select clause is not valid.");
			}
		}

		#endregion

		#region IEntityWithContext

		/// <summary>
		/// This member only stores and returns the context; nothing in this class sets it.
		/// </summary>
		global::Tracker.Data.EFDAL.DataEntities IEntityWithContext.Context
		{
			get { return this._internalContext; }
			set { this._internalContext = value; }
		}
		private global::Tracker.Data.EFDAL.DataEntities _internalContext = null;

		#endregion
		#region IAuditable

		string global::nHydrate.EFCore.DataAccess.IAuditable.CreatedBy
		{
			get { return this.CreatedBy; }
		}

		global::System.Nullable<global::System.DateTime> global::nHydrate.EFCore.DataAccess.IAuditable.CreatedDate
		{
			get { return this.CreatedDate; }
		}

		/// <summary>
		/// The three Is...Implemented flags are true because the entity carries the created,
		/// modified and timestamp columns that the IAuditable getters expose.
		/// </summary>
		bool global::nHydrate.EFCore.DataAccess.IAuditable.IsCreateAuditImplemented
		{
			get { return true; }
		}

		bool global::nHydrate.EFCore.DataAccess.IAuditable.IsModifyAuditImplemented
		{
			get { return true; }
		}

		bool global::nHydrate.EFCore.DataAccess.IAuditable.IsTimestampAuditImplemented
		{
			get { return true; }
		}

		string global::nHydrate.EFCore.DataAccess.IAuditable.ModifiedBy
		{
			get { return this.ModifiedBy; }
		}

		global::System.Nullable<global::System.DateTime> global::nHydrate.EFCore.DataAccess.IAuditable.ModifiedDate
		{
			get { return this.ModifiedDate; }
		}

		byte[] global::nHydrate.EFCore.DataAccess.IAuditable.TimeStamp
		{
			get { return this.Timestamp; }
		}

		/// <summary>
		/// Comparing first keeps the unconditional ModifiedBy setter from raising change events
		/// when the modifier is already set.
		/// </summary>
		internal virtual void ResetModifiedBy(string modifier)
		{
			if (this.ModifiedBy != modifier) this.ModifiedBy = modifier;
		}

		/// <summary>
		/// Creation stamps ModifiedBy as well. For example, ResetCreatedBy("u1") on a fresh entity
		/// sets both CreatedBy and ModifiedBy to "u1", while a second call with "u1" changes
		/// nothing.
		/// </summary>
		internal virtual void ResetCreatedBy(string modifier)
		{
			if (this.CreatedBy != modifier) this.CreatedBy = modifier;
			this.ResetModifiedBy(modifier);
		}

		#endregion
	}
	#endregion
}
