namespace Tracker.Data.EFDAL.Interfaces.Entity
{
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public interface IObjectData
	{
		//PK
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("ID")]
		[System.ComponentModel.ReadOnly(true)]
		[System.ComponentModel.DataAnnotations.Key]
		System.Int32 ID { get; set; }
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("AttributeId")]
		System.Nullable<System.Int32> AttributeId { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("Key")]
		System.Nullable<System.Int32> Key { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("Value")]
		System.String Value { get; set; }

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
		Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute ObjectAttribute { get; set; }
	
		#endregion
	}
}
