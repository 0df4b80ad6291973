// Stand-in for the unavailable task-board REST API: in-memory collections that start empty, on loopback only.
using System.Net;
using System.Text.Json.Nodes;

TaskBoardApi.Build(args).Run();

public static class TaskBoardApi
{
    static readonly string[] Collections = { "Aspects", "SubAspects", "TacticalTask", "NodalTask", "JobTask", "TaskType", "JobComments", "Employees" };

    /// <summary>
    /// GET /api/X lists, POST adds with the next ID, PUT replaces the item with the body's ID,
    /// DELETE /api/X/{id} removes it and answers the id. Setting "Port" (default 5080; 0 picks a free one).
    /// </summary>
    public static WebApplication Build(string[] args)
    {
        var builder = WebApplication.CreateBuilder(args);
        var port = builder.Configuration.GetValue("Port", 5080);
        builder.WebHost.ConfigureKestrel(k => k.Listen(IPAddress.Loopback, port));
        var app = builder.Build();
        foreach (var name in Collections)
        {
            var items = new List<JsonObject>();
            var lastId = 0;
            var api = app.MapGroup("/api/" + name);
            api.MapGet("", () => { lock (items) return items.ToList(); });
            api.MapPost("", (JsonObject item) =>
            {
                lock (items) { item["ID"] = ++lastId; items.Add(item); }
                return item;
            });
            api.MapPut("", (JsonObject item) =>
            {
                lock (items)
                {
                    var i = items.FindIndex(x => (int?)x["ID"] == (int?)item["ID"]);
                    if (i < 0) return Results.NotFound();
                    items[i] = item;
                }
                return Results.Ok(item);
            });
            api.MapDelete("/{id:int}", (int id) =>
            {
                lock (items) items.RemoveAll(x => (int?)x["ID"] == id);
                return id;
            });
        }
        return app;
    }
}
