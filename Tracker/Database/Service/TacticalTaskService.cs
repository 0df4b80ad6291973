/*
 * Wraps HTTP calls to /api/TacticalTask and caches the result in data. Create, update and delete
 * each send one request and then reload the full list, so two server round trips happen per write.
 */
using System.Net.Http.Json;
using Tracker.Database.Models;

namespace Tracker.Database.Service
{
    public class TacticalTaskService
    {
        HttpClient _http = new();
        public List<TacticalTask> data = new();

        public TacticalTaskService(string baseAddress)
        {
            // The request paths begin with a slash, so they resolve from the host root; a base
            // path such as /app/ is dropped, giving /api/TacticalTask.
            _http.BaseAddress = new Uri(baseAddress);
        }

        public async Task GetAsync()
        {
            data = await _http.GetFromJsonAsync<List<TacticalTask>>("/api/TacticalTask");
        }

        public async Task CreateAsync(TacticalTask newItem)
        {
            await _http.PostAsJsonAsync("/api/TacticalTask", newItem);//после api/ указывается адрес отправки
            // Reloading after the post makes data reflect the server's state once the call
            // completes.
            await GetAsync();
        }
        public async Task UpdateAsync(TacticalTask updateItem)
        {
            await _http.PutAsJsonAsync("/api/TacticalTask", updateItem);//после api/ указывается адрес отправки
            await GetAsync();
        }
        public async Task DeleteAsync(int _id)
        {
            await _http.DeleteFromJsonAsync<int>($"/api/TacticalTask/{_id}");
            await GetAsync();
        }
    }
}
