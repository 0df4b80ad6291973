namespace Tracker.Database.Models
{
    /// <summary>
    /// Nodal task; Aspect, SubAspect and TacticalTask hold record IDs, Code the task's digit in its goal.
    /// </summary>
    public class NodalTask
    {
        public int ID { get; set; }
        public int Aspect { get; set; }
        public int SubAspect { get; set; }
        public int TacticalTask { get; set; }
        public int Code { get; set; }
        public string Article { get; set; } = string.Empty;
        public string Name { get; set; } = string.Empty;
        public string Description { get; set; } = string.Empty;
        public int Priority { get; set; }
        public int Progress { get; set; }
        public int ProgressType { get; set; }
        public int ProgressMax { get; set; }
        public DateTime StartDate { get; set; }
        public DateTime StopDate { get; set; }
    }
}
