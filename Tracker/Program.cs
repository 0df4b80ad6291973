using MudBlazor.Services;
using Tracker;
using Tracker.Database;

var builder = WebApplication.CreateBuilder(args);
// The task-board API address: setting "TaskBoardApi" (e.g. --TaskBoardApi=http://127.0.0.1:5080/).
DatabaseService.ApiAddress = builder.Configuration["TaskBoardApi"] ?? DatabaseService.ApiAddress;
// Serves MudBlazor's and Blazor's files from the build output as well as from a publish.
builder.WebHost.UseStaticWebAssets();
builder.Services.AddRazorComponents().AddInteractiveServerComponents();
builder.Services.AddMudServices();

var app = builder.Build();
app.UseAntiforgery();
app.MapStaticAssets();
app.MapRazorComponents<App>().AddInteractiveServerRenderMode();
app.Run();
