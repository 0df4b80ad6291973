using Tracker.Data.DataTransfer;
using System;
using System.ComponentModel;

namespace Tracker.Views
{
    /// <summary>
    /// Contract for the options screen; the screen raises events and a presenter fills the bound
    /// lists and root path in response.
    /// </summary>
    public interface IOptionView
    {
        BindingList<ObjectAttribute> TaskFieldView { get; set; }
        BindingList<StatusDomain> StatusDomainView { get; set; }
        string RootPath { get; set; }

        /// <summary>
        /// Refresh events carry no data, so the handler reads current values back through the
        /// view's properties.
        /// </summary>
        event EventHandler RefreshTaskFieldsEvent;
        event EventHandler<ObjectAttribute> DeleteTaskFieldDomainEvent;

        event EventHandler RefreshRootPathEvent;
        event EventHandler ChangeRootPathEvent;

        event EventHandler RefreshStatusDomainEvent;
        /// <summary>
        /// Delete and update events pass the affected row as the event argument.
        /// </summary>
        event EventHandler<StatusDomain> DeleteStatusDomainEvent;
        event EventHandler<StatusDomain> UpdateStatusDomainEvent;
    }
}
