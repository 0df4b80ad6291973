/*
 * Shows a list of jobs with their comment rows, supplied by the parent, and opens a dialog per row
 * action. The progress, history and delete handlers each pass the row's id and name to a MudBlazor
 * dialog at its own width. All three go through ShowAndUpdate, which waits for the dialog to close
 * and then calls UpdateCallback so the parent can reload the data.
 */
using MudBlazor;
using Microsoft.AspNetCore.Components;
using Tracker.Components.Dialog;
using Tracker.ViewModels;

namespace Tracker.Components
{
    public partial class JobTable : ComponentBase
    {
        [Inject] private IDialogService DialogService { get; set; } = null!;

        /// <summary>
        /// The table starts in the loading state until the parent passes false.
        /// </summary>
        [Parameter]
        public bool IsLoading { get; set; } = true;

        [Parameter]
        public IEnumerable<TableJobModel> TableElements { get; set; } = new List<TableJobModel>();

        [Parameter]
        public List<JobCommentsModel> ChildTableList { get; set; } = new();

        /// <summary>
        /// If the parent binds nothing, InvokeAsync completes without doing anything, so dialogs
        /// still work without a reload.
        /// </summary>
        [Parameter]
        public EventCallback UpdateCallback { get; set; }

        private Task OnClickProgress(int id, string name) =>
            ShowAndUpdate<AddProgressDialog>(new DialogParameters<AddProgressDialog> { { x => x.ID, id }, { x => x.Name, name } }, MaxWidth.Small);

        /// <summary>
        /// The history dialog gets a fixed title, with the job name as its description.
        /// </summary>
        private Task OnClickHistory(int id, string name) =>
            ShowAndUpdate<HistoryJobDialog>(new DialogParameters<HistoryJobDialog>
            {
                { x => x.JobID, id },
                { x => x.DialogTitle, "История выполнения" },
                { x => x.DialogDescript, name }
            }, MaxWidth.Large);

        private Task OnClickDelete(int id, string name) =>
            ShowAndUpdate<DeleteJobDialog>(new DialogParameters<DeleteJobDialog> { { x => x.ID, id }, { x => x.Name, name } }, MaxWidth.ExtraSmall);

        /// <summary>
        /// Opens the dialog and asks the parent to reload when it closes with a result (not
        /// cancelled), as NodalTable and TacticalTable do.
        /// </summary>
        private async Task ShowAndUpdate<TDialog>(DialogParameters parameters, MaxWidth maxWidth) where TDialog : ComponentBase
        {
            var options = new DialogOptions { CloseButton = true, MaxWidth = maxWidth, FullWidth = true };
            // The dialog's title is its type name, for example "AddProgressDialog".
            var dialog = await DialogService.ShowAsync<TDialog>(typeof(TDialog).Name, parameters, options);
            var result = await dialog.Result;
            // A null result is treated like a cancel, so no reload happens.
            if (result is not null && !result.Canceled)
            {
                await UpdateCallback.InvokeAsync();
            }
        }
    }
}
