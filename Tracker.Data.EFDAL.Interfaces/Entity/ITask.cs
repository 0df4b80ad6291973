namespace Tracker.Data.EFDAL.Interfaces.Entity
{
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public interface ITask
	{
		//PK
		[System.ComponentModel.Browsable(true)]
		[System.ComponentModel.DisplayName("ID")]
		[System.ComponentModel.ReadOnly(true)]
		[System.ComponentModel.DataAnnotations.Key]
		System.Int32 ID { get; set; }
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
		[System.ComponentModel.DisplayName("StatusId")]
		System.Int32 StatusId { get; set; }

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
		[System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationProperty("Tracker.Data.EFDAL.Interfaces.Entity", "FK_Task_log_Log_Task", "Task_logLogList")]
		[System.Runtime.Serialization.DataMemberAttribute()]
		System.Collections.Generic.ICollection<Tracker.Data.EFDAL.Interfaces.Entity.ILog> Task_logLogList { get; }
	
		Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain Status_taskStatusDomain { get; set; }
	
		#endregion
	}
}
