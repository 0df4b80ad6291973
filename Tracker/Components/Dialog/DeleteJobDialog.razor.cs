/*
 * Dialog that deletes one job task by ID after a two-click confirmation, then reloads the job task
 * list, shows a top-centre snackbar and closes with an Ok result; Cancel closes it without a
 * result.
 */
using Microsoft.AspNetCore.Components;
using MudBlazor;
using Tracker.Database;

namespace Tracker.Components.Dialog
{
	public partial class DeleteJobDialog : ComponentBase
	{
		[Parameter]
		public int Code { get; set; }
		[Parameter]
		public int ID { get; set; }
		public async Task Delete()
		{
			// The first click only swaps the button text to the confirmation prompt; the second
			// click sees that text and runs the delete.
			if (deleteButtonText.Equals("Востановить РЗ будет невозможно, удалить?"))
			{
				_deleteProcessing = true;
				await database.jobTask.DeleteAsync(ID);
				await database.jobTask.GetAsync();
				_deleteProcessing = false;
				Snackbar.Clear();
				Snackbar.Configuration.PositionClass = Defaults.Classes.Position.TopCenter;
				Snackbar.Add("Рабочая задача удалена", Severity.Info);
				MudDialog.Close(DialogResult.Ok(true));
			}
			deleteButtonText = "Востановить РЗ будет невозможно, удалить?";
		}
		void Cancel() => MudDialog.Cancel();
		[CascadingParameter]
		MudDialogInstance MudDialog { get; set; } = new();
		[Parameter]
		public string Name { get; set; } = "";
		Database.DatabaseService database = Database.DatabaseService.Source;
		string deleteButtonText = "Удалить";
		private bool _deleteProcessing;
		[Inject]
		private ISnackbar Snackbar { get; set; }
		protected override void OnInitialized()
		{
		}
	}
}
