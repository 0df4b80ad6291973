using System.Data.Entity.Core.Metadata.Edm;
using System.Data.Entity.Core.Objects.DataClasses;
using Tracker.Data.EFDAL.Entity;

// The entities are mapped by their Edm attributes; these are the model's associations (DataEntities.csdl), each named by
// its role names, which are the navigation properties.
[assembly: EdmSchema]
[assembly: EdmRelationship("Tracker.Data.EFDAL.Entity", "FK_Task_log_Log_Task", "Task_logTask", RelationshipMultiplicity.ZeroOrOne, typeof(Task), "Task_logLogList", RelationshipMultiplicity.Many, typeof(Log), true)]
[assembly: EdmRelationship("Tracker.Data.EFDAL.Entity", "FK_Status_log_Log_StatusDomain", "Status_logStatusDomain", RelationshipMultiplicity.ZeroOrOne, typeof(StatusDomain), "Status_logLogList", RelationshipMultiplicity.Many, typeof(Log), true)]
[assembly: EdmRelationship("Tracker.Data.EFDAL.Entity", "FK_Status_task_Task_StatusDomain", "Status_taskStatusDomain", RelationshipMultiplicity.One, typeof(StatusDomain), "Status_taskTaskList", RelationshipMultiplicity.Many, typeof(Task), true)]
[assembly: EdmRelationship("Tracker.Data.EFDAL.Entity", "FK__ObjectData_ObjectAttribute", "ObjectAttribute", RelationshipMultiplicity.ZeroOrOne, typeof(ObjectAttribute), "ObjectDataList", RelationshipMultiplicity.Many, typeof(ObjectData), true)]
