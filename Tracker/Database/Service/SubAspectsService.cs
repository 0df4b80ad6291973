/*
 * Mirrors the server's SubAspects collection in the public data list. GetAsync replaces that list
 * with a fresh copy from /api/SubAspects, and every write method awaits its request before calling
 * GetAsync again.
 */
using System.Net.Http.Json;
using Tracker.Database.Models;

namespace Tracker.Database.Service
{
    public class SubAspectsService
    {
        HttpClient _http = new();
        public List<SubAspects> data = new();

        public SubAspectsService(string baseAddress)
        {
            _http.BaseAddress = new Uri(baseAddress);
        }

        public async Task GetAsync()
        {
            // A new list is assigned each time, so any reference kept to the earlier list keeps
            // its old contents.
            data = await _http.GetFromJsonAsync<List<SubAspects>>("/api/SubAspects");
        }

        public async Task CreateAsync(SubAspects newItem)
        {
            await _http.PostAsJsonAsync("/api/SubAspects", newItem);//после api/ указывается адрес отправки
            await GetAsync();
        }
        public async Task UpdateAsync(SubAspects updateItem)
        {
            // The URL carries no id, so the record to update is identified only by the item's
            // body.
            await _http.PutAsJsonAsync("/api/SubAspects", updateItem);//после api/ указывается адрес отправки
            await GetAsync();
        }
        public async Task DeleteAsync(int _id)
        {
            await _http.DeleteFromJsonAsync<int>($"/api/SubAspects/{_id}");
            await GetAsync();
        }
    }
}
