/*
 * Code-behind for a table of tactical entries, whose rows and loading flag come from the parent.
 * Deleting a row opens a confirmation dialog, and the parent is notified through UpdateCallback
 * only when that dialog closes without being canceled.
 */
#nullable disable
using Microsoft.AspNetCore.Components;
using MudBlazor;
using Tracker.Components.Dialog;
using Tracker.ViewModels;

namespace Tracker.Components;

public partial class TacticalTable : ComponentBase{
    private bool isDeleteButtonHide;
    [Inject]
    private ISnackbar Snackbar { get; set; }
    [Inject]
    private IDialogService DialogService { get; set; }
    [Parameter]
    public bool IsLoading { get; set; }=true;
    [Parameter]
    public IEnumerable<TableTacticalModel> TableElements { get; set; } = new List<TableTacticalModel>();
    
    [Parameter]
    public EventCallback UpdateCallback { get; set; }

    /// <summary>
    /// Passes the row's id and name to DeleteTacticalDialog and awaits its result; a canceled
    /// result leaves UpdateCallback uninvoked.
    /// </summary>
    private async Task OnClickDelete(int id,string name){
        DialogParameters<DeleteTacticalDialog> parameters = new();
        parameters.Add(x=>x.ID,id);
        parameters.Add(x=>x.Name,name);
        DialogOptions dialogOptions = new() { CloseButton = true, MaxWidth = MaxWidth.Small, FullWidth = false };
        var state = await DialogService.ShowAsync<DeleteTacticalDialog>("DeleteTacticalDialog", parameters,
            options: dialogOptions);
        var result = await state.Result;
        if (!result.Canceled){
            await UpdateCallback.InvokeAsync();
        }
    }

    private void RowClicked(DataGridRowClickEventArgs<TableTacticalModel> args){
    }
}
