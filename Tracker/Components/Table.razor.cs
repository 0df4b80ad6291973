/*
 * Blazor component whose markup is built by hand with RenderTreeBuilder. It shows a filter bar, a
 * tag selector with two buttons, and one of three tables (tactical, nodal or job), chosen by
 * filterTag. Rows come from the shared DatabaseService. After ReadAll, one Inject method rebuilds
 * the matching list from the loaded data, filtered by the most specific ID in filterBarData that
 * isn't -1. A tag or filter-bar change only refills from data already loaded. UpdateTable and
 * OnInitializedAsync reread the database first, then refill, then call filterBar.Update().
 */
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Rendering;
using Microsoft.AspNetCore.Components.Web;
using MudBlazor;
using Tracker.Database;
using Tracker.ViewModels;

namespace Tracker.Components
{
    /// <summary>
    /// Renders itself through BuildRenderTree and holds the loaded rows and filter state for the
    /// child tables.
    /// </summary>
    public class Table : ComponentBase
    {
        /// <summary>
        /// Set by Blazor injection; AddDatabaseItem is the only method in this class that uses it,
        /// to open the add dialog.
        /// </summary>
        [Inject] private IDialogService DialogService { get; set; }

        /// <summary>
        /// Shared instance read by every Inject method through its nodalTask, jobTask and
        /// tacticalTask data lists. Those lists hold whatever the last ReadAll loaded, so filter
        /// changes never touch the database.
        /// </summary>
        private DatabaseService database = DatabaseService.Source;

        /// <summary>
        /// Replaced by the reference captured during render, so Update() calls reach the component
        /// instance that is actually on screen.
        /// </summary>
        private FilterBar filterBar = new FilterBar();

        /// <summary>
        /// A single model instance handed to FilterBar as SelestedBarData. Its aspectsID,
        /// subAspectsID, tacticTargetID and nodalTaskID values select the rows, with -1 meaning
        /// nothing selected at that level.
        /// </summary>
        private FilterBarModel filterBarData = new FilterBarModel();

        private Dialog.AddTaskDialog addTaskDialog = new Dialog.AddTaskDialog();

        /// <summary>
        /// Passed to JobTable as ChildTableList; nothing in this class adds to it.
        /// </summary>
        private List<JobCommentsModel> tableJobChild = new List<JobCommentsModel>();

        /// <summary>
        /// Cleared and refilled in place by InjectJobTask on every call.
        /// </summary>
        private List<TableJobModel> tableJobData = new List<TableJobModel>();

        /// <summary>
        /// After a fill this points to the same list object as tableJobData, so a later Clear on
        /// the data list empties it too.
        /// </summary>
        private IEnumerable<TableJobModel> tableJobElements = new List<TableJobModel>();

        private List<TableNodalModel> tableNodalData = new List<TableNodalModel>();

        private IEnumerable<TableNodalModel> tableNodalElements = new List<TableNodalModel>();

        private List<TableTacticalModel> tableTacticalData = new List<TableTacticalModel>();

        private IEnumerable<TableTacticalModel> tableTacticalElements = new List<TableTacticalModel>();

        /// <summary>
        /// "0" shows the tactical table, "1" the nodal table and "2" the job table. It starts at
        /// "2", so the job table is filled and shown first.
        /// </summary>
        string filterTag = "2";

        /// <summary>
        /// Starts true, so both buttons are disabled and the tables are told they are loading until
        /// the first Inject call sets it false. Each Inject method sets it true and false again
        /// without awaiting in between, so no render sees the true value from those calls.
        /// </summary>
        bool isTableLoading = true;
        /// <summary>
        /// Swapped by UpdateTable while ReadAll is awaited; the text is read again on each render.
        /// </summary>
        private string updateButtonText = "Обновить таблицу";
        private string addRowButtonText = "Добавить цель/задачу";

