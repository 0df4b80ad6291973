namespace Tracker.Data.EFDAL.Mocks.Entity
{
	#region TaskPrimaryKey

	[System.Serializable()]
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class TaskPrimaryKey : nHydrate.EFCore.DataAccess.IPrimaryKey
	{
		/// <summary>
		/// The internal member of 'ID'
		/// </summary>
		protected int _ID;
		
		/// <summary>
		/// Constructor
		/// </summary>
		public TaskPrimaryKey(int iD)
		{
			_ID = iD;
		}
		
		public int ID
		{
			get
			{
				return _ID;
			}
		}
		
		/// <summary>
		/// Equality for the key
		/// </summary>
		public override bool Equals(object obj)
		{
			if (obj == null)
				return false;
			else if (obj.GetType() == this.GetType())
			{
				var retval = true;
				retval &= this.ID == ((TaskPrimaryKey)obj).ID;
				return retval;
			}
			else
				return false;
		}
		
		/// <summary>
		/// Generates a hash code
		/// </summary>
		public override int GetHashCode()
		{
			return this.ID.GetHashCode();
		}
	}

	#endregion

}
