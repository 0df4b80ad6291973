/*
 * Defines two filter view models. The first is an immutable ID and name pair whose text form and
 * hash come from the name. The second is a mutable record of the selected aspect, subaspect,
 * tactical goal and nodal task IDs, along with their names.
 */
namespace Tracker.ViewModels
{
    public class FilterBarItemModel
    {
        public readonly int ID;
        public readonly string Name;
        public FilterBarItemModel(int id, string name)
        {
            this.ID = id;
            this.Name = name;
        }
        /// <summary>
        /// A null name hashes to 0, and two items with the same name get the same hash.
        /// </summary>
        public override int GetHashCode() => this.Name?.GetHashCode() ?? 0;
        public override string ToString() => Name;
    }

    public class FilterBarModel
    {
        public int aspectsID { get; set; }
        public int subAspectsID { get; set; }
        public int nodalTaskID { get; set; }
        public int tacticTargetID { get; set; }

        public string aspectName { get; set; } = "";
        public string subAspectName { get; set; } = "";
        public string tacticalTargetName { get; set; } = "";
        public string nodalTaskName { get; set; } = "";
    }
}
