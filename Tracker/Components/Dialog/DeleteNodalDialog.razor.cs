/*
 * Dialog that deletes one nodal task by ID with the same two-click confirmation as the job dialog,
 * reloading the nodal task list afterwards. On initialization it finds the loaded nodal task with
 * the given ID and counts the loaded job tasks tied to it, setting a flag that marks the delete
 * button as disabled when any exist.
 */
using Microsoft.AspNetCore.Components;
using MudBlazor;
using Tracker.Database;
using Tracker.Database.Models;

namespace Tracker.Components.Dialog
{
	public partial class DeleteNodalDialog : ComponentBase
	{
		[Parameter]
		public int Code { get; set; }

		[Parameter]
		public int ID { get; set; }
		public async Task Delete()
		{
			if (deleteButtonText.Equals("Востановить УЗ будет невозможно, удалить?"))
			{
				_deleteProcessing = true;
				await database.nodalTask.DeleteAsync(ID);
				await database.nodalTask.GetAsync();
				_deleteProcessing = false;
				Snackbar.Clear();
				Snackbar.Configuration.PositionClass = Defaults.Classes.Position.TopCenter;
				Snackbar.Add("Узловая задача удалена", Severity.Info);
				MudDialog.Close(DialogResult.Ok(true));
			}
			deleteButtonText = "Востановить УЗ будет невозможно, удалить?";
		}
		void Cancel() => MudDialog.Cancel();
		[CascadingParameter]
		MudDialogInstance MudDialog { get; set; } = new();
		[Parameter]
		public string Name { get; set; } = "";
		Database.DatabaseService database = Database.DatabaseService.Source;
		string deleteButtonText = "Удалить";
		private int countJobTask = 0;
		private bool isDeleteButtonDisable = false;
		private bool _deleteProcessing;
		[Inject]
		private ISnackbar Snackbar { get; set; }
		protected override void OnInitialized()
		{
			// These stay zero if no loaded nodal task has the ID, so only jobs whose four fields
			// are all zero would then be counted.
			int aspect = 0;
			int subAspect = 0;
			int tactical = 0;
			int nodalId = 0;
			if (database.nodalTask.data != null)
			{
				foreach (var nodal in database.nodalTask.data)
				{
					// If several entries share the ID, the last one wins.
					if (nodal.ID == ID)
					{
						aspect = nodal.Aspect;
						subAspect = nodal.SubAspect;
						tactical = nodal.TacticalTask;
						nodalId = nodal.ID;
					}
				}
			}
			if (database.jobTask.data != null)
			{
				foreach (var job in database.jobTask.data)
				{
					// A job belongs to the nodal task when aspect, sub-aspect, tactical task and
					// the nodal task's ID (AddJobDialog stores it in NodalTask) all match.
					if (job.Aspect == aspect && job.SubAspect == subAspect && job.TacticalTask == tactical && job.NodalTask == nodalId)
					{
						countJobTask++;
						// Set on the first match; countJobTask keeps counting every further
						// matching job.
						isDeleteButtonDisable = true;
					}
				}
			}
		}
	}
}
