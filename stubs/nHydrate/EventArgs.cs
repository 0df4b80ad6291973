// Stand-in for the model generator's runtime (nHydrate.EFCore.EventArgs): the property change arguments the entities create.
namespace nHydrate.EFCore.EventArgs
{
	/// <summary>
	/// The value a property takes and the property's name.
	/// </summary>
	public class ChangedEventArgs<T> : System.EventArgs
	{
		public ChangedEventArgs(T value, string propertyName)
		{
			this.Value = value;
			this.PropertyName = propertyName;
		}

		public T Value { get; set; }
		public string PropertyName { get; private set; }
	}

	/// <summary>
	/// Raised before a property changes; a handler may alter Value or set Cancel.
	/// </summary>
	public class ChangingEventArgs<T> : ChangedEventArgs<T>
	{
		public ChangingEventArgs(T value, string propertyName) : base(value, propertyName)
		{
		}

		public bool Cancel { get; set; }
	}
}
