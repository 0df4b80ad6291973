namespace Tracker.Data.EFDAL.Interfaces.Entity
{
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public interface IObjectAttribute
	{
		//PK
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("ID")]
		[System.ComponentModel.ReadOnly(true)]
		[System.ComponentModel.DataAnnotations.Key]
		System.Int32 ID { get; set; }
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("ObjectName")]
		System.String ObjectName { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("AttributeName")]
		System.String AttributeName { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("AttributeType")]
		System.String AttributeType { get; set; }

		#region Base Properties 
		[System.ComponentModel.Browsable(false)]
		System.String CreatedBy { get; }
		[System.ComponentModel.Browsable(false)]
		System.Nullable<System.DateTime> CreatedDate { get; }
		[System.ComponentModel.Browsable(false)]
		System.String ModifiedBy { get; }
		[System.ComponentModel.Browsable(false)]
		System.Nullable<System.DateTime> ModifiedDate { get; }
		#endregion
	
		#region Navigation Properties
		[System.Xml.Serialization.XmlIgnore]
		[System.Xml.Serialization.SoapIgnore]
		[System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("Tracker.Data.EFDAL.Interfaces.Entity", "FK__ObjectData_ObjectAttribute", "ObjectDataList")]
		[System.Runtime.Serialization.DataMemberAttribute()]
		System.Collections.Generic.ICollection<Tracker.Data.EFDAL.Interfaces.Entity.IObjectData> ObjectDataList { get; }
	
		#endregion
	}
}
