using System;
using System.Data.Linq.Mapping;

namespace Tracker.Data.EFDAL.Entity
{
	/// <summary>
	/// A row of the ObjectAttribute table as LINQ to SQL reads it, for the filters of DeleteData and UpdateData.
	/// </summary>
	[Table(Name = "dbo.ObjectAttribute")]
	public class ObjectAttributeQuery
	{
		[Column(IsPrimaryKey = true)]
		public int ID { get; set; }
		[Column]
		public string ObjectName { get; set; }
		[Column]
		public string AttributeName { get; set; }
		[Column]
		public string AttributeType { get; set; }
		[Column]
		public string CreatedBy { get; set; }
		[Column]
		public DateTime? CreatedDate { get; set; }
		[Column]
		public string ModifiedBy { get; set; }
		[Column]
		public DateTime? ModifiedDate { get; set; }
	}
}
