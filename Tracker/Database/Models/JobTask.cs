namespace Tracker.Database.Models
{
    /// <summary>
    /// Job task; Aspect, SubAspect, TacticalTask and NodalTask hold record IDs, Code the task's
    /// two-digit serial in its nodal task. ProgressType 0 is percent, 1 a count up to ProgressMax.
    /// </summary>
    public class JobTask
    {
        public int ID { get; set; }
        public int Aspect { get; set; }
        public int SubAspect { get; set; }
        public int TacticalTask { get; set; }
        public int NodalTask { get; set; }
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
