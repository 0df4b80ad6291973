// Stand-in for the model generator's runtime (nHydrate.EFCore.Attributes): the attributes the entities carry.
using System;

namespace nHydrate.EFCore.Attributes
{
	/// <summary>
	/// Names the table an entity maps and its schema; the other arguments are the generator's options, unused here.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class EntityMetadataAttribute : Attribute
	{
		public EntityMetadataAttribute(string name, bool flag1, bool allowCreateAudit, bool allowModifyAudit, bool allowTimestamp, string description, bool flag2, bool flag3, bool flag4, string dbSchema)
		{
			this.Name = name;
			this.DBSchema = dbSchema;
		}

		public string Name { get; private set; }
		public string DBSchema { get; private set; }
	}

	/// <summary>
	/// Names the enum that lists an entity's fields.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class FieldNameConstantsAttribute : Attribute
	{
		public FieldNameConstantsAttribute(Type targetType)
		{
			this.TargetType = targetType;
		}

		public Type TargetType { get; private set; }
	}

	/// <summary>
	/// Marks the field constant of a primary key column.
	/// </summary>
	[AttributeUsage(AttributeTargets.Field)]
	public class PrimaryKeyAttribute : Attribute
	{
	}
}
