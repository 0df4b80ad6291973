namespace Tracker.Data.EFDAL.Interfaces
{
	/// <summary>
	/// Marks the data transfer objects that callers get in place of entities.
	/// </summary>
	public interface IDTO
	{
	}
}
