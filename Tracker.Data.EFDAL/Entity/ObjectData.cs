/*
 * Defines the ObjectData entity for the Entity Framework layer: an optional attribute id, an
 * optional integer key, a string value of at most 255 characters, and create, modify and timestamp
 * audit fields. Each public setter reports the change before and after writing its backing field.
 * FieldNameConstants drives the name-based access: GetValue, SetValue, GetFieldType and
 * GetMaxLength switch on it. The explicit IReadOnlyBusinessObject members cast a plain Enum to
 * FieldNameConstants and call those methods. Audit fields have protected internal setters, are
 * written through ResetCreatedBy and ResetModifiedBy, and are exposed read-only through
 * IAuditable.
 */
using System;
using System.Linq;

namespace Tracker.Data.EFDAL.Entity
{
	#region ObjectData

	/// <summary>
	/// Represents the '[dbo].[ObjectData]' mapped table
	/// Entity Type: Standard
	/// </summary>
	[global::System.Serializable]
	[global::System.Data.Entity.Core.Objects.DataClasses.EdmEntityType(NamespaceName=@"Tracker.Data.EFDAL.Entity", Name=@"ObjectData")]
	[global::nHydrate.EFCore.Attributes.EntityMetadata("ObjectData", false, true, true, true, "", true, false, false, "dbo")]
	[global::nHydrate.EFCore.Attributes.FieldNameConstantsAttribute(typeof(FieldNameConstants))]
	[global::System.ComponentModel.DataAnnotations.MetadataType(typeof(global::Tracker.Data.EFDAL.Interfaces.Entity.Metadata.ObjectDataMetadata))]
	[global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	public class ObjectData : global::nHydrate.EFCore.DataAccess.NHEntityObject, global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject, global::Tracker.Data.EFDAL.Entity.IEntityWithContext, global::Tracker.Data.EFDAL.Interfaces.Entity.IObjectData, global::nHydrate.EFCore.DataAccess.IAuditable
	{
		#region Variables

		/// <summary>
		/// Backing fields for the properties below; the audit and timestamp fields change only
		/// through their protected internal setters.
		/// </summary>
		protected string _createdby;
		protected global::System.Nullable<global::System.DateTime> _createddate;
		protected string _modifiedby;
		protected global::System.Nullable<global::System.DateTime> _modifieddate;
		protected byte[] _timestamp;
		protected int _iD;
		protected global::System.Nullable<int> _attributeId;
		protected global::System.Nullable<int> _key;
		protected string _value;

		#endregion

		#region Properties

		[global::System.ComponentModel.DataAnnotations.Key]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual int ID
		{
			get { return this._iD; }
			set
			{
				// Assigning the current value returns here, so no change is reported and the
				// entity is not marked modified.
				if ((value == this._iD)) return;
				this.ReportPropertyChanging("ID");
				this._iD = value;
				this.ReportPropertyChanged("ID");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual global::System.Nullable<int> AttributeId
		{
			get { return this._attributeId; }
			set
			{
				// The lifted equality on int? treats null equal to null and null unequal to any
				// number, so moving from null to 5 is reported but null to null is not.
				if ((value == this._attributeId)) return;
				this.ReportPropertyChanging("AttributeId");
				this._attributeId = value;
				this.ReportPropertyChanged("AttributeId");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual global::System.Nullable<int> Key
		{
			get { return this._key; }
			set
			{
				if ((value == this._key)) return;
				this.ReportPropertyChanging("Key");
				this._key = value;
				this.ReportPropertyChanged("Key");
			}
		}

		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual string Value
		{
			get { return this._value; }
			set
			{
				if ((value == this._value)) return;
				// The length check comes before ReportPropertyChanging, so an oversize value
				// throws with nothing reported and the old value kept. With the limit of 255, a
				// 255-character string is stored, a 256-character one throws, and null always
				// passes.
				if (((value != null) && (value.Length > GetMaxLength(FieldNameConstants.Value))))
				{
					// The message embeds the whole rejected value, the qualified field name and
					// the limit.
					throw new global::System.Exception(string.Format("The data \'{0}\' is too large for the {1} field which has a length of {2}.", value, "ObjectData.Value", GetMaxLength(FieldNameConstants.Value)));
				}
				this.ReportPropertyChanging("Value");
				this._value = value;
				this.ReportPropertyChanged("Value");
			}
		}

		[global::System.ComponentModel.Browsable(false)]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual string CreatedBy
		{
			get { return this._createdby; }
			// Unlike the data setters, the audit setters have no equality check, so assigning the
			// same value still reports a change; ResetCreatedBy and ResetModifiedBy compare first
			// to avoid that.
			protected internal set
			{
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

		[global::System.ComponentModel.Browsable(false)]
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
		[global::System.Runtime.Serialization.DataMemberAttribute()]
		public virtual byte[] Timestamp
		{
			get { return this._timestamp; }
			// Timestamp has no FieldNameConstants member, so GetValue, SetValue and GetFieldType
			// cannot reach it; IAuditable.TimeStamp reads it.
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
		/// The numbers are not in declaration order (AttributeId is 0, ID is 1), so code storing
		/// these as integers must use the values, not property order.
		/// </summary>
		public enum FieldNameConstants
		{
			[global::System.ComponentModel.Description("Field mapping for the \'AttributeId\' property")]
			AttributeId = 0,
			[global::System.ComponentModel.Description("Field mapping for the \'ID\' property")]
			[global::nHydrate.EFCore.Attributes.PrimaryKeyAttribute()]
			[global::System.ComponentModel.ReadOnly(true)]
			ID = 1,
			[global::System.ComponentModel.Description("Field mapping for the \'Key\' property")]
			Key = 2,
			[global::System.ComponentModel.Description("Field mapping for the \'Value\' property")]
			Value = 3,
			[global::System.ComponentModel.Description("Field mapping for the \'CreatedBy\' property")]
			CreatedBy = 4,
			[global::System.ComponentModel.Description("Field mapping for the \'CreatedDate\' property")]
			CreatedDate = 5,
			[global::System.ComponentModel.Description("Field mapping for the \'ModifiedBy\' property")]
			ModifiedBy = 6,
			[global::System.ComponentModel.Description("Field mapping for the \'ModifiedDate\' property")]
			ModifiedDate = 7,
		}

		// The length is that of ObjectDataMetadata; other members give 0.
		public static int GetMaxLength(FieldNameConstants field)
		{
			// GetMaxLength(Value) returns 255, the limit used by the Value setter and SetValue;
			// GetMaxLength(Key) or any other member returns 0.
			switch (field)
			{
				case FieldNameConstants.Value:
					return 255;
				default:
					return 0;
			}
		}
		int global::nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetMaxLength(global::System.Enum field)
		{
			// The interface overloads here and below convert the Enum argument with a cast and
			// delegate, so all logic lives in the static and public methods.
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
				case FieldNameConstants.ID:
					return typeof(int);
				case FieldNameConstants.AttributeId:
					return typeof(global::System.Nullable<int>);
				case FieldNameConstants.Key:
					return typeof(global::System.Nullable<int>);
				case FieldNameConstants.Value:
					return typeof(string);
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
			// Through the interface, PrimaryKey gives null instead of an IPrimaryKey object; the
			// key is read from ID.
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
				// ID is a plain int and never null, so defaultValue is never used for it.
				case FieldNameConstants.ID: return this.ID;
				// A present int? boxes as a plain int: AttributeId 7 returns a boxed 7, while null
				// returns defaultValue, which is null through the one-argument overload.
				case FieldNameConstants.AttributeId: return this.AttributeId.HasValue ? this.AttributeId : defaultValue;
				case FieldNameConstants.Key: return this.Key.HasValue ? this.Key : defaultValue;
				case FieldNameConstants.Value: return this.Value ?? defaultValue;
				case FieldNameConstants.CreatedBy: return this.CreatedBy ?? defaultValue;
				case FieldNameConstants.CreatedDate: return this.CreatedDate.HasValue ? this.CreatedDate : defaultValue;
				case FieldNameConstants.ModifiedBy: return this.ModifiedBy ?? defaultValue;
				case FieldNameConstants.ModifiedDate: return this.ModifiedDate.HasValue ? this.ModifiedDate : defaultValue;
				// Reached by a number cast to FieldNameConstants that names no member, for example
				// (FieldNameConstants)99.
				default: throw new global::System.Exception("Field \'" + field + "\' not found!");
			}
		}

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
					// The key is refused here even though the public ID setter accepts writes
					// directly.
					throw new global::System.Exception("Field \'" + field + "\' is a primary key and cannot be set!");
				case FieldNameConstants.AttributeId:
					// The unboxing cast accepts a boxed int or null; a boxed long or a string
					// throws InvalidCastException before the setter runs.
					this.AttributeId = ((global::System.Nullable<int>)(newValue));
					break;
				case FieldNameConstants.Key:
					this.Key = ((global::System.Nullable<int>)(newValue));
					break;
				case FieldNameConstants.Value:
					// The value goes through GlobalValues.SetValueHelperInternal with fixLength
					// and the 255 limit, and the Value setter then applies its own length check.
					this.Value = global::Tracker.Data.EFDAL.Entity.GlobalValues.SetValueHelperInternal(((string)(newValue)), fixLength, GetMaxLength(field));
					break;
				// The audit members land here, so they throw "not found" even though GetValue
				// reads them.
				default:
					throw new global::System.Exception("Field \'" + field + "\' not found!");
			}
		}

		#endregion

		#region Associations

		/// <summary>
		/// Represents the 'FK__ObjectData_ObjectAttribute' association.
		/// </summary>
		[global::System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty(@"Tracker.Data.EFDAL.Entity", @"FK__ObjectData_ObjectAttribute", @"ObjectAttribute")]
		[global::System.Xml.Serialization.XmlIgnore()]
		[global::System.Xml.Serialization.SoapIgnore()]
		public virtual global::Tracker.Data.EFDAL.Entity.ObjectAttribute ObjectAttribute
		{
			// The navigation is not cached in a field: each get and set goes to the relationship
			// manager's reference for the FK__ObjectData_ObjectAttribute relationship, end
			// ObjectAttribute.
			get { return ((global::System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Tracker.Data.EFDAL.Entity.ObjectAttribute>("Tracker.Data.EFDAL.Entity.FK__ObjectData_ObjectAttribute", "ObjectAttribute").Value; }
			set { ((global::System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<global::Tracker.Data.EFDAL.Entity.ObjectAttribute>("Tracker.Data.EFDAL.Entity.FK__ObjectData_ObjectAttribute", "ObjectAttribute").Value = value; }
		}
		global::Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute global::Tracker.Data.EFDAL.Interfaces.Entity.IObjectData.ObjectAttribute
		{
			get { return this.ObjectAttribute; }
			// The cast throws InvalidCastException for an IObjectAttribute that is not the
			// ObjectAttribute entity; null passes through and is assigned as is.
			set { this.ObjectAttribute = (global::Tracker.Data.EFDAL.Entity.ObjectAttribute)value; }
		}
		#endregion

		#region ObjectQuery Helpers

		// Every known column lives in the one ObjectData table; case is ignored.
		internal static string GetTableFromFieldNameSqlMapping(string field)
		{
			// Matching is on the lowercased name, so "CreatedDate" becomes "createddate" and maps
			// to ObjectData; a null field throws NullReferenceException from ToLower. Unlike
			// FieldNameConstants, this list includes timestamp.
			switch (field.ToLower())
			{
				case "id":
				case "attributeid":
				case "key":
				case "value":
				case "createdby":
				case "createddate":
				case "modifiedby":
				case "modifieddate":
				case "timestamp":
					return @"ObjectData";
				default:
					// Any name outside the list, including a misspelled column, throws with this
					// message.
					throw new global::System.Exception("The select clause is not valid.");
			}
		}

		#endregion

		#region IEntityWithContext

		global::Tracker.Data.EFDAL.DataEntities IEntityWithContext.Context
		{
			// The context starts null and is set through IEntityWithContext by whatever code
			// assigns it; the entity does not set it itself.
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

		bool global::nHydrate.EFCore.DataAccess.IAuditable.IsCreateAuditImplemented
		{
			// All three audit flags are constant true, so create, modify and timestamp auditing
			// are all reported as present.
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

		internal virtual void ResetModifiedBy(string modifier)
		{
			// Comparing first means passing the current modifier causes no change report, since
			// the ModifiedBy setter reports every assignment.
			if (this.ModifiedBy != modifier) this.ModifiedBy = modifier;
		}

		internal virtual void ResetCreatedBy(string modifier)
		{
			if (this.CreatedBy != modifier) this.CreatedBy = modifier;
			// A create also stamps the modifier: ResetCreatedBy("u") on a fresh entity sets both
			// CreatedBy and ModifiedBy to "u"; the dates are left unchanged.
			this.ResetModifiedBy(modifier);
		}

		#endregion
	}
	#endregion
}
