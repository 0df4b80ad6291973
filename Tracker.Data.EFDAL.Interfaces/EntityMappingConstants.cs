namespace Tracker.Data.EFDAL.Interfaces
{
	/// <summary>
	/// The entities of the model.
	/// </summary>
	public enum EntityMappingConstants
	{
		Log,
		ObjectAttribute,
		ObjectData,
		StatusDomain,
		Task,
	}
}
