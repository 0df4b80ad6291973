/*
 * Keeps a local list of NodalTask records loaded over HTTP from /api/NodalTask. Each create,
 * update and delete first sends its request and then reloads the whole list through GetAsync.
 * Callers should therefore read data only after the awaited call finishes.
 */
using System.Net.Http.Json;
using Tracker.Database.Models;

namespace Tracker.Database.Service;

public class NodalTaskService
{
    HttpClient _http = new();
    public List<NodalTask> data = new();

    public NodalTaskService(string baseAddress)
    {
        _http.BaseAddress = new Uri(baseAddress);
    }

    public async Task GetAsync()
    {
        data = await _http.GetFromJsonAsync<List<NodalTask>>("/api/NodalTask");
    }

    public async Task CreateAsync(NodalTask newItem)
    {
        await _http.PostAsJsonAsync("/api/NodalTask", newItem);//после api/ указывается адрес отправки
        await GetAsync();
    }
    public async Task UpdateAsync(NodalTask updateItem)
    {
        await _http.PutAsJsonAsync("/api/NodalTask", updateItem);//после api/ указывается адрес отправки
        await GetAsync();
    }
    public async Task DeleteAsync(int _id)
    {
        // The id goes into the path, so id 7 targets /api/NodalTask/7; the response body is read
        // as an integer and discarded.
        await _http.DeleteFromJsonAsync<int>($"/api/NodalTask/{_id}");
        await GetAsync();
    }
}
