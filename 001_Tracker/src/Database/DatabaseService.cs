using Tracker.Database.Service;

namespace Tracker.Database
{
    /// <summary>
    /// Process-wide singleton holding one cached list per entity; all dialogs read the same
    /// instance via Source.
    /// </summary>
    public class DatabaseService
    {
        private DatabaseService() { }

        public AspectsService aspects = new AspectsService("https://api.taskboard.example/");
        public SubAspectsService subAspects = new SubAspectsService("https://api.taskboard.example/");
        public TacticalTaskService tacticalTask = new TacticalTaskService("https://api.taskboard.example/");
        public NodalTaskService nodalTask = new NodalTaskService("https://api.taskboard.example/");
        public JobTaskService jobTask = new JobTaskService("https://api.taskboard.example/");
        public TaskTypeService taskType = new TaskTypeService("https://api.taskboard.example/");
        public JobCommentsService jobComments = new JobCommentsService("https://api.taskboard.example/");
        public EmployeesService employees = new EmployeesService("https://api.taskboard.example/");
        public static DatabaseService Source => lazy.Value;
        /// <summary>
        /// Lazy creates the instance on first access, thread-safe by default.
        /// </summary>
        private static readonly Lazy<DatabaseService> lazy = new Lazy<DatabaseService>(() => new DatabaseService());

        public bool isDataReady { get; set; } = false;
        /// <summary>
        /// Loads every list in sequence; isDataReady stays false until all succeed, and remains
        /// false if any request throws.
        /// </summary>
        public async Task ReadAll()
        {
            isDataReady = false;
            await aspects.GetAsync();
            await subAspects.GetAsync();
            await tacticalTask.GetAsync();
            await nodalTask.GetAsync();
            await jobTask.GetAsync();
            await taskType.GetAsync();
            await jobComments.GetAsync();
            await employees.GetAsync();
            isDataReady = true;
        }
    }
}
