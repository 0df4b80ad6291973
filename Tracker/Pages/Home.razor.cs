/*
 * Page for the root route that renders the Table component and asks the shared database service to
 * load all records when the page starts.
 */
using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Forms;
using Microsoft.AspNetCore.Components.Rendering;
using MudBlazor;
using Tracker.Components;
using Tracker.Database;
using Color = MudBlazor.Color;

namespace Tracker.Pages
{
    [Route("/")]
    public class Home : ComponentBase
    {
        DatabaseService dbService = DatabaseService.Source;

        protected override void BuildRenderTree(RenderTreeBuilder builder)
        {
            builder.OpenComponent<Table>(0);
            builder.CloseComponent();
        }

        protected override async Task OnInitializedAsync()
        {
            // The page renders once before this await completes and again after it.
            await dbService.ReadAll();
        }
    }
}
