using System.ComponentModel;
using Tracker.Data.DataTransfer;
using Tracker.Services;
using Tracker.Views;

namespace Tracker.Presenters
{
    public interface ITrackerPresenter
    {
        /// <summary>
        /// Matches a BindingList AddingNew handler; setting e.NewObject supplies the added row.
        /// </summary>
        void AddNewTask(object sender, AddingNewEventArgs e);
        ITrackerView TrackerView
        {
            get;
        }
    }
}