        /// <summary>
        /// Sequence numbers are fixed per call site, so Blazor's diff can match frames between
        /// renders. Each table branch uses its own numbers (36–39, 40–43, 44–48), so switching tags
        /// swaps the component rather than reusing it.
        /// </summary>
        protected override void BuildRenderTree(RenderTreeBuilder builder)
        {
            builder.OpenComponent<FilterBar>(0);
            // Parameter names are matched by string against FilterBar's properties, spelling
            // included. FilterBarCallback takes no argument, so the FilterBarModel value FilterBar
            // sends is dropped and only filterBarData is read.
            builder.AddComponentParameter(1, "SelestedCallback", EventCallback.Factory.Create<FilterBarModel>(this, FilterBarCallback));
            builder.AddComponentParameter(2, "SelestedBarData", filterBarData);
            // Runs after each render of FilterBar and stores the live instance in filterBar.
            builder.AddComponentReferenceCapture(3, value => filterBar = (FilterBar)value);
            builder.CloseComponent();

            builder.OpenComponent<MudStack>(4);
            builder.AddComponentParameter(5, "Justify", (Justify?)Justify.SpaceBetween);
            builder.AddComponentParameter(6, "Row", true);
            builder.AddComponentParameter(7, "AlignItems", (AlignItems?)AlignItems.Center);
            // The fragment is a lambda over this component, so isTableLoading and the button texts
            // are read at render time, not when the fragment is created.
            builder.AddAttribute(8, "ChildContent", (RenderFragment)(stackBuilder =>
            {
                stackBuilder.OpenComponent<FilterTag>(9);
                // FilterTag sends the chosen chip value or null; FilterTagCallback turns null into
                // the job table.
                stackBuilder.AddComponentParameter(10, "TagFilterCallback", EventCallback.Factory.Create<string?>(this, FilterTagCallback));
                stackBuilder.CloseComponent();

                stackBuilder.OpenElement(11, "div");
                stackBuilder.AddAttribute(12, "class", "d-flex flex-column align-right");

                stackBuilder.OpenComponent<MudStack>(13);
                stackBuilder.AddComponentParameter(14, "Justify", (Justify?)Justify.SpaceBetween);
                stackBuilder.AddComponentParameter(15, "Row", true);
                stackBuilder.AddComponentParameter(16, "AlignItems", (AlignItems?)AlignItems.Center);
                stackBuilder.AddAttribute(17, "ChildContent", (RenderFragment)(buttonsBuilder =>
                {
                    buttonsBuilder.OpenComponent<MudButton>(18);
                    // Both buttons share this flag, so neither can be pressed before the first
                    // fill ends.
                    buttonsBuilder.AddComponentParameter(19, "Disabled", isTableLoading);
                    buttonsBuilder.AddComponentParameter(20, "Variant", Variant.Filled);
                    // Because the callback's receiver is this component, Blazor re-renders it when
                    // UpdateTable first yields and again when it finishes. That is why the
                    // "Обновление..." text becomes visible during the reload.
                    buttonsBuilder.AddComponentParameter(21, "OnClick", EventCallback.Factory.Create<MouseEventArgs>(this, UpdateTable));
                    buttonsBuilder.AddComponentParameter(22, "StartIcon", Icons.Material.Filled.Update);
                    buttonsBuilder.AddComponentParameter(23, "Size", Size.Small);
                    buttonsBuilder.AddComponentParameter(24, "Color", Color.Primary);
                    buttonsBuilder.AddAttribute(25, "ChildContent", (RenderFragment)(contentBuilder => contentBuilder.AddContent(26, updateButtonText)));
                    buttonsBuilder.CloseComponent();

                    buttonsBuilder.OpenComponent<MudButton>(27);
                    buttonsBuilder.AddComponentParameter(28, "Disabled", isTableLoading);
                    buttonsBuilder.AddComponentParameter(29, "Variant", Variant.Filled);
                    buttonsBuilder.AddComponentParameter(30, "OnClick", EventCallback.Factory.Create<MouseEventArgs>(this, AddDatabaseItem));
                    buttonsBuilder.AddComponentParameter(31, "StartIcon", Icons.Material.Filled.Add);
                    buttonsBuilder.AddComponentParameter(32, "Size", Size.Small);
                    buttonsBuilder.AddComponentParameter(33, "Color", Color.Primary);
                    buttonsBuilder.AddAttribute(34, "ChildContent", (RenderFragment)(contentBuilder => contentBuilder.AddContent(35, addRowButtonText)));
                    buttonsBuilder.CloseComponent();
                }));
                stackBuilder.CloseComponent();

                stackBuilder.CloseElement();
            }));
            builder.CloseComponent();

            // These are three separate checks rather than else-if, but filterTag holds one value,
            // so at most one table is rendered. Any tag other than "0", "1" or "2" renders no
            // table.
            if (filterTag.Equals("0"))
            {
                builder.OpenComponent<TacticalTable>(36);
                // Lets the child table ask for a full reload: database read, refill and filter-bar
                // update.
                builder.AddComponentParameter(37, "UpdateCallback", EventCallback.Factory.Create(this, UpdateTable));
                builder.AddComponentParameter(38, "IsLoading", isTableLoading);
                builder.AddComponentParameter(39, "TableElements", tableTacticalElements);
                builder.CloseComponent();
            }
            if (filterTag.Equals("1"))
            {
                builder.OpenComponent<NodalTable>(40);
                builder.AddComponentParameter(41, "UpdateCallback", EventCallback.Factory.Create(this, UpdateTable));
                builder.AddComponentParameter(42, "IsLoading", isTableLoading);
                builder.AddComponentParameter(43, "TableElements", tableNodalElements);
                builder.CloseComponent();
            }
            if (filterTag.Equals("2"))
            {
                builder.OpenComponent<JobTable>(44);
                builder.AddComponentParameter(45, "UpdateCallback", EventCallback.Factory.Create(this, UpdateTable));
                builder.AddComponentParameter(46, "IsLoading", isTableLoading);
                builder.AddComponentParameter(47, "TableElements", tableJobElements);
                // Only the job table receives the extra ChildTableList.
                builder.AddComponentParameter(48, "ChildTableList", tableJobChild);
                builder.CloseComponent();
            }
        }

