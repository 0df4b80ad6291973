/*
 * Caches the job task list from the JobTask endpoint; GetAsync reloads it, and each change method
 * awaits its request and then reloads, so data reflects the server after every awaited call.
 */
using System.Net.Http.Json;
using Tracker.Database.Models;

namespace Tracker.Database.Service
{
    public class JobTaskService
    {
        private HttpClient _http = new HttpClient();
        public List<JobTask> data = new List<JobTask>();

        public JobTaskService(string baseAddress)
        {
            _http.BaseAddress = new Uri(baseAddress);
        }
        public async Task GetAsync()
        {
            data = await _http.GetFromJsonAsync<List<JobTask>>($"/api/JobTask");
        }
        public async Task CreateAsync(JobTask newItem)
        {
            await _http.PostAsJsonAsync($"/api/JobTask", newItem);
            await GetAsync();
        }

        public async Task UpdateAsync(JobTask updateItem)
        {
            await _http.PutAsJsonAsync($"/api/JobTask", updateItem);
            await GetAsync();
        }

        /// <summary>
        /// Sends DELETE with the ID in the path and reads the response body as an int, which is
        /// discarded; a non-success status throws before the reload runs.
        /// </summary>
        public async Task DeleteAsync(int _id)
        {
            await _http.DeleteFromJsonAsync<int>($"/api/JobTask/{_id}");
            await GetAsync();
        }
    }
}
