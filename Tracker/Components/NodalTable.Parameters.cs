/*
 * Declares the table's inputs from its parent: the rows to show, a loading flag that starts true,
 * and the callback raised after a confirmed delete.
 */
using MudBlazor;
using System.Collections.Generic;
using Tracker.Components.Dialog;
using Tracker.ViewModels;
using Microsoft.AspNetCore.Components;

namespace Tracker.Components
{
    public partial class NodalTable : ComponentBase
    {
        [Parameter]
        public bool IsLoading { get; set; } = true;

        private bool isDeleteButtonHide = false;

        [Parameter]
        public IEnumerable<TableNodalModel> TableElements { get; set; } = new List<TableNodalModel>();

        [Parameter]
        public EventCallback UpdateCallback { get; set; }
    }
}
