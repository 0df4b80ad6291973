namespace Tracker.Data.EFDAL.Mocks.Entity
{
	using System;
	using System.CodeDom.Compiler;
	using System.Linq.Expressions;

	using Tracker.Data.EFDAL.Interfaces.Entity;
	using Tracker.Data.EFDAL.Interfaces.Entity.Metadata;

	#region StatusDomainPrimaryKey

	[Serializable()]
	[GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class StatusDomainPrimaryKey : nHydrate.EFCore.DataAccess.IPrimaryKey
	{
		protected int _ID;

		public StatusDomainPrimaryKey(int iD)
		{
			this._ID = iD;
		}

		/// <summary>
		/// Returns the ID value for the object
		/// </summary>
		public int ID
		{
			get
			{
				return this._ID;
			}
		}

		public override bool Equals(object obj)
		{
			if (obj == null)
				return false;

			if (obj.GetType() == this.GetType()) // check if the object are equal
			{
				var value = true;
				value &= this.ID == ((StatusDomainPrimaryKey)obj).ID;
				return value;
			}
			else
				return false;
		}

		public override int GetHashCode()
		{
			return this.ID.GetHashCode();
		}
	}

	#endregion

}