        /// <summary>
        /// Called by FilterBar after a selection. It refills only the table for the current tag
        /// from already loaded data, using whatever filterBarData now holds.
        /// </summary>
        private void FilterBarCallback()
        {
            if (filterTag.Equals("2"))
            {
                InjectJobTask();
            }
            if (filterTag.Equals("1"))
            {
                InjectNodalTask();
            }
            if (filterTag.Equals("0"))
            {
                InjectTacticalTask();
            }
        }

        /// <summary>
        /// Called by FilterTag. It stores the new tag and fills the table that tag selects, so a
        /// switch shows current filter results without a database read.
        /// </summary>
        private void FilterTagCallback(string? selested)
        {
            if (selested is not null)
            {
                // The chip's Value is "0", "1" or "2".
                filterTag = selested;
            }
            else
            {
                // A cleared selection falls back to the job table, the same as the initial state.
                filterTag = "2";
            }
            if (filterTag.Equals("2"))
            {
                InjectJobTask();
            }
            if (filterTag.Equals("1"))
            {
                InjectNodalTask();
            }
            if (filterTag.Equals("0"))
            {
                InjectTacticalTask();
            }
        }

        /// <summary>
        /// Appends, without clearing first, every nodal task whose TacticalTask equals the selected
        /// tactical target. It only runs when a nodal task is selected and nodal data is loaded.
        /// </summary>
        private void FilterUpdate(ref FilterBarModel filterModel)
        {
            if (filterBarData.nodalTaskID != -1 && database.nodalTask.data != null)
            {
                foreach (var nt in database.nodalTask.data)
                {
                    if (filterBarData.tacticTargetID == nt.TacticalTask)
                    {
                        tableNodalData.Add(new(nt.ID, nt.Article, nt.Name, nt.Description, nt.StopDate, nt.Progress));
                    }
                }
            }
        }

