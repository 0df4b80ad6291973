using System;
using System.ComponentModel;
using Tracker.Data.DataTransfer;

namespace Tracker.Views
{
    /// <summary>
    /// Contract for the options screen; the screen raises events and a presenter fills the bound
    /// lists and root path in response.
    /// </summary>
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

        /// <summary>
        /// Refresh events carry no data, so the handler reads current values back through the
        /// view's properties.
        /// </summary>
        event EventHandler RefreshTaskFieldsEvent;
        /// <summary>
        /// Delete and update events pass the affected row; refresh and root path events carry no
        /// data.
        /// Delete and update events pass the affected row as the event argument.
        /// </summary>
        event EventHandler<ObjectAttribute> DeleteTaskFieldDomainEvent;
        event EventHandler RefreshRootPathEvent;
        event EventHandler ChangeRootPathEvent;
        event EventHandler RefreshStatusDomainEvent;
        event EventHandler<StatusDomain> DeleteStatusDomainEvent;
        event EventHandler<StatusDomain> UpdateStatusDomainEvent;
    }
}
