using System.ComponentModel;
using Tracker.Data.DataTransfer;
using Tracker.Services;
using Tracker.Views;

namespace Tracker.Presenters
{
    /// <summary>
    /// Presenter for the main tracker screen; it exposes the view it drives so callers can reach
    /// the screen through it.
    /// </summary>
    public interface ITrackerPresenter
    {
        /// <summary>
        /// Matches a BindingList AddingNew handler; setting e.NewObject supplies the added row.
        /// Shaped as an AddingNew handler so it can be wired straight to a binding list or binding
        /// source that is creating a row.
        /// </summary>
        void AddNewTask(object sender, AddingNewEventArgs e);
        ITrackerView TrackerView
        {
            get;
        }
    }
}
