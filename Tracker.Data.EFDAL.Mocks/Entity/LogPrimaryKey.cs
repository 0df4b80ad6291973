namespace Tracker.Data.EFDAL.Mocks.Entity
{
	using System;
	using nHydrate.EFCore.DataAccess;

	/// <summary>
	/// There are no comments for LogPrimaryKey in the schema.
	/// </summary>
	[System.Serializable]
	[System.CodeDom.Compiler.GeneratedCode("nHydrateModelGenerator", "5.1.2")]
	public class LogPrimaryKey : IPrimaryKey
	{
		protected int _ID;

		public LogPrimaryKey(int iD)
		{
			this._ID = iD;
		}

		public int ID
		{
			get => this._ID;
		}

		public override bool Equals(object obj)
		{
			if (obj == null) return false;
			if (obj.GetType() != this.GetType()) return false;
			var val = true;
			val &= this.ID == ((LogPrimaryKey)obj).ID;
			return val;
		}

		public override int GetHashCode()
		{
			return this.ID.GetHashCode();
		}

	} // LogPrimaryKey
}
