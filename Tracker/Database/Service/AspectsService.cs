/*
 * Wraps the Aspects REST endpoint with its own HttpClient and a cached list. GetAsync replaces
 * data with the server's list. Create, update and delete each send their request and then reload
 * data, so callers can read the list right after awaiting.
 */
using System.Net.Http.Json;
using Tracker.Database.Models;

namespace Tracker.Database.Service
{
    public class AspectsService
    {
        private HttpClient _http = new HttpClient();
        public List<Aspects> data = new List<Aspects>();

        public AspectsService(string baseAddress)
        {
            _http.BaseAddress = new Uri(baseAddress);
        }
        public async Task GetAsync()
        {
            // GetFromJsonAsync throws on a non-success status and can return null for a JSON null
            // body, which then replaces the list.
            data = await _http.GetFromJsonAsync<List<Aspects>>($"/api/Aspects");
        }
        public async Task CreateAsync(Aspects newItem)
        {
            await _http.PostAsJsonAsync($"/api/Aspects", newItem);
            await GetAsync();
        }

        public async Task UpdateAsync(Aspects updateItem)
        {
            await _http.PutAsJsonAsync($"/api/Aspects", updateItem);
            await GetAsync();
        }

        public async Task DeleteAsync(int _id)
        {
            await _http.DeleteFromJsonAsync<int>($"/api/Aspects/{_id}");
            await GetAsync();
        }
    }
}
