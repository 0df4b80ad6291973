namespace Tracker.Database.Models
{
    /// <summary>
    /// Tactical goal; Aspect and SubAspect hold record IDs, Code the goal's digit in its sub-aspect.
    /// </summary>
    public class TacticalTask
    {
        public int ID { get; set; }
        public int Aspect { get; set; }
        public int SubAspect { get; set; }
        public int Code { get; set; }
        public string Article { get; set; } = string.Empty;
        public string Name { get; set; } = string.Empty;
        public string Description { get; set; } = string.Empty;
        public DateTime StartDate { get; set; }
        public DateTime StopDate { get; set; }
    }
}