        /// <summary>
        /// Returns the mean completion percent of all jobs whose NodalTask equals nodalID, rounded
        /// to two places. It gives 0 when there are no such jobs or the result isn't finite. It
        /// scans the whole job list on each call, once per nodal row.
        /// </summary>
        private double NodalTaskProgress(int nodalID)
        {
            int cnt = 0;
            double percentSum = 0, result = 0;
            if (database.jobTask.data != null)
            {
                foreach (var job in database.jobTask.data)
                {
                    if (job.NodalTask == nodalID)
                    {
                        cnt++;
                        // Each job contributes its own share in percent, so jobs with large
                        // ProgressMax weigh no more than small ones. A ProgressMax of zero gives
                        // NaN or infinity here rather than an exception, since the division is
                        // done in double; the check below turns either into 0.
                        percentSum += ((double)job.Progress / (double)job.ProgressMax) * 100;
                    }
                }
            }
            // Average of the child job percentages, e.g. two jobs at 50% and 100% give percentSum 150,
            // cnt 2, result (150 / 200) * 100 = 75. With no matching jobs cnt is 0 and 0/0 is NaN,
            // which the check below turns into 0.
            result = (percentSum / (cnt * 100)) * 100;
            // Math.Round with two digits uses round-half-to-even by default, e.g. 66.666… becomes
            // 66.67.
            result = Math.Round(result, 2);

            // An infinite value from a child with ProgressMax zero is caught too.
            if (Double.IsNaN(result) || Double.IsInfinity(result))
            {
                result = 0;
            }
            return result;
        }

        /// <summary>
        /// Rebuilds the job rows from the first selected filter level, checked in this order: nodal
        /// task, tactical target, sub-aspect, aspect, then all jobs. Only one level applies: with
        /// nodalTaskID 5 and aspectsID 2 both set, only jobs with NodalTask 5 are kept. Each row's
        /// progress is Progress / ProgressMax as a percent, e.g. 3 of 8 gives 37.5.
        /// </summary>
        private void InjectJobTask()
        {
            isTableLoading = true;
            // Clearing before the refill keeps repeated calls from stacking duplicate rows.
            tableJobData.Clear();
            if (filterBarData.nodalTaskID != -1)
            {
                if (database.jobTask.data != null)
                {
                    foreach (var job in database.jobTask.data)
                    {
                        if (filterBarData.nodalTaskID == job.NodalTask)
                        {
                            // Computed per job here, not through NodalTaskProgress, and with no
                            // NaN or infinity check.
                            double progress = ((double)job.Progress / (double)job.ProgressMax) * 100;
                            progress = Math.Round(progress, 2);
                            tableJobData.Add(new(job.ID, job.Article, job.Name, job.Description, job.StopDate, progress));
                        }
                    }
                }
            }
            else if (filterBarData.tacticTargetID != -1)
            {
                if (database.jobTask.data != null)
                {
                    foreach (var job in database.jobTask.data)
                    {
                        if (filterBarData.tacticTargetID == job.TacticalTask)
                        {
                            double progress = ((double)job.Progress / (double)job.ProgressMax) * 100;
                            progress = Math.Round(progress, 2);
                            tableJobData.Add(new(job.ID, job.Article, job.Name, job.Description, job.StopDate, progress));
                        }
                    }
                }
            }
            else if (filterBarData.subAspectsID != -1)
            {
                if (database.jobTask.data != null)
                {
                    foreach (var job in database.jobTask.data)
                    {
                        if (filterBarData.subAspectsID == job.SubAspect)
                        {
                            double progress = ((double)job.Progress / (double)job.ProgressMax) * 100;
                            progress = Math.Round(progress, 2);
                            tableJobData.Add(new(job.ID, job.Article, job.Name, job.Description, job.StopDate, progress));
                        }
                    }
                }
            }
            else if (filterBarData.aspectsID != -1)
            {
                if (database.jobTask.data != null)
                {
                    foreach (var job in database.jobTask.data)
                    {
                        if (filterBarData.aspectsID == job.Aspect)
                        {
                            double progress = ((double)job.Progress / (double)job.ProgressMax) * 100;
                            progress = Math.Round(progress, 2);
                            tableJobData.Add(new(job.ID, job.Article, job.Name, job.Description, job.StopDate, progress));
                        }
                    }
                }
            }
            else
            {
                // With no level selected, every loaded job is shown.
                if (database.jobTask.data != null)
                {
                    foreach (var job in database.jobTask.data)
                    {
                        double progress = ((double)job.Progress / (double)job.ProgressMax) * 100;
                        progress = Math.Round(progress, 2);
                        tableJobData.Add(new(job.ID, job.Article, job.Name, job.Description, job.StopDate, progress));
                    }
                }
            }
            // Hands the same list to JobTable as TableElements; the next render passes it down.
            tableJobElements = tableJobData;
            isTableLoading = false;
        }

