namespace Tracker.Data.EFDAL.Interfaces
{
	/// <summary>
	/// Marks the classes that carry an entity's data annotations (Entity/Metadata).
	/// </summary>
	public interface IMetadata
	{
	}
}
