namespace Tracker.Data.EFDAL.Entity
{
	/// <summary>
	/// An entity that knows the context that read it (set when the context materializes it).
	/// </summary>
	public interface IEntityWithContext
	{
		DataEntities Context { get; set; }
	}
}