        /// <summary>
        /// Same filter order as InjectJobTask, but at the nodal level the selected ID is matched
        /// against the nodal task's own ID. Progress is the averaged job percent from
        /// NodalTaskProgress.
        /// </summary>
        private void InjectNodalTask()
        {
            isTableLoading = true;
            tableNodalData.Clear();
            if (filterBarData.nodalTaskID != -1)
            {
                if (database.nodalTask.data != null)
                {
                    foreach (var nt in database.nodalTask.data)
                    {
                        // Keeps the selected nodal task itself, not its children, so a selected
                        // nodal task shows as its own row.
                        if (filterBarData.nodalTaskID == nt.ID)
                        {
                            var progress = NodalTaskProgress(nt.ID);
                            tableNodalData.Add(new(nt.ID, nt.Article, nt.Name, nt.Description, nt.StopDate, progress));
                        }
                    }
                }
            }
            else if (filterBarData.tacticTargetID != -1)
            {
                if (database.nodalTask.data != null)
                {
                    foreach (var nt in database.nodalTask.data)
                    {
                        if (filterBarData.tacticTargetID == nt.TacticalTask)
                        {
                            var progress = NodalTaskProgress(nt.ID);
                            tableNodalData.Add(new(nt.ID, nt.Article, nt.Name, nt.Description, nt.StopDate, progress));
                        }
                    }
                }
            }
            else if (filterBarData.subAspectsID != -1)
            {
                if (database.nodalTask.data != null)
                {
                    foreach (var nt in database.nodalTask.data)
                    {
                        if (filterBarData.subAspectsID == nt.SubAspect)
                        {
                            var progress = NodalTaskProgress(nt.ID);
                            tableNodalData.Add(new(nt.ID, nt.Article, nt.Name, nt.Description, nt.StopDate, progress));
                        }
                    }
                }
            }
            else if (filterBarData.aspectsID != -1)
            {
                if (database.nodalTask.data != null)
                {
                    foreach (var nt in database.nodalTask.data)
                    {
                        if (filterBarData.aspectsID == nt.Aspect)
                        {
                            var progress = NodalTaskProgress(nt.ID);
                            tableNodalData.Add(new(nt.ID, nt.Article, nt.Name, nt.Description, nt.StopDate, progress));
                        }
                    }
                }
            }
            else
            {
                if (database.nodalTask.data != null)
                {
                    foreach (var nt in database.nodalTask.data)
                    {
                        var progress = NodalTaskProgress(nt.ID);
                        tableNodalData.Add(new(nt.ID, nt.Article, nt.Name, nt.Description, nt.StopDate, progress));
                    }
                }
            }
            // Same list object as tableNodalData, passed to NodalTable on the next render.
            tableNodalElements = tableNodalData;
            isTableLoading = false;
        }

