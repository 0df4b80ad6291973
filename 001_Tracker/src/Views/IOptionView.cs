using System;
using System.ComponentModel;
using Tracker.Data.DataTransfer;

namespace Tracker.Views
{
    public interface IOptionView
    {
        /// <summary>
        /// Both lists are settable, so the view shows whichever list instance was last assigned.
        /// </summary>
        BindingList<ObjectAttribute> TaskFieldView
        {
            get;
            set;
        }
        BindingList<StatusDomain> StatusDomainView
        {
            get;
            set;
        }

        string RootPath
        {
            get;
            set;
        }

        event EventHandler RefreshTaskFieldsEvent;
        /// <summary>
        /// Delete and update events pass the affected row; refresh and root path events carry no
        /// data.
        /// </summary>
        event EventHandler<ObjectAttribute> DeleteTaskFieldDomainEvent;
        event EventHandler RefreshRootPathEvent;
        event EventHandler ChangeRootPathEvent;
        event EventHandler RefreshStatusDomainEvent;
        event EventHandler<StatusDomain> DeleteStatusDomainEvent;
        event EventHandler<StatusDomain> UpdateStatusDomainEvent;
    }
}
