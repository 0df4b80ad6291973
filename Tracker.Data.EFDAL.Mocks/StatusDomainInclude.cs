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
	public partial class StatusDomainInclude : nHydrate.EFCore.DataAccess.IContextInclude
	{

		#region Primitive Properties
		#endregion

		#region Inlcude Properties

		/// <summary>
		/// Gets the Log table via Status_logLogList  
		/// </summary>
		public LogInclude Status_logLogList { get; private set; }

		/// <summary>
		/// Gets the Task table via Status_taskTaskList  
		/// </summary>
		public TaskInclude Status_taskTaskList { get; private set; }
		#endregion

	}
}