        /// <summary>
        /// Fills the tactical rows. The filter order starts at tactical target, since a nodal
        /// selection has no effect here. These rows carry no progress value.
        /// </summary>
        private void InjectTacticalTask()
        {
            isTableLoading = true;
            tableTacticalData.Clear();
            if (filterBarData.tacticTargetID != -1)
            {
                if (database.tacticalTask.data != null)
                {
                    foreach (var tactical in database.tacticalTask.data)
                    {
                        // Matches the tactical task's own ID, mirroring the nodal case in
                        // InjectNodalTask.
                        if (filterBarData.tacticTargetID == tactical.ID)
                        {
                            tableTacticalData.Add(new(tactical.ID, tactical.Article, tactical.Name, tactical.Description, tactical.StopDate));
                        }
                    }
                }
            }
            else if (filterBarData.subAspectsID != -1)
            {
                if (database.tacticalTask.data != null)
                {
                    foreach (var tactical in database.tacticalTask.data)
                    {
                        if (filterBarData.subAspectsID == tactical.SubAspect)
                        {
                            tableTacticalData.Add(new(tactical.ID, tactical.Article, tactical.Name, tactical.Description, tactical.StopDate));
                        }
                    }
                }
            }
            else if (filterBarData.aspectsID != -1)
            {
                if (database.tacticalTask.data != null)
                {
                    foreach (var tactical in database.tacticalTask.data)
                    {
                        if (filterBarData.aspectsID == tactical.Aspect)
                        {
                            tableTacticalData.Add(new(tactical.ID, tactical.Article, tactical.Name, tactical.Description, tactical.StopDate));
                        }
                    }
                }
            }
            else
            {
                // With no tactical target, sub-aspect or aspect selected, every loaded tactical
                // task is listed.
                if (database.tacticalTask.data != null)
                {
                    foreach (var tactical in database.tacticalTask.data)
                    {
                        tableTacticalData.Add(new(tactical.ID, tactical.Article, tactical.Name, tactical.Description, tactical.StopDate));
                    }
                }
            }

            // Points the tactical table's element list at the rebuilt data list.
            tableTacticalElements = tableTacticalData;
            isTableLoading = false;
        }

        /// <summary>
        /// Returns a Task, so the click handler's caller renders the reloaded table once it ends.
        /// </summary>
        private async Task AddDatabaseItem()
        {
            // Awaiting Result waits until the dialog closes, whether it was confirmed or closed
            // with the close button. The reload after it runs in both cases.
            DialogOptions dialogOptions = new() { CloseButton = true, MaxWidth = MaxWidth.ExtraExtraLarge, FullWidth = true };
            await DialogService.Show<Dialog.AddTaskDialog>("ДОБАВЛЕНИЕ ЦЕЛИ/ЗАДАЧИ", dialogOptions).Result;

            // Rereads the database so a row added by the dialog shows up in the current table.
            await UpdateTable();
        }

        /// <summary>
        /// Public, and also passed to each child table as UpdateCallback. The order matters: the
        /// database is read first, the current table is filled from the fresh data, and the filter
        /// bar is updated last.
        /// </summary>
        public async Task UpdateTable()
        {
            // Shown during the await below, because the event handler re-renders when this method
            // first yields.
            updateButtonText = "Обновление...";

            // Must finish before the Inject calls, which read only what ReadAll left in the
            // database lists.
            await database.ReadAll();

            if (filterTag.Equals("2"))
            {
                InjectJobTask();
            }
            if (filterTag.Equals("1"))
            {
                InjectNodalTask();
            }
            if (filterTag.Equals("0"))
            {
                InjectTacticalTask();
            }

            // Runs after the table is filled, through the instance captured during render.
            filterBar.Update();
            // Restores the label; the render after the handler ends shows it.
            updateButtonText = "Обновить таблицу";
        }

        /// <summary>
        /// Same load, fill and filter-bar sequence as UpdateTable, minus the button text. If
        /// ReadAll yields, Blazor renders once before it completes, with empty lists and
        /// isTableLoading still true.
        /// </summary>
        protected async override Task OnInitializedAsync()
        {
            await database.ReadAll();

            if (filterTag.Equals("2"))
            {
                InjectJobTask();
            }
            if (filterTag.Equals("1"))
            {
                InjectNodalTask();
            }
            if (filterTag.Equals("0"))
            {
                InjectTacticalTask();
            }

            // Uses whatever filterBar holds when ReadAll completes: the captured instance if a
            // render came first, otherwise the one created with the field.
            filterBar.Update();
        }
    }
}
