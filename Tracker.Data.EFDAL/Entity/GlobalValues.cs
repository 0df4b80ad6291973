namespace Tracker.Data.EFDAL.Entity
{
	internal static class GlobalValues
	{
		/// <summary>
		/// With fixLength a text longer than maxLength (when it has one) is cut to it; otherwise it is given back as it
		/// is and the property's own length check applies.
		/// </summary>
		internal static string SetValueHelperInternal(string value, bool fixLength, int maxLength)
		{
			if (fixLength && value != null && maxLength > 0 && value.Length > maxLength)
				return value.Substring(0, maxLength);
			return value;
		}
	}
}
