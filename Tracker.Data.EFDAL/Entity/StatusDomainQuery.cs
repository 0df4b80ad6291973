using System;
using System.Data.Linq.Mapping;

namespace Tracker.Data.EFDAL.Entity
{
	/// <summary>
	/// A row of the StatusDomain table as LINQ to SQL reads it, for the filters of DeleteData and UpdateData.
	/// </summary>
	[Table(Name = "dbo.StatusDomain")]
	public class StatusDomainQuery
	{
		[Column(IsPrimaryKey = true)]
		public int ID { get; set; }
		[Column]
		public string Status { get; set; }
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
