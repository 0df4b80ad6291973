/*
 * Connects an options view to task data. The constructor subscribes handlers to the view's events.
 * Each handler either forwards an edit or deletion to ITaskData, or reloads a list from it into a
 * BindingList that the view binds. The root path is read and saved through the AppSetting under
 * the "FileRootPath" key, so appSetting must be assigned before the view raises either root-path
 * event.
 */
using System;
using System.ComponentModel;
using Tracker.Data.DataTransfer;
using Tracker.Helper;
using Tracker.Services;
using Tracker.Views;

namespace Tracker.Presenters
{
    public class OptionPresenter
    {
        private ITaskData _td;
        private IOptionView _ov;

        public OptionPresenter(ITaskData td, IOptionView view)
        {
            _td = td;
            _ov = view;
            _ov.RefreshTaskFieldsEvent += RefreshTaskFields;
            _ov.DeleteTaskFieldDomainEvent += DeleteTaskFieldDomain;
            _ov.RefreshRootPathEvent += RefreshRootPath;
            _ov.ChangeRootPathEvent += ChangeRootPath;
            _ov.RefreshStatusDomainEvent += RefreshStatusDomain;
            _ov.DeleteStatusDomainEvent += DeleteStatusDomain;
            _ov.UpdateStatusDomainEvent += UpdateStatusDomain;
        }

        private void UpdateStatusDomain(object sender, StatusDomain e)
        {
            _td.UpdateStatusDomain(e);
        }

        private void DeleteStatusDomain(object sender, StatusDomain e)
        {
            _td.DeleteStatusDomain(e);
        }

        private void RefreshStatusDomain(object sender, EventArgs e)
        {
            // Each refresh wraps a fresh list from the data and hooks AddingNew again, so rows the
            // user adds are built by AddNewStatusDomain.
            BindingList<StatusDomain> statusList=new BindingList<StatusDomain>(_td.GetStatusDomainList());
            statusList.AddingNew += AddNewStatusDomain;
            _ov.StatusDomainView = statusList;
        }

        private void AddNewStatusDomain(object sender, AddingNewEventArgs e)
        {
            // Setting NewObject lets the BindingList create a row when the view asks for a new
            // one.
            e.NewObject = new StatusDomain();
        }

        private AppSetting _appSetting;
        public AppSetting appSetting
        {
            get { return _appSetting; }
            set { _appSetting = value; }
        }

        private void ChangeRootPath(object sender, EventArgs e)
        {
            // If appSetting was never assigned, this throws NullReferenceException, and so does
            // the read in RefreshRootPath.
            appSetting.SaveAppSetting("FileRootPath", _ov.RootPath);
        }

        private void RefreshRootPath(object sender, EventArgs e)
        {
            _ov.RootPath = appSetting.GetAppSetting("FileRootPath");
        }


        private void DeleteTaskFieldDomain(object sender, ObjectAttribute e)
        {
            _td.DeleteTaskFieldDomain(e);
        }

        public IOptionView OptionView
        {
            get { return _ov; }
        }

        public void RefreshTaskFields(object sender, EventArgs e)
        {
            BindingList<ObjectAttribute> fieldList=new BindingList<ObjectAttribute>(_td.GetTaskField());
            fieldList.AddingNew += AddNewTaskField;
            _ov.TaskFieldView = fieldList;
        }

        private void AddNewTaskField(object sender, AddingNewEventArgs e)
        {
            // New field rows are preset with ObjectName "task", while new status rows keep
            // StatusDomain defaults.
            e.NewObject=new ObjectAttribute(){ObjectName = "task"};
        }
    }

    
}
