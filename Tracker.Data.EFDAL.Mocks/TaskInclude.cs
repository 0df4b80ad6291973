using System;
using System.ComponentModel.DataAnnotations.Schema;
using Tracker.Data.EFDAL.Interfaces;

namespace Tracker.Data.EFDAL.Mocks
{
	/// <summary>
	/// Include POCO
	/// </summary>
	[Serializable()]
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public partial class TaskInclude : nHydrate.EFCore.DataAccess.IContextInclude
	{

		#region Primitive Properties
		#endregion

		#region Inlcude Properties

		/// <summary>
		/// Gets the Log table via Task_logLogList  
		/// </summary>
		public LogInclude Task_logLogList { get; private set; }

		/// <summary>
		/// Gets the StatusDomain table via Status_taskStatusDomain  
		/// </summary>
		public StatusDomainInclude Status_taskStatusDomain { get; private set; }
		#endregion

	}
}
