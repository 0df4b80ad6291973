using System.ComponentModel.DataAnnotations;
using System.Threading.Tasks;

namespace Tracker.Data.EFDAL.Interfaces.Entity.Metadata
{
	/// <summary>
	/// Log
	/// </summary>
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class LogMetadata : IMetadata
	{
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(6000, ErrorMessage = "The property 'Description' has a maximum length of 6000")]
		[Display(Description = "", Name = "Description", AutoGenerateField = true)]
		public object Description;

		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[Display(Description = "", Name = "Hours", AutoGenerateField = true)]
		public object Hours;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Required(ErrorMessage = "'ID' is required.")]
		[Display(Description = "", Name = "ID", AutoGenerateField = true)]
		[Key()]
		[Editable(false)]
		public object ID;

		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(1, ErrorMessage = "The property 'Note' has a maximum length of 1")]
		[Display(Description = "", Name = "Note", AutoGenerateField = true)]
		public object Note;

		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[Display(Description = "", Name = "StatusId", AutoGenerateField = true)]
		public object StatusId;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[Display(Description = "", Name = "TaskId", AutoGenerateField = true)]
		public object TaskId;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[Display(Description = "", Name = "UpdateTime", AutoGenerateField = true)]
		public object UpdateTime;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'CreatedBy' has a maximum length of 100")]
		public object CreatedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object CreatedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'ModifiedBy' has a maximum length of 100")]
		public object ModifiedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object ModifiedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Timestamp]
		public object Timestamp;

	}

	/// <summary>
	/// ObjectAttribute
	/// </summary>
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class ObjectAttributeMetadata : IMetadata
	{
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(50, ErrorMessage = "The property 'AttributeName' has a maximum length of 50")]
		[Display(Description = "", Name = "AttributeName", AutoGenerateField = true)]
		public object AttributeName;

		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(50, ErrorMessage = "The property 'AttributeType' has a maximum length of 50")]
		[Display(Description = "", Name = "AttributeType", AutoGenerateField = true)]
		public object AttributeType;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[Required(ErrorMessage = "'ID' is required.")]
		[Display(Description = "", Name = "ID", AutoGenerateField = true)]
		[System.ComponentModel.ReadOnly(true)]
		[Key()]
		[Editable(false)]
		public object ID;

		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(50, ErrorMessage = "The property 'ObjectName' has a maximum length of 50")]
		[Display(Description = "", Name = "ObjectName", AutoGenerateField = true)]
		public object ObjectName;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'CreatedBy' has a maximum length of 100")]
		public object CreatedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object CreatedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'ModifiedBy' has a maximum length of 100")]
		public object ModifiedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object ModifiedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Timestamp]
		public object Timestamp;

	}

	/// <summary>
	/// ObjectData
	/// </summary>
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class ObjectDataMetadata : IMetadata
	{
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[Display(Description = "", Name = "AttributeId", AutoGenerateField = true)]
		public object AttributeId;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Required(ErrorMessage = "'ID' is required.")]
		[Display(Description = "", Name = "ID", AutoGenerateField = true)]
		[Key()]
		[Editable(false)]
		public object ID;

		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[Display(Description = "", Name = "Key", AutoGenerateField = true)]
		public object Key;

		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(255, ErrorMessage = "The property 'Value' has a maximum length of 255")]
		[Display(Description = "", Name = "Value", AutoGenerateField = true)]
		public object Value;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'CreatedBy' has a maximum length of 100")]
		public object CreatedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object CreatedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'ModifiedBy' has a maximum length of 100")]
		public object ModifiedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object ModifiedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Timestamp]
		public object Timestamp;

	}

	/// <summary>
	/// StatusDomain
	/// </summary>
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class StatusDomainMetadata : IMetadata
	{
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Required(ErrorMessage = "'ID' is required.")]
		[Display(Description = "", Name = "ID", AutoGenerateField = true)]
		[Key()]
		[Editable(false)]
		public object ID;

		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(50, ErrorMessage = "The property 'Status' has a maximum length of 50")]
		[Display(Description = "", Name = "Status", AutoGenerateField = true)]
		public object Status;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'CreatedBy' has a maximum length of 100")]
		public object CreatedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object CreatedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'ModifiedBy' has a maximum length of 100")]
		public object ModifiedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object ModifiedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Timestamp]
		public object Timestamp;

	}

	/// <summary>
	/// Task
	/// </summary>
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class TaskMetadata : IMetadata
	{
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(255, ErrorMessage = "The property 'Description' has a maximum length of 255")]
		[Display(Description = "", Name = "Description", AutoGenerateField = true)]
		public object Description;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Required(ErrorMessage = "'ID' is required.")]
		[Display(Description = "", Name = "ID", AutoGenerateField = true)]
		[Key()]
		[Editable(false)]
		public object ID;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[StringLength(1, ErrorMessage = "The property 'Note' has a maximum length of 1")]
		[Display(Description = "", Name = "Note", AutoGenerateField = true)]
		public object Note;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[Required(ErrorMessage = "'StatusId' is required.")]
		[Display(Description = "", Name = "StatusId", AutoGenerateField = true)]
		public object StatusId;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'CreatedBy' has a maximum length of 100")]
		public object CreatedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object CreatedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[StringLength(100, ErrorMessage = "The property 'ModifiedBy' has a maximum length of 100")]
		public object ModifiedBy;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		public object ModifiedDate;
		/// <summary>
		/// The value associated with the data field.
		/// </summary>
		[System.ComponentModel.ReadOnly(true)]
		[Timestamp]
		public object Timestamp;

	}
}
