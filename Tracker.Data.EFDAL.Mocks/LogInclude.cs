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
	public partial class LogInclude : nHydrate.EFCore.DataAccess.IContextInclude
	{

		#region Primitive Properties
		#endregion

		#region Inlcude Properties

		/// <summary>
		/// Gets the StatusDomain table via Status_logStatusDomain  
		/// </summary>
		public StatusDomainInclude Status_logStatusDomain { get; private set; }

		/// <summary>
		/// Gets the Task table via Task_logTask  
		/// </summary>
		public TaskInclude Task_logTask { get; private set; }
		#endregion

	}
}
