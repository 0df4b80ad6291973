using Tracker.Views;
using System.ComponentModel;
using Tracker.Data.DataTransfer;

namespace Tracker.Presenters
{
    /// <summary>
    /// Presenter for the main tracker screen; it exposes the view it drives so callers can reach
    /// the screen through it.
    /// </summary>
    public interface ITrackerPresenter
    {
        /// <summary>
        /// Shaped as an AddingNew handler so it can be wired straight to a binding list or binding
        /// source that is creating a row.
        /// </summary>
        void AddNewTask(object sender, AddingNewEventArgs e);
        ITrackerView TrackerView { get; }
    }
}
