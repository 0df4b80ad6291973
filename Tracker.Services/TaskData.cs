/*
 * Reads and writes tasks, their logs, status values and per-task custom field values through one
 * shared data context. Queries load related rows with Include, run in the database at the first
 * ToList, and are then mapped to transfer objects with AutoMapper's static Mapper. Writes look up
 * an entity by ID, then either change it in place or add a new one, calling SaveChanges after each
 * step. A new task is saved before its ID is read for the log and field rows that point to it.
 * UpdateTask uses GetTaskField to list the attributes whose ObjectName is "task", and
 * UpdateTaskField to store one value per attribute.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;

using Tracker.Data.EFDAL.Interfaces.Entity;
using Tracker.Data.EFDAL.Entity;
using Tracker.Data.EFDAL;
using Tracker.Data.DataTransfer;

using AutoMapper;

namespace Tracker.Services
{
    public class TaskData : ITaskData
    {
        /// <summary>
        /// Every method uses this one context, so entities loaded by one call can still be changed
        /// and saved by later calls on the same instance.
        /// </summary>
        private DataEntities _cont;

        public TaskData(DataEntities context)
        {
            _cont = context;
        }                

        public List<Data.DataTransfer.StatusDomain> GetStatusDomainList()
        {

            // Sorted by ID before mapping, so callers receive statuses in ID order.
            return _cont.StatusDomain.OrderBy(s => s.ID)
                .Select(Mapper.Map<Data.EFDAL.Entity.StatusDomain, Data.DataTransfer.StatusDomain>)
                .ToList();

        }

        public List<Tracker.Data.DataTransfer.Task> GetTasks(DateTime datelimit, int statusid, string searchWord)
        {

            // A statusid of 0 means any status. A null or empty searchWord turns off the text
            // filter; otherwise a task matches if the word is in its description or in any of its
            // log descriptions. For example, statusid 0 with the word "db" returns every task
            // created on or after datelimit whose text or logs contain "db".
            return _cont.Task.Include("Status_taskStatusDomain")
                .Where(t => (t.StatusId == statusid || statusid == 0) 
                    && t.CreatedDate >= datelimit
                    && (string.IsNullOrEmpty(searchWord) || (t.Description.Contains(searchWord) || t.Task_logLogList.Any(l => l.Description.Contains(searchWord)))))
                .ToList()
                .Select(Mapper.Map<Data.EFDAL.Entity.Task, Tracker.Data.DataTransfer.Task>).ToList();

        }

        public List<Data.DataTransfer.Task> GetTaskInfoList()
        {

            // No filter: every task is loaded with its status and its log list.
            return _cont.Task.Include("Status_taskStatusDomain").Include("Task_logLogList")
                .ToList().Select(Mapper.Map<Tracker.Data.EFDAL.Entity.Task, Data.DataTransfer.Task>).ToList();

        }

        public List<Data.DataTransfer.Task> GetTaskInfoList(DateTime createStart, DateTime createEnd, DateTime updateStart, DateTime updateEnd)
        {
            // Both ranges are inclusive. The update date is the latest ModifiedDate among the
            // task's logs, so a task passes only when its most recent log change falls between
            // updateStart and updateEnd.
            return _cont.Task.Include("Status_taskStatusDomain").Include("Task_logLogList")
                .Where(t => t.CreatedDate.Value >= createStart && t.CreatedDate.Value <= createEnd && t.Task_logLogList.Max(lo => lo.ModifiedDate.Value) >= updateStart && t.Task_logLogList.Max(lo => lo.ModifiedDate.Value) <= updateEnd)
                .ToList().Select(Mapper.Map<Data.EFDAL.Entity.Task, Data.DataTransfer.Task>).ToList();            

        }

        public List<Data.DataTransfer.Log> GetLog(int taskid)
        {

            // Filters on the related task's ID through the navigation property.
            return _cont.Log.Include("Status_logStatusDomain").Include("Task_logTask")
                .Where(l => l.Task_logTask.ID == taskid)
                .ToList().Select(Mapper.Map<Tracker.Data.EFDAL.Entity.Log, Data.DataTransfer.Log>).ToList();

        }

        public List<Data.DataTransfer.Log> GetLogInfoList()
        {

            // Sorting runs after mapping, in memory, on the transfer objects: by TaskId, then by
            // ID. This keeps each task's logs together and in ID order.
            return _cont.Log.Include("Status_logStatusDomain").Include("Task_logTask")
                .ToList().Select(Mapper.Map<Data.EFDAL.Entity.Log, Data.DataTransfer.Log>).OrderBy(l => l.TaskId).ThenBy(l => l.ID).ToList();

        }

        public List<Data.DataTransfer.Log> GetLogInfoList(DateTime createStart, DateTime createEnd, DateTime updateStart, DateTime updateEnd, string word)
        {
            // The create range applies to the log's task and the update range to the log's own
            // ModifiedDate; both are inclusive. A null or empty word turns off the text filter;
            // otherwise the word must appear in the log's or the task's description.
            return _cont.Log.Include("Status_logStatusDomain").Include("Task_logTask")
                .Where(lo => lo.Task_logTask.CreatedDate.Value >= createStart && lo.Task_logTask.CreatedDate.Value <= createEnd && lo.ModifiedDate >= updateStart && lo.ModifiedDate <= updateEnd
                && (string.IsNullOrEmpty(word) || ( lo.Description.Contains(word) || lo.Task_logTask.Description.Contains(word) )))
                .ToList().Select(Mapper.Map<Data.EFDAL.Entity.Log, Data.DataTransfer.Log>).OrderBy(l => l.TaskId).ThenBy(l => l.ID).ToList();

        }

        public List<Data.DataTransfer.ObjectData> GetTaskField(int taskid)
        {
            // Key holds the task ID, as UpdateTask sets it. Rows with no linked attribute are
            // excluded.
            return _cont.ObjectData.Include("ObjectAttribute")
                .Where(t => t.Key == taskid && t.ObjectAttribute != null)
                .ToList().Select(Mapper.Map<Data.EFDAL.Entity.ObjectData, Data.DataTransfer.ObjectData>).ToList();
        }

        public List<Data.DataTransfer.ObjectAttribute> GetTaskField()
        {

            // The attributes with ObjectName "task" define which custom fields a task carries;
            // UpdateTask stores one value for each of them.
            return _cont.ObjectAttribute
                .Where(o => o.ObjectName == "task")
                .ToList().Select(Mapper.Map<Data.EFDAL.Entity.ObjectAttribute, Data.DataTransfer.ObjectAttribute>).ToList();

        }

        public void AddTask(string detail, decimal hours)
        {

            // Requires a status whose text is "created"; both the new task and its first log take
            // that status's ID.
            var st = _cont.StatusDomain.Where(s => s.Status == "created").FirstOrDefault();                

            Data.EFDAL.Entity.Task t = new Data.EFDAL.Entity.Task() { Description = detail, StatusId = st.ID };

            _cont.AddItem(t);
            // Saved here so that t.ID can be set on the log below.
            _cont.SaveChanges();

            // The first log repeats the task text and records the given hours and the current
            // local time.
            Data.EFDAL.Entity.Log l = new Data.EFDAL.Entity.Log() { Description = detail, TaskId = t.ID, StatusId = st.ID, Hours = hours, UpdateTime = DateTime.Now };

            _cont.AddItem(l);
            _cont.SaveChanges();

        }

        /// <summary>
        /// An ID of 0 creates a task; any other ID updates the matching task. If no task matches, t
        /// stays null and that null is passed to the mapper.
        /// </summary>
        public Data.DataTransfer.Task UpdateTask(Data.DataTransfer.Task task)
        {

            Data.EFDAL.Entity.Task t = null;

            if (task.ID == 0)
            {

                t = new Data.EFDAL.Entity.Task() { Description = task.Description, StatusId = task.StatusId };

                _cont.AddItem(t);
                _cont.SaveChanges();

                // Each attribute's value is read from the transfer object by attribute name.
                // UpdateTaskField then inserts or updates the row keyed by the task ID and the
                // attribute ID.
                foreach (Data.DataTransfer.ObjectAttribute o in GetTaskField())
                {
                    Data.DataTransfer.ObjectData p = new Data.DataTransfer.ObjectData()
                    {
                        Key = t.ID,
                        AttributeId = o.ID,
                        Value = task.Get<dynamic>(o.AttributeName)
                    };

                    UpdateTaskField(p);

                }

                // Creation is recorded as a log with the text "created" and the task's status; it
                // has no hours or time.
                _cont.AddItem(new Data.EFDAL.Entity.Log() { Description = "created", TaskId = t.ID, StatusId = t.StatusId });
                _cont.SaveChanges();

            }
            else
            {

                t = _cont.Task.Where(t1 => t1.ID == task.ID).FirstOrDefault();

                if (t != null)
                {

                    t.Description = task.Description;
                    t.StatusId = task.StatusId;

                    // The description and status are saved before the field values are written.
                    _cont.SaveChanges();

                    // The same field sync as for a new task: existing value rows are overwritten
                    // and missing ones are added.
                    foreach (Data.DataTransfer.ObjectAttribute o in GetTaskField())
                    {
                        Data.DataTransfer.ObjectData p = new Data.DataTransfer.ObjectData()
                        {
                            Key = task.ID,
                            AttributeId = o.ID,
                            Value = task.Get<dynamic>(o.AttributeName)
                        };

                        UpdateTaskField(p);

                    }

                 }
             }                            
            
            return Mapper.Map<Data.EFDAL.Entity.Task, Data.DataTransfer.Task>(t);
        }

        public void AddLog(int taskid, string detail, int statusid, decimal hours)
        {

            // The task's status follows the new log's status. One SaveChanges writes both the
            // status change and the inserted log, and the task must exist.
            var task = _cont.Task.Where(t => t.ID == taskid).FirstOrDefault();
            task.StatusId = statusid;

            Data.EFDAL.Entity.Log l = new Data.EFDAL.Entity.Log() { Description = detail, TaskId = taskid, StatusId = statusid, Hours = hours, UpdateTime=DateTime.Now };
            _cont.AddItem(l);
            _cont.SaveChanges();
            
        }             

        public Data.DataTransfer.Log UpdateLog(Tracker.Data.DataTransfer.Log log)
        {
            Data.EFDAL.Entity.Log l = null;

            if (log != null)
            {

                var task = _cont.Task.Where(t => t.ID == log.TaskId).FirstOrDefault();
                // A log with no status sets the task's status to 1, while the log itself keeps a
                // null StatusId. This status change is saved before the log is added or edited.
                task.StatusId = log.StatusId.HasValue ? log.StatusId.Value : 1;
                _cont.SaveChanges();
                
                // An ID of 0 adds a log. Any other ID edits the matching log; if none matches, l
                // stays null and null is mapped.
                if (log.ID == 0)
                {

                    l = new Data.EFDAL.Entity.Log() { Description = log.Description, StatusId = log.StatusId, TaskId = log.TaskId, Hours = log.Hours };

                    _cont.AddItem(l);
                    _cont.SaveChanges();

                }
                else 
                {
                    l = _cont.Log.Where(l1 => l1.ID == log.ID).FirstOrDefault();

                    if (l != null)
                    {

                        l.Description = log.Description;
                        l.StatusId = log.StatusId;
                        l.Hours = log.Hours;
                        
                        _cont.SaveChanges();

                    }
                }
                        
            
            }

            return Mapper.Map<Data.EFDAL.Entity.Log, Data.DataTransfer.Log>(l);
        }

        public void DeleteLog(int logid)
        {

            // An unknown ID does nothing.
            var l = _cont.Log.Where(ll => ll.ID == logid).FirstOrDefault();

            if (l != null)
            {

                _cont.DeleteItem(l);
                _cont.SaveChanges();

            }

        }

        public void DeleteTask(int taskid)
        {

           var t = _cont.Task.Where(tt => tt.ID == taskid ).FirstOrDefault();

            if (t != null) 
            {

                // The log list is copied with ToList before deleting, so removals don't change the
                // collection being looped over. Logs are removed before their task.
                foreach (Data.EFDAL.Entity.Log l in t.Task_logLogList.ToList())
                {
                    _cont.DeleteItem(l);
                    _cont.SaveChanges();
                }

                _cont.DeleteItem(t);
                _cont.SaveChanges(); 
            }

        }

        public void UpdateTaskField(Data.DataTransfer.ObjectData f)
        {

           // An upsert keyed by (Key, AttributeId): only the first match is updated, and a new row
           // is added when none exists.
           var entity = _cont.ObjectData.Where(o => o.Key == f.Key && o.AttributeId == f.AttributeId).FirstOrDefault();
           if (entity != null)
           {

               entity.Value = f.Value;
               _cont.SaveChanges();
           }
            else
           {

               Data.EFDAL.Entity.ObjectData o = new Data.EFDAL.Entity.ObjectData() { Key = f.Key, AttributeId = f.AttributeId, Value = f.Value };
               _cont.AddItem(o);
               _cont.SaveChanges();
           }

        }

        public Data.DataTransfer.ObjectAttribute UpdateTaskFieldDomain(Data.DataTransfer.ObjectAttribute o)
        {

            // An unmatched ID, including 0, creates a new attribute. AttributeType is set to an
            // empty string on both paths, and the returned object is mapped from the saved entity.
            var entity = _cont.ObjectAttribute.Where(oo => oo.ID == o.ID).FirstOrDefault();
            if (entity != null)
            {

                entity.AttributeName = o.AttributeName;
                entity.AttributeType = "";
                entity.ObjectName = o.ObjectName;
                _cont.SaveChanges();
            }
            else
            {

                Data.EFDAL.Entity.ObjectAttribute a = new Data.EFDAL.Entity.ObjectAttribute() { AttributeName = o.AttributeName, ObjectName=o.ObjectName, AttributeType="" };
                _cont.AddItem(a);
                _cont.SaveChanges();

                entity = a;
            }

            return Mapper.Map<Data.EFDAL.Entity.ObjectAttribute, Data.DataTransfer.ObjectAttribute>(entity);

        }

        public Data.DataTransfer.StatusDomain UpdateStatusDomain(Data.DataTransfer.StatusDomain o)
        {

            // The same upsert pattern as for attributes, but only the Status text is copied.
            var entity = _cont.StatusDomain.Where(oo => oo.ID == o.ID).FirstOrDefault();
            if (entity != null)
            {

                entity.Status = o.Status;                
                _cont.SaveChanges();
            }
            else
            {

                Data.EFDAL.Entity.StatusDomain a = new Data.EFDAL.Entity.StatusDomain() { Status = o.Status }; 
                _cont.AddItem(a);
                _cont.SaveChanges();

                entity = a;
            }

            return Mapper.Map<Data.EFDAL.Entity.StatusDomain, Data.DataTransfer.StatusDomain>(entity);

        }

        public void DeleteTaskFieldDomain(Data.DataTransfer.ObjectAttribute oa)
        {

            // Deletes through the set's DeleteObject; an unknown ID does nothing.
            var entity = _cont.ObjectAttribute.Where(o => o.ID == oa.ID).FirstOrDefault();            
            if (entity != null)
            {
                _cont.ObjectAttribute.DeleteObject(entity);
                _cont.SaveChanges();
            }

        }

        public void DeleteStatusDomain(Data.DataTransfer.StatusDomain sd)
        {

            // Deletes by ID through DeleteObject; an unknown ID does nothing.
            var entity = _cont.StatusDomain.Where(o => o.ID == sd.ID).FirstOrDefault();
            if (entity != null)
            {
                _cont.StatusDomain.DeleteObject(entity);
                _cont.SaveChanges();
            }

        }

    }
}
