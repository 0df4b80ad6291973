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
	public partial class ObjectDataInclude : nHydrate.EFCore.DataAccess.IContextInclude
	{

		#region Primitive Properties
		#endregion

		#region Inlcude Properties

		/// <summary>
		/// Gets the ObjectAttribute table via ObjectAttribute  
		/// </summary>
		public ObjectAttributeInclude ObjectAttribute { get; private set; }
		#endregion

	}
}
