/*
 * Shows a MudBlazor confirmation dialog for deleting one nodal row, passing its id and name as
 * dialog parameters, then waits for the dialog to close and, unless it was cancelled, notifies the
 * parent through UpdateCallback.
 */
using System.Threading.Tasks;
using MudBlazor;
using Microsoft.AspNetCore.Components;
using Tracker.Components.Dialog;

namespace Tracker.Components
{
    public partial class NodalTable : ComponentBase
    {
        [Inject] private IDialogService DialogService { get; set; } = null!;

        private async Task OnClickDelete(int id, string name)
        {
            var parameters = new DialogParameters<DeleteNodalDialog>
            {
                { x => x.ID,   id },
                { x => x.Name, name }
            };

            var options = new DialogOptions
            {
                CloseButton = true,
                MaxWidth = MaxWidth.ExtraSmall,
                FullWidth = false
            };

            var dialog = await DialogService.ShowAsync<DeleteNodalDialog>(
                nameof(DeleteNodalDialog), parameters, options);

            var result = await dialog.Result;

            // A null or cancelled result leaves the parent untouched; the callback fires only
            // after a non-cancelled close.
            if (result is not null && !result.Canceled)
            {
                await UpdateCallback.InvokeAsync();
            }
        }
    }
}
