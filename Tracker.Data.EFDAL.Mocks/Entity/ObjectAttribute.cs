namespace Tracker.Data.EFDAL.Mocks.Entity
{
	using System;
	using System.ComponentModel;
	using Tracker.Data.EFDAL.Interfaces.Entity;
	using System.ComponentModel.DataAnnotations;
	
#region ObjectAttribute

	/// <summary>
	/// There are no comments for ObjectAttribute in the schema.
	/// </summary>
	[MetadataType(typeof(Tracker.Data.EFDAL.Interfaces.Entity.Metadata.ObjectAttributeMetadata))]
	
[global::System.CodeDom.Compiler.GeneratedCodeAttribute("nHydrateModelGenerator", "5.1.2")]
	public class ObjectAttribute : nHydrate.EFCore.DataAccess.NHEntityObject, IObjectAttribute
		, nHydrate.EFCore.DataAccess.IAuditable 
	{ 

		#region Enumerations

		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("nHydrateModelGenerator", "5.1.2")]
		public enum FieldNameConstants
		{
			/// <summary>
			/// Field mapping for the 'AttributeName' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'AttributeName' property")]
			AttributeName = 0,
			/// <summary>
			/// Field mapping for the 'AttributeType' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'AttributeType' property")]
			AttributeType = 1,
			/// <summary>
			/// Field mapping for the 'ID' property
			/// </summary>
			[nHydrate.EFCore.Attributes.PrimaryKeyAttribute()]
			[System.ComponentModel.Description("Field mapping for the 'ID' property")]
			ID = 2,
			/// <summary>
			/// Field mapping for the 'ObjectName' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ObjectName' property")]
			ObjectName = 3,
			/// <summary>
			/// Field mapping for the 'CreatedBy' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'CreatedBy' property")]
			CreatedBy = 4,
			/// <summary>
			/// Field mapping for the 'CreatedDate' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'CreatedDate' property")]
			CreatedDate = 5,
			/// <summary>
			/// Field mapping for the 'ModifiedBy' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ModifiedBy' property")]
			ModifiedBy = 6,
			/// <summary>
			/// Field mapping for the 'ModifiedDate' property
			/// </summary>
			[System.ComponentModel.Description("Field mapping for the 'ModifiedDate' property")]
			ModifiedDate = 7,
		}

		#endregion

		#region Custom Events

		#endregion //Custom Events

		#region Declarations

		private System.Collections.Generic.ICollection<IObjectData> _ObjectDataList = null;
		private string _AttributeName = default(string);
		private string _AttributeType = default(string);
		private int _ID = default(int);
		private string _ObjectName = default(string);
		private string _CreatedBy = default(string);
		private Nullable<System.DateTime> _CreatedDate = default(Nullable<System.DateTime>);
		private string _ModifiedBy = default(string);
		private Nullable<System.DateTime> _ModifiedDate = default(Nullable<System.DateTime>);
		/// <summary>
		/// Timestamp has no field constant, so GetValue and SetValue cannot reach it. It is read
		/// through the property or IAuditable.TimeStamp.
		/// </summary>
		private byte[] _Timestamp = default(byte[]);

		#endregion //Declarations

		#region Field Name Constants

		/// <summary>
		/// Sets the value of the field using constants and an object
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <param name="newValue">The value to set</param>
		public virtual void SetValue(FieldNameConstants field, object newValue)
		{
			this.SetValue(field, newValue, false);
		}

		/// <summary>
		/// Sets the value of the field using constants and an object
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <param name="newValue">The value to set</param>
		/// <param name="fixLength">Boolean indicating if the field should have length corrected if longer than max length</param>
		public virtual void SetValue(FieldNameConstants field, object newValue, bool fixLength)
		{
			if (field == FieldNameConstants.AttributeName)
			{
				// The cast accepts null but throws InvalidCastException for any non-string value.
				// The limit passed in is 50, from GetMaxLength.
				this.AttributeName = GlobalValues.SetValueHelperInternal(((string)(newValue)), fixLength, GetMaxLength(field));
			}
			else if (field == FieldNameConstants.AttributeType)
			{
				this.AttributeType = GlobalValues.SetValueHelperInternal(((string)(newValue)), fixLength, GetMaxLength(field));
			}
			else if (field == FieldNameConstants.ID)
			{
				// The key is never assignable here, whatever fixLength is, so the record's
				// identity stays what was loaded or assigned directly through the ID property.
				throw new System.Exception(("Field '" 
							+ (field.ToString() + "' is a primary key and cannot be set!")));
			}
			else if (field == FieldNameConstants.ObjectName)
			{
				this.ObjectName = GlobalValues.SetValueHelperInternal(((string)(newValue)), fixLength, GetMaxLength(field));
			}
			else
			{
				// CreatedBy, CreatedDate, ModifiedBy and ModifiedDate also end here even though
				// GetValue reads them, because their setters are internal and this method offers
				// no branch for them.
				throw new System.Exception(("Field '" 
								+ (field.ToString() + "' not found!")));
			}
		}

		/// <summary>
		/// Retrieves the value of the field using constants
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <returns>The value of the field as an object</returns>
		public object GetValue(FieldNameConstants field)
		{
			return this.GetValue(field, null);
		}

		/// <summary>
		/// Retrieves the value of the field using constants
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <param name="defaultValue">The default value used if the current field is null</param>
		/// <returns>The value of the field as an object</returns>
		public object GetValue(FieldNameConstants field, object defaultValue)
		{
			if (field == FieldNameConstants.AttributeName)
			{
				return (this.AttributeName == null ? defaultValue : this.AttributeName);
			}
			else if (field == FieldNameConstants.AttributeType)
			{
				return (this.AttributeType == null ? defaultValue : this.AttributeType);
			}
			else if (field == FieldNameConstants.ID)
			{
				// ID is an int and can never be null, so defaultValue is never used for it.
				return this.ID;
			}
			else if (field == FieldNameConstants.ObjectName)
			{
				return (this.ObjectName == null ? defaultValue : this.ObjectName);
			}
			else if (field == FieldNameConstants.CreatedBy)
			{
				return (this.CreatedBy == null ? defaultValue : this.CreatedBy);
			}
			else if (field == FieldNameConstants.CreatedDate)
			{
				// A nullable with a value boxes as a plain DateTime, so callers see a DateTime,
				// not a Nullable.
				return (!this.CreatedDate.HasValue ? defaultValue : this.CreatedDate);
			}
			else if (field == FieldNameConstants.ModifiedBy)
			{
				return (this.ModifiedBy == null ? defaultValue : this.ModifiedBy);
			}
			else if (field == FieldNameConstants.ModifiedDate)
			{
				return (!this.ModifiedDate.HasValue ? defaultValue : this.ModifiedDate);
			}
			else
			{
				throw new System.Exception(("Field '" 
								+ (field.ToString() + "' not found!")));
			}
		}

		/// <summary>
		/// Gets the value of the field as an integer
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <returns>The value of the field as an integer</returns>
		public int GetInteger(FieldNameConstants field)
		{
			// Int32.MinValue stands in for a null field, so a caller can tell an empty field from
			// a stored zero.
			return this.GetInteger(field, Int32.MinValue);
		}

		/// <summary>
		/// Gets the value of the field as an integer
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <param name="defaultValue">The default value used if the current field is null</param>
		/// <returns>The value of the field as an integer</returns>
		public int GetInteger(FieldNameConstants field, int defaultValue)
		{
			object value = this.GetValue(field, defaultValue);
			// String fields are parsed. For example, an AttributeType of "12" returns 12, and
			// "abc" throws InvalidCastException.
			if (value is string)
			{
				int result;
				if (int.TryParse(((string)(value)), out result))
				{
					return result;
				}
				else
				{
					throw new System.InvalidCastException();
				}
			}
			else
			{
				// A null field returns the boxed defaultValue, which unboxes cleanly because it
				// was passed in as an int.
				return ((int)(value));
			}
		}

		/// <summary>
		/// Gets the value of the field as a double
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <returns>The value of the field as an double</returns>
		public double GetDouble(FieldNameConstants field)
		{
			return this.GetDouble(field, Double.MinValue);
		}

		/// <summary>
		/// Gets the value of the field as a double
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <param name="defaultValue">The default value used if the current field is null</param>
		/// <returns>The value of the field as an double</returns>
		public double GetDouble(FieldNameConstants field, double defaultValue)
		{
			object value = this.GetValue(field, defaultValue);
			if (value is string)
			{
				double result;
				if (double.TryParse(((string)(value)), out result))
				{
					return result;
				}
				else
				{
					throw new System.InvalidCastException();
				}
			}
			else
			{
				// A null string field returns the boxed double default. Otherwise the object must
				// already be a double to unbox.
				return ((double)(value));
			}
		}

		/// <summary>
		/// Gets the value of the field as a DateTime
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <returns>The value of the field as an DateTime</returns>
		public System.DateTime GetDateTime(FieldNameConstants field)
		{
			return this.GetDateTime(field, DateTime.MinValue);
		}

		/// <summary>
		/// Gets the value of the field as a DateTime
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <param name="defaultValue">The default value used if the current field is null</param>
		/// <returns>The value of the field as an DateTime</returns>
		public System.DateTime GetDateTime(FieldNameConstants field, System.DateTime defaultValue)
		{
			object value = this.GetValue(field, defaultValue);
			if (value is string)
			{
				System.DateTime result;
				if (System.DateTime.TryParse(((string)(value)), out result))
				{
					return result;
				}
				else
				{
					throw new System.InvalidCastException();
				}
			}
			else
			{
				return ((System.DateTime)(value));
			}
		}
		
		/// <summary>
		/// Gets the value of the field as a string
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <returns>The value of the field as an string</returns>
		public string GetString(FieldNameConstants field)
		{
			// A null field yields an empty string instead of null.
			return this.GetString(field, string.Empty);
		}

		/// <summary>
		/// Gets the value of the field as a string
		/// </summary>
		/// <param name="field">FieldNameConstants corresponding to the field</param>
		/// <param name="defaultValue">The default value used if the current field is null</param>
		/// <returns>The value of the field as an string</returns>
		public string GetString(FieldNameConstants field, string defaultValue)
		{
			var value = this.GetValue(field, defaultValue);
			if (value is string)
			{
				return ((string)(value));
			}
			else
			{
				return value.ToString();
			}
		}

		#endregion

		#region Constructor
		
		public ObjectAttribute()
		{
			// The list is created once here and the property exposes no setter, so the change
			// handler stays attached for the life of the object.
			this._ObjectDataList = new System.Collections.ObjectModel.ObservableCollection<IObjectData>();
			((System.Collections.ObjectModel.ObservableCollection<IObjectData>)this._ObjectDataList).CollectionChanged += (sender, e) =>
			{
				if (e.NewItems != null)
				{
					// Keeps each added item's back-reference on this attribute. The check skips
					// assigning when the item already points here.
					foreach (IObjectData item in e.NewItems)
					{
						// The object casts make this a reference comparison, so a different
						// attribute with equal ID and names still counts as another owner.
						if ((object)item.ObjectAttribute != (object)this)
						{
							item.ObjectAttribute = this;
						}
					}
				}
				// Clear raises a Reset event with no OldItems, so items removed that way keep
				// their back-reference.
				if (e.OldItems != null)
				{
					foreach (IObjectData item in e.OldItems)
					{
						// Only items still pointing at this are detached, so an item already moved
						// to another attribute keeps its new owner.
						if ((object)item.ObjectAttribute == (object)this)
						{
							item.ObjectAttribute = null;
						}
					}
				}
			};
		}

		#endregion //Constructor
		
		#region Properties

		/// <summary>
		/// Required - Max length (50)
		/// </summary>
		[System.ComponentModel.Browsable(true)]
		[DisplayName("AttributeName")]
		public virtual string AttributeName
		{
			get { return _AttributeName; }
			set { _AttributeName = value; }
		}

		/// <summary>
		/// Required - Max length (50)
		/// </summary>
		[System.ComponentModel.Browsable(true)]
		[DisplayName("AttributeType")]
		public virtual string AttributeType
		{
			get { return _AttributeType; }
			set { _AttributeType = value; }
		}

		/// <summary>
		/// Required
		/// </summary>
		[System.ComponentModel.Browsable(true)]
		[DisplayName("ID")]
		[System.ComponentModel.ReadOnly(true)]
		[System.ComponentModel.DataAnnotations.Key()]
		public virtual int ID
		{
			get { return _ID; }
			set { _ID = value; _primaryKey = null; }
		}

		/// <summary>
		/// Required - Max length (50)
		/// </summary>
		[System.ComponentModel.Browsable(true)]
		[DisplayName("ObjectName")]
		public virtual string ObjectName
		{
			get { return _ObjectName; }
			set { _ObjectName = value; }
		}

		/// <summary>
		/// Audit: Create
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual string CreatedBy
		{
			get { return _CreatedBy; }
			internal set { _CreatedBy = value; }
		}

		/// <summary>
		/// Audit: Create
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual Nullable<System.DateTime> CreatedDate
		{
			get { return _CreatedDate; }
			internal set { _CreatedDate = value; }
		}

		/// <summary>
		/// Audit: Update
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual string ModifiedBy
		{
			get { return _ModifiedBy; }
			internal set { _ModifiedBy = value; }
		}

		/// <summary>
		/// Audit: Update
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual Nullable<System.DateTime> ModifiedDate
		{
			get { return _ModifiedDate; }
			internal set { _ModifiedDate = value; }
		}

		/// <summary>
		/// Timestamp
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		public virtual byte[] Timestamp
		{
			get { return _Timestamp; }
			internal set { _Timestamp = value; }
		}

		public override bool IsEquivalent(nHydrate.EFCore.DataAccess.INHEntityObject item)
		{
			// Equivalence is the same as Equals: ID, ObjectName, AttributeName and AttributeType
			// must all match.
			return this.Equals(item as IObjectAttribute);
		}

		#endregion //Properties

		#region Navigation Properties

		public virtual System.Collections.Generic.ICollection<IObjectData> ObjectDataList { get { return _ObjectDataList; } }
		
		#endregion //Navigation Properties

		#region IReadOnlyBusinessObject Implementation

		/// <summary>
		/// Returns the value of the provided field
		/// </summary>
		object nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetValue(Enum field)
        {
			// The cast through object unboxes, so an enum value of any other type throws
			// InvalidCastException instead of being mapped by number.
			return this.GetValue((FieldNameConstants)(object)field, null);
		}

		/// <summary>
		/// Returns the value of the provided field
		/// </summary>
		object nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetValue(Enum field, object defaultValue)
        {
			return this.GetValue((FieldNameConstants)(object)field, defaultValue);
		}

		/// <summary>
		/// Sets the value of the given field as an object
		/// </summary>
		void nHydrate.EFCore.DataAccess.IBusinessObject.SetValue(Enum field, object newValue)
        {
			this.SetValue((FieldNameConstants)(object)field, newValue);
		}

		/// <summary>
		/// Gets the Enum type used to reference fields in this class
		/// </summary>
		Type nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetFieldNameConstants()
        {
			return typeof(FieldNameConstants);
		}

		/// <summary>
		/// Returns the maximum length of a field.
		/// A return of 0 means there is no max length.
		/// </summary>
		int nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetMaxLength(Enum field)
        {
			return GetMaxLength((FieldNameConstants)(object)field);
		}

		/// <summary>
		/// Returns the maximum length of a field.
		/// A return of 0 means there is no max length.
		/// </summary>
		public static int GetMaxLength(FieldNameConstants field)
        {
			// The three name fields are limited to 50 characters, matching the property summaries.
			// ID and the audit fields return 0, meaning no limit.
			if (field == FieldNameConstants.AttributeName) return 50;
			else if (field == FieldNameConstants.AttributeType) return 50;
			else if (field == FieldNameConstants.ID) return 0;
			else if (field == FieldNameConstants.ObjectName) return 50;
			return 0;
		}

		/// <summary>
		/// Returns the real type of the given field
		/// </summary>
		public static Type GetFieldType(FieldNameConstants field)
		{
			// A throwaway instance is needed because the lookup is an explicit interface member
			// and cannot be reached statically.
			var tempObj = new ObjectAttribute();
			return ((nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject)tempObj).GetFieldType(field);
		}
		
		/// <summary>
		/// Returns the real type of the given field
		/// </summary>
		Type nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.GetFieldType(Enum field)
		{
			// Enum values are checked by exact type before the cast, unlike the GetValue and
			// SetValue routes above.
			if (field.GetType() != typeof(FieldNameConstants))
			{
				throw new System.Exception("The '" + field.GetType().ReflectedType.ToString() + ".FieldNameConstants' value is not valid. The field parameter must be of type '" + this.GetType().ToString() + ".FieldNameConstants'.");
			}
			else
			{
				var fieldConstant = (FieldNameConstants)(object)field;
				if ((fieldConstant == FieldNameConstants.AttributeName))
				{
					return typeof(string);
				}
				if ((fieldConstant == FieldNameConstants.AttributeType))
				{
					return typeof(string);
				}
				if ((fieldConstant == FieldNameConstants.ID))
				{
					return typeof(int);
				}
				if ((fieldConstant == FieldNameConstants.ObjectName))
				{
					return typeof(string);
				}
			}

			// Audit fields have constants but no type here, so they also return null.
			return null;
		}

		bool nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.IsEquivalent(nHydrate.EFCore.DataAccess.INHEntityObject item)
		{
			return this.Equals(item as IObjectAttribute);
		}

		protected nHydrate.EFCore.DataAccess.IPrimaryKey _primaryKey = null;
		/// <summary>
		/// Returns the object that acts as the primary key
		/// </summary>
		nHydrate.EFCore.DataAccess.IPrimaryKey nHydrate.EFCore.DataAccess.IReadOnlyBusinessObject.PrimaryKey
		{
			get
			{
				// The key object is made on first read and then reused.
				if (_primaryKey == null) _primaryKey = new ObjectAttributePrimaryKey(this.ID);
				return _primaryKey;
			}
		}

		#endregion

		#region IAuditable Members

		//Set by code generator if at least a 'created' audit field exists
		bool nHydrate.EFCore.DataAccess.IAuditable.IsCreateAuditImplemented
		{
			get { return true; }
		}

		//Set by code generator if at least a 'modified' audit field exists
		bool nHydrate.EFCore.DataAccess.IAuditable.IsModifyAuditImplemented
		{
			get { return true; }
		}

		//Set by code generator if a 'timestamp' field exists
		bool nHydrate.EFCore.DataAccess.IAuditable.IsTimestampAuditImplemented
		{
			get { return true; }
		}

		string nHydrate.EFCore.DataAccess.IAuditable.CreatedBy
		{
			get { return this.CreatedBy; }
		}

		/// <summary>
		/// Sets the modified by value if it is different
		/// </summary>
		internal virtual void ResetModifiedBy(string modifier)
		{
			if (this.ModifiedBy != modifier)
			{
				this.ModifiedBy = modifier;
			}
		}

		/// <summary>
		/// Sets the created by and modified by values if they are different
		/// </summary>
		internal virtual void ResetCreatedBy(string modifier)
		{
			// Creating sets both stamps to the same user, so a new record shows its creator as
			// last modifier too.
			if (this.CreatedBy != modifier)
			{
				this.CreatedBy = modifier;
			}
			// This runs even when CreatedBy was already equal, so ModifiedBy is always brought in
			// line.
			this.ResetModifiedBy(modifier);
		}

		Nullable<System.DateTime> nHydrate.EFCore.DataAccess.IAuditable.CreatedDate
		{
			get { return this.CreatedDate; }
		}

		string nHydrate.EFCore.DataAccess.IAuditable.ModifiedBy
		{
			get { return this.ModifiedBy; }
		}

		Nullable<System.DateTime> nHydrate.EFCore.DataAccess.IAuditable.ModifiedDate
		{
			get { return this.ModifiedDate; }
		}

		byte[] nHydrate.EFCore.DataAccess.IAuditable.TimeStamp
		{
			get { return this.Timestamp; }
		}

		#endregion

		#region Equality Overrides

		bool IEquatable<IObjectAttribute>.Equals(IObjectAttribute other)
		{
			return this.Equals((Object)other);
		}

		public override bool Equals(object obj)
		{
			// Equality needs the concrete ObjectAttribute type, so another IObjectAttribute
			// implementation with the same values is unequal. Audit fields and Timestamp are
			// ignored.
			var temp = obj as ObjectAttribute;
			if (temp == null) return false;
			if (temp.ID != this.ID) return false;
			if (temp.ObjectName != this.ObjectName) return false;
			if (temp.AttributeName != this.AttributeName) return false;
			if (temp.AttributeType != this.AttributeType) return false;
			return true;
		}

		#endregion //Equality Overrides

		#region IDataErrorInfo Members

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
				// A null or empty column name returns no error without consulting the per-property
				// check.
				if (String.IsNullOrEmpty(columnName)) return string.Empty;
				return this.GetObjectPropertyDataErrorInfo(columnName);
			}
		}
		
		#endregion
	}
