/*
 * Keeps a cached copy of job comments from the JobComments endpoint. GetAsync replaces it, and
 * every create, update and delete re-fetches it, so readers such as the history dialog see the
 * list as of the last completed call.
 */
using System.Net.Http.Json;
using Tracker.Database.Models;

namespace Tracker.Database.Service
{
    public class JobCommentsService
    {

        private HttpClient _http = new HttpClient();
        public List<JobComments> data = new List<JobComments>();

        public JobCommentsService(string baseAddress)
        {
            _http.BaseAddress = new Uri(baseAddress);
        }
        public async Task GetAsync()
        {
            // A JSON null body leaves data null, which is why callers check it before iterating.
            data = await _http.GetFromJsonAsync<List<JobComments>>($"/api/JobComments");
        }
        public async Task CreateAsync(JobComments newItem)
        {
            await _http.PostAsJsonAsync($"/api/JobComments", newItem);
            await GetAsync();
        }

        public async Task UpdateAsync(JobComments updateItem)
        {
            await _http.PutAsJsonAsync($"/api/JobComments", updateItem);
            await GetAsync();
        }

        public async Task DeleteAsync(int _id)
        {
            await _http.DeleteFromJsonAsync<int>($"/api/JobComments/{_id}");
            await GetAsync();
        }
    }
    
}
