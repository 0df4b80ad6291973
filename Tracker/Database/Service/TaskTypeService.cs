/*
 * Loads and edits TaskType records through /api/TaskType, keeping the latest full list in data.
 * GetAsync does the loading, and each write awaits its request and then calls GetAsync.
 */
using System.Net.Http.Json;
using Tracker.Database.Models;

namespace Tracker.Database.Service
{
    public class TaskTypeService
    {
        /// <summary>
        /// Each service instance creates and keeps its own HttpClient for its whole lifetime.
        /// </summary>
        HttpClient _http = new();
        public List<TaskType> data = new();

        public TaskTypeService(string baseAddress)
        {
            _http.BaseAddress = new Uri(baseAddress);
        }

        public async Task GetAsync()
        {
            data = await _http.GetFromJsonAsync<List<TaskType>>("/api/TaskType");
        }

        public async Task CreateAsync(TaskType newItem)
        {
            await _http.PostAsJsonAsync("/api/TaskType", newItem);//после api/ указывается адрес отправки
            await GetAsync();
        }
        public async Task UpdateAsync(TaskType updateItem)
        {
            await _http.PutAsJsonAsync("/api/TaskType", updateItem);//после api/ указывается адрес отправки
            await GetAsync();
        }
        public async Task DeleteAsync(int _id)
        {
            await _http.DeleteFromJsonAsync<int>($"/api/TaskType/{_id}");
            // The reload runs only after the delete request completes, so data no longer lists the
            // removed id if the server deleted it.
            await GetAsync();
        }
    }
}
