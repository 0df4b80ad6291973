using System.Net.Http.Json;
using Bunit;
using Microsoft.AspNetCore.Builder;
using Microsoft.AspNetCore.Components;
using Microsoft.Extensions.DependencyInjection;
using MudBlazor;
using MudBlazor.Services;
using Tracker.Database;
using Tracker.Layout;
using Tracker.Pages;
using Tracker.ViewModels;

namespace TaskBoardTests;

/// <summary>
/// Runs the task-board API stand-in on loopback for the whole run and points DatabaseService at it;
/// each test starts from empty collections and its own bUnit context.
/// </summary>
public abstract class Board
{
    static WebApplication? api;
    protected static HttpClient Http = null!;
    protected BunitContext Ctx = null!;
    protected static readonly DateTime Deadline = DateTime.Today.AddDays(30);
    static readonly string[] Collections = { "Aspects", "SubAspects", "TacticalTask", "NodalTask", "JobTask", "TaskType", "JobComments", "Employees" };

    [TestInitialize]
    public async Task Init()
    {
        if (api is null)
        {
            api = TaskBoardApi.Build(new[] { "--Port=0", "--Logging:LogLevel:Default=Warning" });
            await api.StartAsync();
            DatabaseService.ApiAddress = api.Urls.First() + "/";
            Http = new HttpClient { BaseAddress = new Uri(DatabaseService.ApiAddress) };
        }
        foreach (var name in Collections)
            foreach (var item in await List<Item>(name))
                await Http.DeleteAsync($"api/{name}/{item.ID}");
        await DatabaseService.Source.ReadAll();
        Ctx = new BunitContext();
        Ctx.Services.AddMudServices();
        Ctx.JSInterop.Mode = JSRuntimeMode.Loose;
    }

    [TestCleanup]
    public async Task Done() => await Ctx.DisposeAsync();

    protected record Item(int ID);

    protected static async Task<List<T>> List<T>(string name) => (await Http.GetFromJsonAsync<List<T>>("api/" + name))!;

    protected static async Task<int> Add(string name, object item)
    {
        var answer = await Http.PostAsJsonAsync("api/" + name, item);
        return (await answer.Content.ReadFromJsonAsync<Item>())!.ID;
    }

    /// <summary>Aspect, sub-aspect "11", goal "110", nodal task "1100"; returns their IDs.</summary>
    protected static async Task<(int aspect, int sub, int goal, int nodal)> Tree()
    {
        var aspect = await Add("Aspects", new { Name = "Продажи" });
        var sub = await Add("SubAspects", new { Aspect = aspect, Name = "Продажи B2B", Article = "11" });
        var goal = await Add("TacticalTask", new { Aspect = aspect, SubAspect = sub, Code = 0, Article = "110", Name = "Цель продаж", StopDate = Deadline });
        var nodal = await Add("NodalTask", new { Aspect = aspect, SubAspect = sub, TacticalTask = goal, Code = 0, Article = "1100", Name = "Узел продаж", StopDate = Deadline });
        return (aspect, sub, goal, nodal);
    }

    protected static Task<int> Job((int aspect, int sub, int goal, int nodal) t, string name, int progress, int max = 100, int type = 0, int code = 0) =>
        Add("JobTask", new { Aspect = t.aspect, SubAspect = t.sub, TacticalTask = t.goal, NodalTask = t.nodal, Code = code, Article = "11000" + code, Name = name, Progress = progress, ProgressMax = max, ProgressType = type, StopDate = Deadline });

    /// <summary>The start page inside the app's layout, as the router shows it, once the table is filled.</summary>
    protected IRenderedComponent<MainLayout> RenderBoard(string expected)
    {
        var cut = Ctx.Render<MainLayout>(p => p.Add(x => x.Body, (RenderFragment)(b => { b.OpenComponent<Home>(0); b.CloseComponent(); })));
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, expected), TimeSpan.FromSeconds(10));
        return cut;
    }

    /// <summary>A dialog's tab on the data the board has loaded, with the popover provider its selects need.</summary>
    protected async Task<IRenderedComponent<T>> RenderPart<T>() where T : IComponent
    {
        await DatabaseService.Source.ReadAll();
        Ctx.Render<MudPopoverProvider>();
        return Ctx.Render<T>();
    }

    protected IEnumerable<string> Messages() => Ctx.Services.GetRequiredService<ISnackbar>().ShownSnackbars.Select(s => s.Message!);

    /// <summary>Chooses an item in the select with this label.</summary>
    protected static Task Pick(IRenderedComponent<IComponent> cut, string label, int id, string name)
    {
        var select = cut.FindComponents<MudSelect<FilterBarItemModel>>().First(f => f.Instance.Label == label);
        return select.InvokeAsync(() => select.Instance.SelectOption(new FilterBarItemModel(id, name)));
    }

    protected static Task Type(IRenderedComponent<IComponent> cut, string label, string text)
    {
        var field = cut.FindComponents<MudTextField<string>>().First(f => f.Instance.Label?.StartsWith(label) == true);
        return field.InvokeAsync(() => field.Instance.TextChanged.InvokeAsync(text));
    }

    protected static Task Chip(IRenderedComponent<IComponent> cut, string text) =>
        cut.InvokeAsync(() => cut.FindAll(".mud-chip").First(c => c.TextContent.Contains(text)).ClickAsync(new()));

    /// <summary>
    /// Clicks a row's action button, counted from the row's end (1 = the last), and waits for the
    /// dialog it opens (the handler itself runs until the dialog closes).
    /// </summary>
    protected static void RowAction(IRenderedComponent<IComponent> cut, string row, int fromEnd)
    {
        _ = cut.InvokeAsync(() => cut.FindAll("tr").First(r => r.TextContent.Contains(row)).QuerySelectorAll("button").Reverse().ElementAt(fromEnd - 1).ClickAsync(new()));
        cut.WaitForAssertion(() => Assert.IsTrue(cut.FindAll(".mud-dialog").Any(d => d.TextContent.Contains(row))));
    }

    protected static Task Click(IRenderedComponent<IComponent> cut, string text) =>
        cut.InvokeAsync(() => cut.FindAll("button").First(b => b.TextContent.Contains(text)).ClickAsync(new()));
}
