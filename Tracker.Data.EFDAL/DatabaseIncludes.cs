using System;
using System.CodeDom.Compiler;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using nHydrate;

namespace Tracker.Data.EFDAL
{
	#region LogInclude

	[Serializable]
	[GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	[global::System.Data.Linq.Mapping.Table(Name="Log")]
	public class LogInclude : global::nHydrate.EFCore.DataAccess.IContextInclude
	{
		#region Parent References

		[global::System.Data.Linq.Mapping.Association(ThisKey="StatusId", OtherKey="ID")]
		public StatusDomainInclude Status_logStatusDomain
		{
			get;
			private set;
		}

		[global::System.Data.Linq.Mapping.Association(ThisKey="TaskId", OtherKey="ID")]
		public TaskInclude Task_logTask
		{
			get;
			private set;
		}

		#endregion
	}

	#endregion

	#region ObjectAttributeInclude

	[Serializable]
	[GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	[global::System.Data.Linq.Mapping.Table(Name="ObjectAttribute")]
	public class ObjectAttributeInclude : global::nHydrate.EFCore.DataAccess.IContextInclude
	{
		#region Child (OneToMany) References

		[global::System.Data.Linq.Mapping.Association(ThisKey="ID", OtherKey="AttributeId")]
		public ObjectDataInclude ObjectDataList
		{
			get;
			private set;
		}

		#endregion
	}

	#endregion

	#region ObjectDataInclude

	[Serializable]
	[GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	[global::System.Data.Linq.Mapping.Table(Name="ObjectData")]
	public class ObjectDataInclude : global::nHydrate.EFCore.DataAccess.IContextInclude
	{
		#region Parent References

		[global::System.Data.Linq.Mapping.Association(ThisKey="AttributeId", OtherKey="ID")]
		public ObjectAttributeInclude ObjectAttribute
		{
			get;
			private set;
		}

		#endregion
	}

	#endregion

	#region StatusDomainInclude

	[Serializable]
	[GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	[global::System.Data.Linq.Mapping.Table(Name="StatusDomain")]
	public class StatusDomainInclude : global::nHydrate.EFCore.DataAccess.IContextInclude
	{
		#region Child (OneToMany) References

		[global::System.Data.Linq.Mapping.Association(ThisKey="ID", OtherKey="StatusId")]
		public LogInclude Status_logLogList
		{
			get;
			private set;
		}

		[global::System.Data.Linq.Mapping.Association(ThisKey="ID", OtherKey="StatusId")]
		public TaskInclude Status_taskTaskList
		{
			get;
			private set;
		}

		#endregion
	}

	#endregion

	#region TaskInclude

	[Serializable]
	[GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	[global::System.Data.Linq.Mapping.Table(Name="Task")]
	public class TaskInclude : global::nHydrate.EFCore.DataAccess.IContextInclude
	{
		#region Child (OneToMany) References

		[global::System.Data.Linq.Mapping.Association(ThisKey="ID", OtherKey="TaskId")]
		public LogInclude Task_logLogList
		{
			get;
			private set;
		}

		#endregion

		#region Parent References

		[global::System.Data.Linq.Mapping.Association(ThisKey="StatusId", OtherKey="ID")]
		public StatusDomainInclude Status_taskStatusDomain
		{
			get;
			private set;
		}

		#endregion
	}

	#endregion
}