#endregion

}
#region ObjectAttributePrimaryKey

namespace Tracker.Data.EFDAL.Mocks.Entity
{
	/// <summary>
	/// This class is the primary key
	/// </summary>
	[System.Serializable()]
	
[global::System.CodeDom.Compiler.GeneratedCodeAttribute("nHydrateModelGenerator", "5.1.2")]
	public class ObjectAttributePrimaryKey : nHydrate.EFCore.DataAccess.IPrimaryKey
	{
		protected int _ID;

		/// <summary>
		/// Constructor taking in primary key
		/// </summary>
		public ObjectAttributePrimaryKey(int iD)
		{
			_ID = iD;
		}

		/// <summary>
		/// Gets the underlying primary key value
		/// </summary>
		public int ID
		{
			get { return _ID; }
		}
	
		public override bool Equals(object obj)
		{
			if (obj == null) return false;
			// Exact type match is required, so a subclass key with the same ID is unequal.
			if (obj.GetType() != this.GetType()) return false;
			var temp = ((ObjectAttributePrimaryKey)(obj));
			var result = true;
			result &= ID.Equals(temp.ID);
			return result;
		}

		public override int GetHashCode()
		{
			// The hash comes from the ID alone, matching Equals, so keys with the same ID share a
			// bucket.
			return ID.GetHashCode();
		}
	}
}
#endregion
