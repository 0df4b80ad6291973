using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Web;
using MudBlazor;
using Tracker.Database.Models;
using Tracker.Database;
using Color = MudBlazor.Color;

namespace Tracker.Components.Dialog
{

}
