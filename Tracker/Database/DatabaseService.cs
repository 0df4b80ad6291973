/*
 * Holds one shared set of API client services, one per entity type, reached through Source. The
 * instance is created lazily on the first read of Source. Each service is built with ApiAddress as
 * it stands at that moment, so later changes to ApiAddress have no effect. ReadAll loads every
 * list one after another and raises a flag once the whole set is loaded.
 */
using Tracker.Database.Service;

namespace Tracker.Database
{
    public class DatabaseService
    {
        private DatabaseService() { }

        /// <summary>
        /// Address of the task-board API; set it before Source is first read.
        /// </summary>
        public static string ApiAddress { get; set; } = "https://api.taskboard.example/";

        public AspectsService aspects = new AspectsService(ApiAddress);
        public SubAspectsService subAspects = new SubAspectsService(ApiAddress);
        public TacticalTaskService tacticalTask = new TacticalTaskService(ApiAddress);
        public NodalTaskService nodalTask = new NodalTaskService(ApiAddress);
        public JobTaskService jobTask = new JobTaskService(ApiAddress);
        public TaskTypeService taskType = new TaskTypeService(ApiAddress);
        public JobCommentsService jobComments = new JobCommentsService(ApiAddress);
        public EmployeesService employees = new EmployeesService(ApiAddress);
        /// <summary>
        /// Lazy&lt;T&gt; in its default mode runs the factory only once, even under concurrent
        /// first reads.
        /// </summary>
        public static DatabaseService Source => lazy.Value;
        private static readonly Lazy<DatabaseService> lazy = new Lazy<DatabaseService>(() => new DatabaseService());

        public bool isDataReady { get; set; } = false;
        public async Task ReadAll()
        {
            // Cleared first so readers see false during the whole reload; if any GetAsync throws,
            // it stays false.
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
