namespace Tracker.Data.EFDAL.Interfaces
{
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public interface IDataEntities : System.IDisposable
	{
		System.Data.Entity.Core.Objects.IObjectSet<Tracker.Data.EFDAL.Interfaces.Entity.ILog> Log { get; }
		System.Data.Entity.Core.Objects.IObjectSet<Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute> ObjectAttribute { get; }
		System.Data.Entity.Core.Objects.IObjectSet<Tracker.Data.EFDAL.Interfaces.Entity.IObjectData> ObjectData { get; }
		System.Data.Entity.Core.Objects.IObjectSet<Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain> StatusDomain { get; }
		System.Data.Entity.Core.Objects.IObjectSet<Tracker.Data.EFDAL.Interfaces.Entity.ITask> Task { get; }
		void AddItem(Tracker.Data.EFDAL.Interfaces.Entity.ILog entity);
		void AddItem(Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute entity);
		void AddItem(Tracker.Data.EFDAL.Interfaces.Entity.IObjectData entity);
		void AddItem(Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain entity);
		void AddItem(Tracker.Data.EFDAL.Interfaces.Entity.ITask entity);
		void DeleteItem(Tracker.Data.EFDAL.Interfaces.Entity.ILog entity);
		void DeleteItem(Tracker.Data.EFDAL.Interfaces.Entity.IObjectAttribute entity);
		void DeleteItem(Tracker.Data.EFDAL.Interfaces.Entity.IObjectData entity);
		void DeleteItem(Tracker.Data.EFDAL.Interfaces.Entity.IStatusDomain entity);
		void DeleteItem(Tracker.Data.EFDAL.Interfaces.Entity.ITask entity);
	}

}
