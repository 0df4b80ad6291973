#pragma warning disable 1591

using System;
using System.Linq;

namespace Tracker.Data.EFDAL.Entity
{
	/// <summary>
	/// There are no comments for ObjectAttribute in the schema.
	/// </summary>
	[System.Serializable()]
	[System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
	[System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Tracker.Data.EFDAL.Entity", Name="ObjectAttribute")]
	[nHydrate.EFCore.Attributes.FieldNameConstants(typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants))]
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	[System.ComponentModel.DataAnnotations.MetadataType(typeof(Tracker.Data.EFDAL.Interfaces.Entity.Metadata.ObjectAttributeMetadata))]
	[nHydrate.EFCore.Attributes.EntityMetadata("ObjectAttribute", false, true, true, true, "", true, false, false, "dbo")]
	public class ObjectAttribute : nHydrate.EFCore.DataAccess.NHEntityObject, nHydrate.EFCore.DataAccess.IBusinessObject, nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject, nHydrate.EFCore.DataAccess.INHEntityObject, System.ComponentModel.INotifyPropertyChanged, System.ComponentModel.INotifyPropertyChanging, IEntityWithContext, System.ComponentModel.IDataErrorInfo, Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute, System.ICloneable, System.IEquatable<Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute>, nHydrate.EFCore.DataAccess.IAuditable, nHydrate.EFCore.DataAccess.ICreatedAudit, nHydrate.EFCore.DataAccess.IModifiedAudit, nHydrate.EFCore.DataAccess.IConcurrencyAudit
	{
		#region Ctor

		/// <summary>
		/// Constructor
		/// </summary>
		public ObjectAttribute()
		{
		}

		#endregion

		#region Properties

		/// <summary>
		/// There are no comments for AttributeName in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.DisplayNameAttribute("AttributeName")]
		[System.ComponentModel.Browsable(true)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false,IsNullable=true)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		public virtual System.String AttributeName
		{
			get
			{
				return _attributeName;
			}

			set
			{
				if (value == _attributeName) return;
				if (value != null)
				{
					if (value.Length > GetMaxLength(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeName))
					    throw new System.Exception(string.Format("The data '{0}' is too large for the {1} field which has a length of {2}.", value, "ObjectAttribute.AttributeName", GetMaxLength(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeName)));
				}
				var thisEvent = new nHydrate.EFCore.EventArgs.ChangingEventArgs<System.String>(value, "AttributeName");
				if (thisEvent.Cancel) return;
				this.ReportPropertyChanging("AttributeName");
				this._attributeName = thisEvent.Value;
				this.ReportPropertyChanged("AttributeName");
			}
		}

		/// <summary>
		/// There are no comments for AttributeType in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.DisplayNameAttribute("AttributeType")]
		[System.ComponentModel.Browsable(true)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false,IsNullable=true)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		public virtual System.String AttributeType
		{
			get
			{
				return _attributeType;
			}

			set
			{
				if (value == _attributeType) return;
				if (value != null)
				{
					if (value.Length > GetMaxLength(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeType))
					    throw new System.Exception(string.Format("The data '{0}' is too large for the {1} field which has a length of {2}.", value, "ObjectAttribute.AttributeType", GetMaxLength(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeType)));
				}
				var thisEvent = new nHydrate.EFCore.EventArgs.ChangingEventArgs<System.String>(value, "AttributeType");
				if (thisEvent.Cancel) return;
				this.ReportPropertyChanging("AttributeType");
				this._attributeType = thisEvent.Value;
				this.ReportPropertyChanged("AttributeType");
			}
		}

		/// <summary>
		/// There are no comments for ID in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.DisplayNameAttribute("ID")]
		[System.ComponentModel.Browsable(true)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=true,IsNullable=false)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		[System.ComponentModel.DataAnnotations.Key()]
		[System.ComponentModel.ReadOnly(true)]
		public virtual System.Int32 ID
		{
			get
			{
				return _iD;
			}

			set
			{
				if (value == _iD) return;
				this.ReportPropertyChanging("ID");
				this._iD = value;
				this.ReportPropertyChanged("ID");
			}
		}

		/// <summary>
		/// There are no comments for ObjectName in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.DisplayNameAttribute("ObjectName")]
		[System.ComponentModel.Browsable(true)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false,IsNullable=true)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		public virtual System.String ObjectName
		{
			get
			{
				return _objectName;
			}

			set
			{
				if (value == _objectName) return;
				if (value != null)
				{
					if (value.Length > GetMaxLength(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ObjectName))
					    throw new System.Exception(string.Format("The data '{0}' is too large for the {1} field which has a length of {2}.", value, "ObjectAttribute.ObjectName", GetMaxLength(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ObjectName)));
				}
				var thisEvent = new nHydrate.EFCore.EventArgs.ChangingEventArgs<System.String>(value, "ObjectName");
				if (thisEvent.Cancel) return;
				this.ReportPropertyChanging("ObjectName");
				this._objectName = thisEvent.Value;
				this.ReportPropertyChanged("ObjectName");
			}
		}

		/// <summary>
		/// There are no comments for CreatedBy in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.Browsable(false)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false,IsNullable=true)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		public virtual System.String CreatedBy
		{
			get
			{
				return _createdby;
			}

			protected internal set
			{
				var thisEvent = new nHydrate.EFCore.EventArgs.ChangingEventArgs<System.String>(value, "CreatedBy");
				if (thisEvent.Cancel) return;
				this.ReportPropertyChanging("CreatedBy");
				this._createdby = thisEvent.Value;
				this.ReportPropertyChanged("CreatedBy");
			}
		}

		/// <summary>
		/// There are no comments for CreatedDate in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.Browsable(false)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false,IsNullable=true)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		public virtual System.Nullable<System.DateTime> CreatedDate
		{
			get
			{
				return _createddate;
			}

			protected internal set
			{
				var thisEvent = new nHydrate.EFCore.EventArgs.ChangingEventArgs<System.Nullable<System.DateTime>>(value, "CreatedDate");
				if (thisEvent.Cancel) return;
				this.ReportPropertyChanging("CreatedDate");
				this._createddate = thisEvent.Value;
				this.ReportPropertyChanged("CreatedDate");
			}
		}

		/// <summary>
		/// There are no comments for ModifiedBy in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.Browsable(false)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false,IsNullable=true)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		public virtual System.String ModifiedBy
		{
			get
			{
				return _modifiedby;
			}

			protected internal set
			{
				var thisEvent = new nHydrate.EFCore.EventArgs.ChangingEventArgs<System.String>(value, "ModifiedBy");
				if (thisEvent.Cancel) return;
				this.ReportPropertyChanging("ModifiedBy");
				this._modifiedby = thisEvent.Value;
				this.ReportPropertyChanged("ModifiedBy");
			}
		}

		/// <summary>
		/// There are no comments for ModifiedDate in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.Browsable(false)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false,IsNullable=true)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		public virtual System.Nullable<System.DateTime> ModifiedDate
		{
			get
			{
				return _modifieddate;
			}

			protected internal set
			{
				var thisEvent = new nHydrate.EFCore.EventArgs.ChangingEventArgs<System.Nullable<System.DateTime>>(value, "ModifiedDate");
				if (thisEvent.Cancel) return;
				this.ReportPropertyChanging("ModifiedDate");
				this._modifieddate = thisEvent.Value;
				this.ReportPropertyChanged("ModifiedDate");
			}
		}

		/// <summary>
		/// There are no comments for Timestamp in the schema.
		/// </summary>
		[System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[System.ComponentModel.Browsable(false)]
		[System.Data.Entity.Core.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty=false,IsNullable=true)]
		[System.Runtime.Serialization.DataMemberAttribute()]
		public virtual System.Byte[] Timestamp
		{
			get
			{
				return _timestamp;
			}

			protected internal set
			{
				var thisEvent = new nHydrate.EFCore.EventArgs.ChangingEventArgs<System.Byte[]>(value, "Timestamp");
				if (thisEvent.Cancel) return;
				this.ReportPropertyChanging("Timestamp");
				this._timestamp = thisEvent.Value;
				this.ReportPropertyChanged("Timestamp");
			}
		}

		protected string _createdby;
		protected System.Nullable<System.DateTime> _createddate;
		protected string _modifiedby;
		protected System.Nullable<System.DateTime> _modifieddate;
		protected byte[] _timestamp;
		protected string _attributeName;
		protected string _attributeType;
		protected int _iD;
		protected string _objectName;
		protected nHydrate.EFCore.DataAccess.IPrimaryKey _primaryKey = null;
		private DataEntities _internalContext = null;


		/// <summary>
		/// Gets the length of the given field.
		/// </summary>		/// <param name="field">The property constant name of the field.</param>
		/// <returns>The max length of the given field. If no length exists then zero is returned.</returns>
		public static int GetMaxLength(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field)
		{
			switch (field)
			{
				case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeName:
					return 50;
				case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeType:
					return 50;
				case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ID:
					return 0;
				case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ObjectName:
					return 50;
				default:
					return 0;
			}
		}

		
		#endregion

		#region IReadOnlyBusinessObject Implementation

		/// <summary>
		/// Gets the length of the given field.
		/// </summary>		/// <param name="field">The property constant name of the field.</param>
		/// <returns>The max length of the given field. If no length exists then zero is returned.</returns>
		int nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetMaxLength(System.Enum field)
		{
			return GetMaxLength((Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)field);
		}
		/// <summary>
		/// Gets the type of the class constant used to reference fields
		/// </summary>
		/// <returns>Field name constant type</returns>
		System.Type nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetFieldNameConstants()
		{
			return typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants);
		}
		
		/// <summary>
		/// Gets the CLR runtime type of the given field
		/// </summary>
		/// <param name="field">The property constant name of the field.</param>
		/// <returns>The CLR runtime type of the given field.</returns>
		public static System.Type GetFieldType(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field)
		{
			if (field.GetType() != typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)) throw new System.Exception("The '" + field.GetType().ReflectedType.ToString() + ".FieldNameConstants' value is not valid. The field parameter must be of type 'Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants'.");
			switch (field)
			{
				case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeName:
					return typeof(System.String);
				case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeType:
					return typeof(System.String);
				case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ID:
					return typeof(System.Int32);
				case Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ObjectName:
					return typeof(System.String);
				default:
					return null;
			}
		}

