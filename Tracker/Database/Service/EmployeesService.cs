/*
 * Wraps the Employees REST endpoint: GetAsync swaps the cached data list for the server's copy,
 * and each create, update or delete awaits its request and then that same reload, keeping data in
 * step with the server.
 */
using System.Net.Http.Json;
using Tracker.Database.Models;

namespace Tracker.Database.Service
{
    public class EmployeesService
    {
        /// <summary>
        /// Every request path starts with a slash, so it resolves against the host root of the base
        /// address and drops any path the base address carries.
        /// </summary>
        private HttpClient _http = new HttpClient();
        public List<Employees> data = new List<Employees>();

        public EmployeesService(string baseAddress)
        {
            _http.BaseAddress = new Uri(baseAddress);
        }
        public async Task GetAsync()
        {
            data = await _http.GetFromJsonAsync<List<Employees>>($"/api/Employees");
        }
        public async Task CreateAsync(Employees newItem)
        {
            await _http.PostAsJsonAsync($"/api/Employees", newItem);
            await GetAsync();
        }

        public async Task UpdateAsync(Employees updateItem)
        {
            await _http.PutAsJsonAsync($"/api/Employees", updateItem);
            await GetAsync();
        }

        public async Task DeleteAsync(int _id)
        {
            await _http.DeleteFromJsonAsync<int>($"/api/Employees/{_id}");
            await GetAsync();
        }
    }
}
