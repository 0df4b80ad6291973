namespace Tracker.Data.EFDAL.Interfaces.Entity
{
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public interface ILog
	{
		//PK
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("ID")]
		[System.ComponentModel.ReadOnly(true)]
		[System.ComponentModel.DataAnnotations.Key]
		System.Int32 ID { get; set; }
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("Hours")]
		System.Nullable<System.Decimal> Hours { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("Description")]
		System.String Description { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("Note")]
		System.String Note { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("TaskId")]
		System.Nullable<System.Int32> TaskId { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("UpdateTime")]
		System.Nullable<System.DateTime> UpdateTime { get; set; }
	
		//Attribute
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("StatusId")]
		System.Nullable<System.Int32> StatusId { get; set; }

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
		Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain Status_logStatusDomain { get; set; }
		Tracker.Data.EFDAL.Interfaces.Entity.ITask Task_logTask { get; set; }
	
		#endregion
	}
}
