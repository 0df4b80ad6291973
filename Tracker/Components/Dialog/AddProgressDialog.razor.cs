/*
 * Code-behind for a dialog that adds progress to one job task and logs who made it and why.
 * OnInitialized finds the task whose ID matches the ID parameter in the cached task list, works
 * out how much progress is left, and builds the picker list from employees with HiringStatus 1.
 * OnClickEmployee keeps employeeSelectData in step with the picker, and -1 means nobody is chosen.
 * AddProgress depends on the jobTask and employee choice set up beforehand. It validates the
 * input, saves the new task total, creates a comment record and closes the dialog.
 */
using Microsoft.AspNetCore.Components;
using MudBlazor;
using Tracker.ViewModels;
using Tracker.Database.Models;
using Tracker.Database;
using static MudBlazor.CategoryTypes;

namespace Tracker.Components.Dialog
{
    public partial class AddProgressDialog
    {
        [Inject] ISnackbar Snackbar { get; set; } = null!;

        [CascadingParameter] private MudDialogInstance MudDialog { get; set; } = new MudDialogInstance();
        [Parameter] public string Name { get; set; } = "";
        [Parameter] public int Code { get; set; }
        [Parameter] public int ID { get; set; }

        /// <summary>
        /// Replaced in OnInitialized by the task whose ID matches the ID parameter, and keeps its
        /// default value if none matches.
        /// </summary>
        JobTask jobTask = new JobTask();
        JobComments jobComments = new JobComments();
        EmployeeSelestModel employeeSelectData { get; set; } = new EmployeeSelestModel();
        List<FilterBarItemModel> employeeSelestItems { get; set; } = [];

        DatabaseService database = DatabaseService.Source;

        string commentText = "";
        string finishedText = "";
        string progressHelperText = "";
        string employeeHelperText = "";
        /// <summary>
        /// Remaining progress, ProgressMax minus Progress; for example 100 - 70 gives 30.
        /// </summary>
        int maxProgress;
        int addProgress;
        bool isAddButtonDisable = false;
        bool addProgressProcessing = false;

        /// <summary>
        /// The checks run in order, and the first one that fails shows an error and returns before
        /// anything is saved. The comment must be 20 to 75 characters inclusive, so 19 is rejected
        /// and 75 passes.
        /// </summary>
        public async Task AddProgress()
        {
            if (addProgress <= 0)
            {
                Snackbar.Add("Укажите прогресс задачи", Severity.Error);
                return;
            }
            if (employeeSelectData.ID == -1)
            {
                Snackbar.Add("Выберите работника!", Severity.Error);
                return;
            }
            if (commentText.Length < 20 || commentText.Length > 75)
            {
                Snackbar.Add("Исправьте длину комментария", Severity.Error);
                return;
            }

            // Both flags stay set while the database calls are awaited, and both are cleared only
            // once the comment has been created.
            isAddButtonDisable = true;
            addProgressProcessing = true;
            // Adds to the task's current total before the update is saved; for example 70 + 20
            // stores 90.
            jobTask.Progress += addProgress;
            await database.jobTask.UpdateAsync(jobTask);
            await database.jobTask.GetAsync();

            jobComments.Comment = commentText;
            jobComments.EmployeeProgress = addProgress;
            jobComments.EmployeeID = employeeSelectData.ID;
            jobComments.JobTaskID = jobTask.ID;
            // The comment copies the task's ProgressType, so EmployeeProgress is in the same unit
            // as the task, percent or units.
            jobComments.ProgressType = jobTask.ProgressType;
            jobComments.AddDate = DateTime.Now;
            await database.jobComments.CreateAsync(jobComments);
            addProgressProcessing = false;

            Snackbar.Clear();
            Snackbar.Configuration.PositionClass = Defaults.Classes.Position.TopCenter;
            Snackbar.Add("Прогресс изменен", Severity.Info);
            isAddButtonDisable = false;
            // Closing with Ok(true) lets the caller tell a saved change apart from Cancel.
            MudDialog.Close(MudBlazor.DialogResult.Ok(true));
        }

        void Cancel() => MudDialog.Cancel();

        /// <summary>
        /// A null selection resets to the -1 sentinel. Otherwise the ID and name are copied, and
        /// the helper text shows the job title of the employee with that ID, if one is in the
        /// loaded list.
        /// </summary>
        private void OnClickEmployee(FilterBarItemModel? selected)
        {
            if (selected is not null)
            {
                employeeSelectData.ID = selected.ID;
                employeeSelectData.Name = selected.Name;
                if (database.employees.data != null)
                {
                    foreach (var emp in database.employees.data)
                    {
                        if(emp.ID == selected.ID)
                        {
                            employeeHelperText = emp.JobTitle;
                        }
                    }
                }
            }    
            else
            {
                employeeSelectData.ID = -1;
                employeeSelectData.Name = "";
            }
            
        }
        /// <summary>
        /// Gives no messages for empty input. It yields one message for fewer than 20 characters
        /// and one for more than 75, which are the same bounds AddProgress enforces.
        /// </summary>
        private IEnumerable<string> MinMaxCharactersName(string ch)
        {
            if (!string.IsNullOrEmpty(ch) && 20 > ch?.Length)
                yield return "Минимум 20 символов";

            if (!string.IsNullOrEmpty(ch) && 75 < ch?.Length)
                yield return "Максимум 75 символов";
        }
        protected override void OnInitialized()
        {
            if (database.jobTask.data != null)
            {
                foreach (var item in database.jobTask.data)
                {
                    if (ID == item.ID)
                    {
                        maxProgress = item.ProgressMax - item.Progress;
                        // ProgressType 0 labels the limit as a percentage, and any other value
                        // labels it as units.
                        if(item.ProgressType == 0)
                            progressHelperText = "Макс. значение: " + maxProgress + " (%)";
                        else
                            progressHelperText = "Макс. значение: " + maxProgress + " (Ед.)";
                        jobTask = item;
                        // When no progress is left, the add button starts disabled and the
                        // finished message is shown.
                        if (maxProgress == 0) 
                        {
                            isAddButtonDisable = true;
                            finishedText = "Задача выполнена на 100%";
                        }
                    }
                }
            }
            if (database.employees.data != null)
            {
                foreach (var item in database.employees.data)
                {
                    if (item.HiringStatus == 1) 
                    {
                        employeeSelestItems.Add(new FilterBarItemModel(item.ID, item.ShortName));
                    }
                }
            }
            // Starting at -1 makes AddProgress refuse to save until an employee is picked.
            employeeSelectData.ID = -1;
        }
        public class EmployeeSelestModel
        {
            public int ID { get; set; }
            public string Name { get; set; } = "";
        }
    }
    
}
