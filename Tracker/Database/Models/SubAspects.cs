namespace Tracker.Database.Models
{
    /// <summary>
    /// Article is the sub-aspect's code, the first two characters of its goals' and tasks' codes.
    /// </summary>
    public class SubAspects
    {
        public int ID { get; set; }
        public int Aspect { get; set; }
        public string Name { get; set; } = string.Empty;
        public string Article { get; set; } = string.Empty;
    }
}