		/// <summary>
		/// Gets the CLR runtime type of the given field
		/// </summary>
		/// <param name="field">The property constant name of the field.</param>
		/// <returns>The CLR runtime type of the given field.</returns>
		System.Type nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetFieldType(System.Enum field)
		{
			if (field.GetType() != typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)) throw new System.Exception("The '" + field.GetType().ReflectedType.ToString() + ".FieldNameConstants' value is not valid. The field parameter must be of type 'Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants'.");
			return GetFieldType((Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)field);
		}

		/// <summary>
		/// Gets the value of the given field
		/// </summary>		/// <param name="field">The property constant name of the field.</param>
		/// <returns>The value of the given field.</returns>
		object nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetValue(System.Enum field)
		{
			return ((nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject) this).GetValue(field, null);
		}

		/// <summary>
		/// Gets the value of the given field, or default if the value is null.
		/// </summary>		/// <param name="field">The property constant name of the field.</param>
		/// <returns>The value of the given field.</returns>
		object nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetValue(System.Enum field, object defaultValue)
		{
			if (field.GetType() != typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)) throw new System.Exception("The '" + field.GetType().ReflectedType.ToString() + ".FieldNameConstants' value is not valid. The field parameter must be of type '" + this.GetType().ToString() + ".FieldNameConstants'.");
			return GetValue((Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)field, defaultValue);
		}

		/// <summary>
		/// Sets the value of the given field.
		/// </summary>
		/// <param name="field">The property constant name of the field.</param>
		/// <param name="newValue">The value of the given field.</param>
		void nHydrate.EFCore.DataAccess.IBusinessObject.SetValue(System.Enum field, object newValue)
		{
			if (field.GetType() != typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)) throw new System.Exception("The '" + field.GetType().ReflectedType.ToString() + ".FieldNameConstants' value is not valid. The field parameter must be of type '" + this.GetType().ToString() + ".FieldNameConstants'.");
			SetValue((Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants)field, newValue);
		}

		/// <summary>
		/// No primary key object is exposed for this entity; always null.
		/// </summary>
		nHydrate.EFCore.DataAccess.IPrimaryKey nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.PrimaryKey
		{
			get { return null; }
		}

		
		/// <summary>
		/// Determines whether the current instance is parented.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual bool IsParented
		{
			get { return this.EntityState != System.Data.Entity.EntityState.Detached; }
		}
		#endregion

		#region ICloneable Members

		/// <summary>
		/// Clones the existing object creating a new instance
		/// </summary>
		public virtual object Clone()
		{
			return new ObjectAttribute { _attributeName = this._attributeName, _attributeType = this._attributeType, _iD = this._iD, _objectName = this._objectName };
		}

		/// <summary>
		/// Creates a new 'Tracker.Data.EFDAL.Entity.ObjectAttribute' instance from the existing item passed in.
		/// </summary>
		public static ObjectAttribute Clone(Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute item)
		{
			return new ObjectAttribute { AttributeName = item.AttributeName, AttributeType = item.AttributeType, ID = item.ID, ObjectName = item.ObjectName };
		}
		#endregion

		#region IEquivalent<Tracker.Data.EFDAL.Entity.ObjectAttribute> Members

		/// <summary>
		/// Determines whether this instance and another specified ObjectAttribute object have the same value.
		/// </summary>
		public override bool IsEquivalent(nHydrate.EFCore.DataAccess.INHEntityObject item)
		{
			return ((System.IEquatable<Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute>)this).Equals(item as Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute);
		}
		#endregion

		#region Value

		/// <summary>
		/// This method returns the named value for this instance.
		/// </summary>
		/// <param name="field">The property constant name of the field.</param>
		/// <returns>The value.</returns>
		public object GetValue(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field)
		{
			return this.GetValue(field, null);
		}

		/// <summary>
		/// This method returns the named value for this instance, or default if null.
		/// </summary>
		/// <param name="field">The property constant name of the field.</param>
		/// <returns>The value.</returns>
		public object GetValue(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field, object defaultValue)
		{
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeName) return this.AttributeName == null ? defaultValue : this.AttributeName;
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeType) return this.AttributeType == null ? defaultValue : this.AttributeType;
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ID) return this.ID;
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ObjectName) return this.ObjectName == null ? defaultValue : this.ObjectName;
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.CreatedBy) return this.CreatedBy == null ? defaultValue : this.CreatedBy;
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.CreatedDate) return !this.CreatedDate.HasValue ? defaultValue : this.CreatedDate;
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ModifiedBy) return this.ModifiedBy == null ? defaultValue : this.ModifiedBy;
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ModifiedDate) return !this.ModifiedDate.HasValue ? defaultValue : this.ModifiedDate;
			throw new System.Exception("Field '" + field.ToString() + "' not found!");
		}

		/// <summary>
		/// This method sets the named value for this instance.
		/// </summary>
		/// <param name="field">The property constant name of the field.</param>
		/// <param name="newValue">The new value.</param>
		public virtual void SetValue(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field, object newValue)
		{
			SetValue(field, newValue, false);
		}

		/// <summary>
		/// This method sets the named value for this instance.
		/// </summary>
		/// <param name="field">The property constant name of the field.</param>
		/// <param name="newValue">The new value.</param>
		public virtual void SetValue(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field, object newValue, bool fixLength)
		{
			if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeName)
				this.AttributeName = GlobalValues.SetValueHelperInternal((string)newValue, fixLength, GetMaxLength(field));
			else if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.AttributeType)
				this.AttributeType = GlobalValues.SetValueHelperInternal((string)newValue, fixLength, GetMaxLength(field));
			else if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ID)
									{
				throw new System.Exception("Field '" + field.ToString() + "' is a primary key and cannot be set!");
				}
			else if (field == Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants.ObjectName)
				this.ObjectName = GlobalValues.SetValueHelperInternal((string)newValue, fixLength, GetMaxLength(field));
			else throw new System.Exception("Field '" + field.ToString() + "' not found!");
		}

		#endregion


		#region Navigation Properties

		/// <summary>
		/// Gets a collection containing all of the objects referenced by 'ObjectDataList'.
		/// </summary>
		/// <value>Tracker.Data.EFDAL.Interfaces.Entity.Collections.IObjectDataCollection</value>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		[System.Xml.Serialization.SoapIgnoreAttribute()]
		[System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Tracker.Data.EFDAL.Entity", "FK__ObjectData_ObjectAttribute", "ObjectDataList")]
		public virtual System.Data.Entity.Core.Objects.DataClasses.EntityCollection<Tracker.Data.EFDAL.Entity.ObjectData> ObjectDataList
		{
			get
			{
				var value = ((System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Tracker.Data.EFDAL.Entity.ObjectData>("Tracker.Data.EFDAL.Entity.FK__ObjectData_ObjectAttribute", "ObjectDataList");
				if ((!value.IsLoaded && (
				this.EntityState != System.Data.Entity.EntityState.Added && 
				this.EntityState != System.Data.Entity.EntityState.Detached)))
				{
					value.Load();
				}
				return value;
			}
		}

		System.Collections.Generic.ICollection<Tracker.Data.EFDAL.Interfaces.Entity.IObjectData> Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute.ObjectDataList { get { return (System.Collections.Generic.ICollection<Tracker.Data.EFDAL.Interfaces.Entity.IObjectData>)(object)this.ObjectDataList; } }
		#endregion


#pragma warning restore 1591

		internal static string GetFieldAliasFromFieldNameSqlMapping(string alias)
		{
			alias = alias.Replace("[", string.Empty).Replace("]", string.Empty);
			switch (alias.ToLower())
            {
                case ("attributename"):
                    return "attributename";
                case ("attributetype"):
                    return "attributetype";
                case ("id"):
                    return "id";
                case ("objectname"):
                    return "objectname";
                case ("createddate"):
                    return "createddate";
                case ("createdby"):
                    return "createdby";
                case ("modifieddate"):
                    return "modifieddate";
                case ("modifiedby"):
                    return "modifiedby";
                case ("timestamp"):
                    return "timestamp";
                default:
                    throw new System.Exception("The select clause is not valid.");
            }
		}

        internal static string GetTableFromFieldAliasSqlMapping(string alias)
        {
            switch (alias.ToLower())
            {
                case ("attributename"):
                    return "ObjectAttribute";
                case ("attributetype"):
                    return "ObjectAttribute";
                case ("id"):
                    return "ObjectAttribute";
                case ("objectname"):
                    return "ObjectAttribute";
                case ("createdby"):
                    return "ObjectAttribute";
                case ("createddate"):
                    return "ObjectAttribute";
                case ("modifiedby"):
                    return "ObjectAttribute";
                case ("modifieddate"):
                    return "ObjectAttribute";
                case ("timestamp"):
                    return "ObjectAttribute";
                default:
                    throw new System.Exception("The select clause is not valid.");
            }
        }

        internal static string GetTableFromFieldNameSqlMapping(string field)
        {
            switch (field.ToLower())
            {
                case ("attributename"):
                    return "ObjectAttribute";
                case ("attributetype"):
                    return "ObjectAttribute";
                case ("id"):
                    return "ObjectAttribute";
                case ("objectname"):
                    return "ObjectAttribute";
                case ("createdby"):
                    return "ObjectAttribute";
                case ("createddate"):
                    return "ObjectAttribute";
                case ("modifiedby"):
                    return "ObjectAttribute";
                case ("modifieddate"):
                    return "ObjectAttribute";
                case ("timestamp"):
                    return "ObjectAttribute";
                default:
                    throw new System.Exception("The select clause is not valid.");
            }
        }

        internal static string GetRemappedLinqSql(string sql, string parentAlias, LinqSQLFromClauseCollection childTables)
        {
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[attributename\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[attributename]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[attributetype\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[attributetype]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[id\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[id]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[objectname\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[objectname]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[createdby\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[createdby]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[createddate\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[createddate]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[modifiedby\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[modifiedby]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[modifieddate\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[modifieddate]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            sql = System.Text.RegularExpressions.Regex.Replace(sql, @"\[" + parentAlias + @"\]\.\[timestamp\]", "[" + childTables.GetBaseAliasTable(parentAlias, "ObjectAttribute") + "].[timestamp]", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            return sql;
        }



		    /// <summary>
		    /// Deletes all items from the database that match the given criteria.
		    /// </summary>
			/// <param name="where">Filter clause.</param>
		    /// <returns>The number of rows deleted.</returns>
		    public static int DeleteData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where)
		    {
		        return ObjectAttribute.DeleteData(@where, new nHydrate.EFCore.DataAccess.QueryOptimizer(), DataEntities.GetConnectionString());
		    }

		    /// <summary>
		    /// Deletes all items from the database that match the given criteria.
		    /// </summary>
			/// <param name="where">Filter clause.</param>
		    /// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows deleted.</returns>
		    public static int DeleteData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, string connectionString)
		    {
		        return ObjectAttribute.DeleteData(@where, new nHydrate.EFCore.DataAccess.QueryOptimizer(), connectionString);
		    }

		    /// <summary>
		    /// Deletes all items from the database that match the given criteria.
		    /// </summary>
			/// <param name="where">Filter clause.</param>
			/// <param name="optimizer">Controls optimization techniques</param>
		    /// <returns>The number of rows deleted.</returns>
		    public static int DeleteData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, nHydrate.EFCore.DataAccess.QueryOptimizer optimizer)
		    {
		        return ObjectAttribute.DeleteData(@where, optimizer, DataEntities.GetConnectionString());
		    }

		    /// <summary>
		    /// Deletes all items from the database that match the given criteria.
		    /// </summary>
			/// <param name="where">Filter clause.</param>
			/// <param name="optimizer">Controls optimization techniques</param>
		    /// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows deleted.</returns>
		    public static int DeleteData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, nHydrate.EFCore.DataAccess.QueryOptimizer optimizer, string connectionString)
		    {
				if (optimizer == null) optimizer = new nHydrate.EFCore.DataAccess.QueryOptimizer();
		        var dc = new System.Data.Linq.DataContext(DBHelper.GetConnection(Util.StripEFCS2Normal(connectionString)));
		        var table = dc.GetTable<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery>();

		        var cmd = nHydrate.EFCore.DataAccess.BusinessEntityQuery.GetCommand(dc, table, @where);
		        cmd.CommandTimeout = 30;
		        var parser = LinqSQLParser.Create(cmd.CommandText, LinqSQLParser.ObjectTypeConstants.Table);

		        var deleteSql = "SELECT [t0].[ID] INTO #t\r\n";
		        deleteSql += parser.GetFromClause(optimizer) + "\r\n";
		        deleteSql += parser.GetWhereClause();
		        deleteSql += "\r\n";

				deleteSql += "DELETE [ObjectAttribute] FROM [dbo].[ObjectAttribute] INNER JOIN #t ON [dbo].[ObjectAttribute].[ID] = #t.[ID]\r\n";
		        deleteSql += ";select @@rowcount";

		        cmd.CommandText = deleteSql;
		        dc.Connection.Open();
		        try
		        {
		            var start = System.DateTime.Now;
		            var returnValue = cmd.ExecuteScalar();
		            var stop = System.DateTime.Now;
		            optimizer.TotalMilliseconds = (long)stop.Subtract(start).TotalMilliseconds;
		            return (int)returnValue;
		        }
		        finally
		        {
		            dc.Connection.Close();
		            dc.Dispose();
		        }
		    }



		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, int>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, int newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, int>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, int?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, int? newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, int?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, int>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, int newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, int>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, int?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, int? newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, int?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, float>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, float newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, float>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, float?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, float? newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, float?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, float>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, float newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, float>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, float?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, float? newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, float?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, decimal>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, decimal newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, decimal>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, decimal?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, decimal? newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, decimal?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, decimal>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, decimal newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, decimal>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, decimal?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, decimal? newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, decimal?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, double>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, double newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, double>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, double?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, double? newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, double?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, double>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, double newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, double>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, double?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, double? newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, double?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, short>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, short newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, short>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, short?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, short? newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, short?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, short>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, short newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, short>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, short?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, short? newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, short?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, string>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, string newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, string>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, string>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, string newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, string>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, DateTime>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, DateTime newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, DateTime>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, DateTime?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, DateTime? newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, DateTime?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, DateTime>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, DateTime newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, DateTime>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, DateTime?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, DateTime? newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, DateTime?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, bool newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, bool? newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, bool newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, bool? newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, Guid>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, Guid newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, Guid>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, Guid?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, Guid? newValue)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, Guid?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true);
		    }


		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, Guid>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, Guid newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, Guid>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }

		    /// <summary>
		    /// Updates the specified column with the given value for all records matching the given criteria.
		    /// </summary>	
			/// <param name="select">Field selector.</param>
			/// <param name="where">Filter clause.</param>
			/// <param name="newValue">The value to update.</param>
			/// <param name="connectionString">Database connection string.</param>
		    /// <returns>The number of rows updated.</returns>
		    public static int UpdateData(System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, Guid?>> select, System.Linq.Expressions.Expression<System.Func<Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, bool>> @where, Guid? newValue, string connectionString)
		    {
		        return BusinessObjectQuery<Tracker.Data.EFDAL.Entity.ObjectAttribute, Tracker.Data.EFDAL.Entity.ObjectAttributeQuery, Guid?>.UpdateData(select, where, newValue, "ObjectAttribute", GetDatabaseFieldName, true, connectionString);
		    }
		



		/// <summary>
		/// Gets the database field name for the given property.
		/// </summary>
		/// <param name="field">The field constant to lookup.</param>
		/// <returns>The name of the database field.</returns>
		internal static string GetDatabaseFieldName(Tracker.Data.EFDAL.Entity.ObjectAttribute.FieldNameConstants field)
		{
		    return ObjectAttribute.GetDatabaseFieldName(field.ToString());
		}
		
		/// <summary>
		/// Gets the database field name for the given property.
		/// </summary>
		/// <param name="field">The field name to lookup.</param>
		/// <returns>The name of the database field.</returns>
		internal static string GetDatabaseFieldName(string field)
		{
			switch (field)
			{
				case ("AttributeName"):
					return "AttributeName";
				case ("AttributeType"):
					return "AttributeType";
				case ("ID"):
					return "ID";
				case ("ObjectName"):
					return "ObjectName";
				case ("CreatedBy"):
					return "CreatedBy";
				case ("CreatedDate"):
					return "CreatedDate";
				case ("ModifiedBy"):
					return "ModifiedBy";
				case ("ModifiedDate"):
					return "ModifiedDate";
				case ("Timestamp"):
					return "Timestamp";
				default:
					return string.Empty;
			}
		}


		//Область IEntityWithContext
		DataEntities IEntityWithContext.Context
		{
			get
			{
				return this._internalContext;
			}

			set
			{
				this._internalContext = value;
			}
		}
        //Область IAuditable
        string nHydrate.EFCore.DataAccess.IAuditable.CreatedBy
        {
            get { return this.CreatedBy; }
        }

        System.Nullable<System.DateTime> nHydrate.EFCore.DataAccess.IAuditable.CreatedDate
        {
            get { return this.CreatedDate; }
        }

        bool nHydrate.EFCore.DataAccess.IAuditable.IsCreateAuditImplemented
        {
            get { return true; }
        }

        bool nHydrate.EFCore.DataAccess.IAuditable.IsModifyAuditImplemented
        {
            get { return true; }
        }

        bool nHydrate.EFCore.DataAccess.IAuditable.IsTimestampAuditImplemented
        {
            get { return true; }
        }

        string nHydrate.EFCore.DataAccess.IAuditable.ModifiedBy
        {
            get { return this.ModifiedBy; }
        }

        System.Nullable<System.DateTime> nHydrate.EFCore.DataAccess.IAuditable.ModifiedDate
        {
            get { return this.ModifiedDate; }
        }

        byte[] nHydrate.EFCore.DataAccess.IAuditable.TimeStamp
        {
            get { return this.Timestamp; }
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

        #region Metadata

        /// <summary>
        /// This method returns the meta data for this entity.
        ///  To set meta data attributes for this class, create a class elswhere in your project that inherits from <see cref="Tracker.Data.EFDAL.Interfaces.IMetadata"/> and 
        /// has a constructor that accepts a System.Type.
        /// </summary>
        public static Tracker.Data.EFDAL.Interfaces.Entity.Metadata.ObjectAttributeMetadata GetMetadata()
        {
            var attrib = typeof(Tracker.Data.EFDAL.Entity.ObjectAttribute).GetCustomAttributes(typeof(System.ComponentModel.DataAnnotations.MetadataTypeAttribute), true).FirstOrDefault();
            if (attrib == null) return null;
            var type = ((System.ComponentModel.DataAnnotations.MetadataTypeAttribute)attrib).MetadataClassType;
            if (type == null) return null;
            return Activator.CreateInstance(type) as Tracker.Data.EFDAL.Interfaces.Entity.Metadata.ObjectAttributeMetadata;
        }

        #endregion

        #region IEquatable<IObjectAttribute> Members

        bool System.IEquatable<Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute>.Equals(Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute other)
        {
             return this.Equals(other);
        }

        /// <summary>
        /// Determines whether the specified System.Object is equal to the current System.Object.
        /// </summary>
        public override bool Equals(object obj)
        {
            var item = obj as Tracker.Data.EFDAL.Entity.ObjectAttribute;
            if (item == null) return false;
            return 
                item.AttributeName == this.AttributeName && 
                item.AttributeType == this.AttributeType && 
                item.ID == this.ID && 
                item.ObjectName == this.ObjectName;
        }

        #endregion
        /// <summary>
        /// Serves as a hash function for this type.
        /// </summary>
        public override int GetHashCode()
        {
            return this.ID.GetHashCode();
        }

        /// <summary>
        /// Returns an error message indicating what is wrong with this object.
        /// </summary>
        string System.ComponentModel.IDataErrorInfo.Error
        {
            get
            {
                return this.GetObjectDataErrorInfo();
            }
        }

        string System.ComponentModel.IDataErrorInfo.this[string columnName]
        {
            get
            {
                if (string.IsNullOrEmpty(columnName))
                    return string.Empty;
                return this.GetObjectPropertyDataErrorInfo(columnName);
            }
        }
        //Область ICreatedAudit
        string nHydrate.EFCore.DataAccess.ICreatedAudit.CreatedBy
        {
            get { return this.CreatedBy; }
        }

        System.Nullable<System.DateTime> nHydrate.EFCore.DataAccess.ICreatedAudit.CreatedDate
        {
            get { return this.CreatedDate; }
        }

        //Область IModifiedAudit
        string nHydrate.EFCore.DataAccess.IModifiedAudit.ModifiedBy
        {
            get { return this.ModifiedBy; }
        }

        System.Nullable<System.DateTime> nHydrate.EFCore.DataAccess.IModifiedAudit.ModifiedDate
        {
            get { return this.ModifiedDate; }
        }

        //Область IConcurrencyAudit
        byte[] nHydrate.EFCore.DataAccess.IConcurrencyAudit.TimeStamp
        {
            get { return this.Timestamp; }
        }

		/// <summary>
		/// Defines the field mapping order for the entity.
		/// </summary>
		public enum FieldNameConstants
		{	
			/// <summary>
			/// Field mapping for the 'AttributeName' property
			/// </summary>
			[System.ComponentModel.DescriptionAttribute("Field mapping for the 'AttributeName' property")]
			AttributeName = 0,

			/// <summary>
			/// Field mapping for the 'AttributeType' property
			/// </summary>
			[System.ComponentModel.DescriptionAttribute("Field mapping for the 'AttributeType' property")]
			AttributeType = 1,

			/// <summary>
			/// Field mapping for the 'ID' property
			/// </summary>
			[nHydrate.EFCore.Attributes.PrimaryKeyAttribute]
			[System.ComponentModel.ReadOnly(true)]
			[System.ComponentModel.DescriptionAttribute("Field mapping for the 'ID' property")]
			ID = 2,

			/// <summary>
			/// Field mapping for the 'ObjectName' property
			/// </summary>
			[System.ComponentModel.DescriptionAttribute("Field mapping for the 'ObjectName' property")]
			ObjectName = 3,

			/// <summary>
			/// Field mapping for the 'CreatedBy' property
			/// </summary>
			[System.ComponentModel.DescriptionAttribute("Field mapping for the 'CreatedBy' property")]
			CreatedBy = 4,

			/// <summary>
			/// Field mapping for the 'CreatedDate' property
			/// </summary>
			[System.ComponentModel.DescriptionAttribute("Field mapping for the 'CreatedDate' property")]
			CreatedDate = 5,

			/// <summary>
			/// Field mapping for the 'ModifiedBy' property
			/// </summary>
			[System.ComponentModel.DescriptionAttribute("Field mapping for the 'ModifiedBy' property")]
			ModifiedBy = 6,

			/// <summary>
			/// Field mapping for the 'ModifiedDate' property
			/// </summary>
			[System.ComponentModel.DescriptionAttribute("Field mapping for the 'ModifiedDate' property")]
			ModifiedDate = 7,
		}
	}
}

#pragma warning restore 1591
