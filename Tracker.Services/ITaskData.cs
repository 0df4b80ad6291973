/*
 * Declares the data operations for tasks, their status domain values, per-task logs and per-task
 * custom fields, with list, add, update and delete members in each group. Only signatures appear
 * here; filtering and matching are left to the implementing class.
 */
using System.Collections.Generic;
using Tracker.Data.DataTransfer;
using System;

namespace Tracker.Services
{
    public interface ITaskData
    {
        #region Task

        List<Task> GetTaskInfoList();
        /// <summary>
        /// Takes separate creation and update date ranges, each as a start and end pair.
        /// </summary>
        List<Task> GetTaskInfoList(DateTime createStart, DateTime createEnd, DateTime updateStart, DateTime updateEnd);
        List<Task> GetTasks(DateTime datelimit, int statusid, string searchWord);
        /// <summary>
        /// Returns nothing, so callers do not get the new task or its id back.
        /// </summary>
        void AddTask(string detail, decimal hours);
        Task UpdateTask(Task task);
        void DeleteTask(int taskid);

        #endregion

        #region StatusDomain

        List<StatusDomain> GetStatusDomainList();
        StatusDomain UpdateStatusDomain(StatusDomain o);
        void DeleteStatusDomain(StatusDomain sd);

        #endregion

        #region Log

        List<Log> GetLog(int taskid);
        List<Log> GetLogInfoList();
        /// <summary>
        /// Same two date ranges as the task overload, plus a word filter.
        /// </summary>
        List<Log> GetLogInfoList(DateTime createStart, DateTime createEnd, DateTime updateStart, DateTime updateEnd, string word);
        void AddLog(int taskid, string detail, int statusid, decimal hours);
        Log UpdateLog(Log log);
        void DeleteLog(int logid);

        #endregion

        #region TaskField

        List<ObjectAttribute> GetTaskField();
        /// <summary>
        /// Returns the given task's field values (ObjectData), while the parameterless overload
        /// returns field definitions (ObjectAttribute).
        /// </summary>
        List<ObjectData> GetTaskField(int taskid);
        void UpdateTaskField(ObjectData f);
        ObjectAttribute UpdateTaskFieldDomain(ObjectAttribute o);
        void DeleteTaskFieldDomain(ObjectAttribute oa);

        #endregion


    }
}
