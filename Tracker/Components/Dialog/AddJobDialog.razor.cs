/*
 * Builds, in C# render-tree calls instead of markup, a MudBlazor form that adds a job task under a
 * four-level chain of aspect, sub-aspect, tactical goal and nodal task, all read from the lists of
 * the shared DatabaseService.Source. OnInitialized fills every picker with all records and sets
 * the -1 sentinels. Each select handler then narrows the pickers below it, back-fills parent IDs
 * and rebuilds taskArticle, the code prefix shown as the name field's adornment. Picking a nodal
 * task calls GetCountJobTasks, which appends the first free two-digit job number to that nodal
 * task's article. OnClickAdd checks the fields in a fixed order, writes a JobTask through
 * database.jobTask, and then prepares the next free number so another task can be entered straight
 * away.
 */
using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Rendering;
using Microsoft.AspNetCore.Components.Web;
using MudBlazor;
using Tracker.Database;
using Tracker.Database.Models;
using Tracker.ViewModels;

namespace Tracker.Components.Dialog
{
    /// <summary>
    /// Component whose whole UI comes from BuildRenderTree. All form state lives in private fields
    /// that the select and text callbacks change, and Blazor re-renders after each callback.
    /// </summary>
    public class AddJobDialog : ComponentBase
    {
        /// <summary>
        /// Used both for validation errors and for the success message. OnInitialized and
        /// OnClickAdd clear it and pin its position to top-center before they add messages.
        /// </summary>
        [Inject] private ISnackbar Snackbar { get; set; }
        /// <summary>
        /// Shared data source. Every list is read through its .data collection, and each read is
        /// guarded by a null check, so a list that has not loaded yields an empty picker instead of
        /// an exception.
        /// </summary>
        private DatabaseService database = DatabaseService.Source;
        /// <summary>
        /// Holds the current selection. -1 in any ID means "nothing chosen", and OnClickAdd
        /// rejects the save on that value. OnInitialized and the clear branches of the select
        /// handlers keep -1 as the sentinel.
        /// </summary>
        private FilterBarModel selestBarData { get; set; } = new FilterBarModel();
        /// <summary>
        /// The picker lists are handed to RenderSelect by reference and rebuilt in place by the
        /// handlers. Clear-and-refill shows up at the next render without a new list being
        /// assigned.
        /// </summary>
        private List<FilterBarItemModel> aspectsSelestItems { get; set; } = new List<FilterBarItemModel>();
        private List<FilterBarItemModel> subAspectsSelestItems { get; set; } = new List<FilterBarItemModel>();
        private List<FilterBarItemModel> tacticalSelestItems { get; set; } = new List<FilterBarItemModel>();
        private List<FilterBarItemModel> nodalSelestItems { get; set; } = new List<FilterBarItemModel>();
        private List<FilterBarItemModel> quantitySelestItems { get; set; } = new List<FilterBarItemModel>();
        private List<FilterBarItemModel> prioritySelestItems { get; set; } = new List<FilterBarItemModel>();
        /// <summary>
        /// These start as unrendered instances so the ResetAsync calls in the handlers always have
        /// a target. After rendering, the reference capture in RenderSelect replaces them with the
        /// live selects.
        /// </summary>
        private MudSelect<FilterBarItemModel> mudSelect_subAspects = new();
        private MudSelect<FilterBarItemModel> mudSelect_tactical = new();
        private MudSelect<FilterBarItemModel> mudSelect_nodal = new();


        /// <summary>
        /// Null until a date is picked. OnClickAdd accepts only a value strictly later than
        /// DateTime.Now at the moment of the click.
        /// </summary>
        private DateTime? date;
        /// <summary>
        /// -1 until one of the priority items (IDs 1 to 5, built in OnInitialized) is chosen. The
        /// priority select is not clearable, so once set it never returns to -1.
        /// </summary>
        private int priorityTask = -1;
        /// <summary>
        /// -1 means none, 0 is the percentage type (ProgressMax 100) and 1 is the count type
        /// (ProgressMax taken from quantityTask). Only QuantityTypeClick changes it.
        /// </summary>
        private int progressType = -1;
        /// <summary>
        /// Becomes ProgressMax when progressType is 1. It starts at 1 in OnInitialized, which lets
        /// the percentage type pass the zero check in OnClickAdd without the count field ever being
        /// shown.
        /// </summary>
        private int quantityTask;
        /// <summary>
        /// Code built up level by level as selections are made. It must reach exactly 6 characters
        /// before OnClickAdd will save, and its last two characters become JobTask.Code.
        /// </summary>
        private string taskArticle = "";
        private string nameText = "", descriptText = "";
        private string nodalDescript = "";
        /// <summary>
        /// Turned on by OnClickNodalValue when the chosen nodal task is found, and off when that
        /// select is cleared. While on, the nodal description alert is rendered.
        /// </summary>
        private bool isNodalDescript = false;
        /// <summary>
        /// isAddButtonDisable and isDatabaseWriteProcessing are raised together around the database
        /// write in OnClickAdd. They disable the button and swap its label for a spinner.
        /// </summary>
        private bool isAddButtonDisable = false;
        private bool isDatabaseWriteProcessing = false;

        /// <summary>
        /// The outer container only hosts RenderDialogContent. MaxWidth.False lets the form span
        /// the full width the dialog gives it.
        /// </summary>
        protected override void BuildRenderTree(RenderTreeBuilder builder)
        {
            builder.OpenComponent<MudContainer>(0);
            builder.AddComponentParameter(1, "Class", "px-0");
            builder.AddComponentParameter(2, "MaxWidth", MaxWidth.False);
            builder.AddComponentParameter(3, "ChildContent", (RenderFragment)RenderDialogContent);
            builder.CloseComponent();
        }

        /// <summary>
        /// Sequence numbers at each level of the builder are fixed literals. Blazor's diff matches
        /// frames by them, so they must stay constant for a given position and must not be computed
        /// at run time.
        /// </summary>
        private void RenderDialogContent(RenderTreeBuilder builder)
        {
            builder.OpenComponent<MudGrid>(0);
            // First row: the three cascading pickers. The aspect select captures no reference
            // because no handler ever resets it.
            builder.AddComponentParameter(1, "ChildContent", (RenderFragment)(grid =>
            {
                RenderGridItem(grid, 0, item => RenderSelect(item, 0, "АСПЕКТЫ", aspectsSelestItems, OnClickAspectValue, true, null));
                RenderGridItem(grid, 1, item => RenderSelect(item, 0, "ПОДАСПЕКТЫ", subAspectsSelestItems, OnClickSubAspectValue, true, component => mudSelect_subAspects = component));
                RenderGridItem(grid, 2, item => RenderSelect(item, 0, "ТАКТИЧЕСКИЕ ЦЕЛИ", tacticalSelestItems, OnClickTacticValue, true, component => mudSelect_tactical = component));
            }));
            builder.CloseComponent();

            builder.OpenComponent<MudGrid>(2);
            builder.AddComponentParameter(3, "ChildContent", (RenderFragment)(grid =>
            {
                // Second row: priority, the progress type with its optional count, and the
                // deadline.
                RenderGridItem(grid, 0, item => RenderSelect(item, 0, "ПРИОРИТЕТ", prioritySelestItems, OnClickPriorityValue, false, null));
                RenderGridItem(grid, 1, RenderQuantity);
                RenderGridItem(grid, 2, RenderDeadline);
            }));
            builder.CloseComponent();

            // The nodal picker sits outside the grids at full width. Its reference is captured so
            // the aspect, sub-aspect and tactical handlers can reset it.
            RenderSelect(builder, 4, "УЗЛОВЫЕ ЗАДАЧИ", nodalSelestItems, OnClickNodalValue, true, component => mudSelect_nodal = component);

            // The alert shows the Description of the nodal task chosen in OnClickNodalValue. It is
            // hidden when that select is cleared.
            if (isNodalDescript)
            {
                builder.OpenComponent<MudAlert>(5);
                builder.AddComponentParameter(6, "Severity", Severity.Normal);
                builder.AddComponentParameter(7, "NoIcon", true);
                builder.AddComponentParameter(8, "ChildContent", (RenderFragment)(alert =>
                {
                    alert.AddMarkupContent(0, "<strong>▲</strong> ");
                    alert.AddContent(1, nodalDescript);
                }));
                builder.CloseComponent();
            }

            builder.OpenElement(9, "div");
            builder.AddMarkupContent(10, "<br>");

            builder.OpenComponent<MudTextField<string>>(11);
            builder.AddComponentParameter(12, "Counter", (int?)75);
            builder.AddComponentParameter(13, "HelperTextOnFocus", true);
            builder.AddComponentParameter(14, "Adornment", Adornment.Start);
            // Recomputed on every render, so the adornment follows taskArticle as selections
            // change. For example, "123" shows as 1'2'3.
            builder.AddComponentParameter(15, "AdornmentText", CodePatternMask(taskArticle));
            builder.AddComponentParameter(16, "AdornmentColor", Color.Info);
            builder.AddComponentParameter(17, "Immediate", true);
            // The inline length limits (20..75) match the ones enforced in OnClickAdd.
            // Change both together.
            builder.AddComponentParameter(18, "Validation", new Func<string, IEnumerable<string>>(MinMaxCharactersName));
            builder.AddComponentParameter(19, "Label", "Название рабочей задачи");
            builder.AddComponentParameter(20, "Lines", 1);
            builder.AddComponentParameter(21, "Variant", Variant.Outlined);
            // Text and TextChanged are wired by hand, which is the render-tree form of @bind-Text.
            // With Immediate set, nameText updates on each keystroke, so the Counter and the
            // Validation see live input.
            builder.AddComponentParameter(22, "Text", nameText);
            builder.AddComponentParameter(23, "TextChanged", EventCallback.Factory.Create<string>(this, (string value) => nameText = value));
            builder.CloseComponent();

            builder.OpenComponent<MudTextField<string>>(24);
            builder.AddComponentParameter(25, "Counter", (int?)500);
            builder.AddComponentParameter(26, "HelperTextOnFocus", true);
            builder.AddComponentParameter(27, "Immediate", true);
            // The inline length limits (100..500) match the check in OnClickAdd. Change both
            // together.
            builder.AddComponentParameter(28, "Validation", new Func<string, IEnumerable<string>>(MinMaxCharactersDescript));
            builder.AddComponentParameter(29, "Label", "Описание рабочей задачи");
            builder.AddComponentParameter(30, "Lines", 5);
            builder.AddComponentParameter(31, "Variant", Variant.Outlined);
            // Same manual two-way binding as the name field, feeding descriptText, which
            // OnClickAdd checks for 100 to 500 characters.
            builder.AddComponentParameter(32, "Text", descriptText);
            builder.AddComponentParameter(33, "TextChanged", EventCallback.Factory.Create<string>(this, (string value) => descriptText = value));
            builder.CloseComponent();

            builder.AddMarkupContent(34, "<br>");
            builder.CloseElement();

            builder.OpenComponent<MudAlert>(35);
            builder.AddComponentParameter(36, "Severity", Severity.Success);
            builder.AddComponentParameter(37, "ChildContent", (RenderFragment)(alert =>
            {
                alert.AddMarkupContent(0, "<strong>Рабочая задача</strong> - это достижение части или пункта узловой задачи");
            }));
            builder.CloseComponent();

            builder.OpenComponent<MudAlert>(38);
            builder.AddComponentParameter(39, "Severity", Severity.Info);
            builder.AddComponentParameter(40, "ChildContent", (RenderFragment)(alert =>
            {
                alert.AddMarkupContent(0, "ПРИМЕР ЗАПОЛНЕНИЯ: <br>");
                alert.AddMarkupContent(1, "<strong>Название: </strong> Составить договор найма и ДИ для новых сотрудников<br>");
                alert.AddMarkupContent(2, "<strong>Описание: </strong> Составить договор найма для новых сотрудников и разместить в соответствующем каталоге на облачном диске, отметить после завершения в Telegram боте");
            }));
            builder.CloseComponent();

            // Right-aligned container for the Add button. The button's content depends on
            // isDatabaseWriteProcessing, so it is re-rendered while the save runs.
            builder.OpenComponent<MudPaper>(41);
            builder.AddComponentParameter(42, "Class", "d-flex justify-end align-end ");
            builder.AddComponentParameter(43, "Elevation", 0);
            builder.AddComponentParameter(44, "ChildContent", (RenderFragment)RenderAddButton);
            builder.CloseComponent();
        }

        /// <summary>
        /// Wraps content in a region so the child sequence numbers start again at 0 inside it
        /// without clashing with siblings. An item spans all 12 columns on extra-small screens and
        /// 4 columns (three per row) from small upward.
        /// </summary>
        private void RenderGridItem(RenderTreeBuilder builder, int sequence, RenderFragment content)
        {
            builder.OpenRegion(sequence);
            builder.OpenComponent<MudItem>(0);
            builder.AddComponentParameter(1, "xs", 12);
            builder.AddComponentParameter(2, "sm", 4);
            builder.AddComponentParameter(3, "md", 4);
            builder.AddComponentParameter(4, "ChildContent", content);
            builder.CloseComponent();
            builder.CloseRegion();
        }

        /// <summary>
        /// Shared builder for all six pickers. The region scopes its fixed sequence numbers, so it
        /// can be called several times within one parent. The clearable flag and the reference
        /// capture are the only parts that vary.
        /// </summary>
        private void RenderSelect(RenderTreeBuilder builder, int sequence, string label, List<FilterBarItemModel> items, Action<FilterBarItemModel> onValueChanged, bool clearable, Action<MudSelect<FilterBarItemModel>> captureReference)
        {
            builder.OpenRegion(sequence);
            builder.OpenComponent<MudSelect<FilterBarItemModel>>(0);
            builder.AddComponentParameter(1, "Margin", Margin.Dense);
            builder.AddComponentParameter(2, "Dense", true);
            // On a clearable select, the clear action sends null to onValueChanged, so every
            // handler given here as clearable has a null branch.
            if (clearable)
            {
                builder.AddComponentParameter(3, "Clearable", true);
            }
            // Each picker reacts only through ValueChanged. No Value parameter is passed, so the
            // select keeps its own shown selection, and ResetAsync is the way the handlers blank
            // it.
            builder.AddComponentParameter(4, "ValueChanged", EventCallback.Factory.Create<FilterBarItemModel>(this, onValueChanged));
            builder.AddComponentParameter(5, "Label", label);
            builder.AddComponentParameter(6, "Variant", Variant.Outlined);
            builder.AddComponentParameter(7, "AnchorOrigin", Origin.BottomCenter);
            builder.AddComponentParameter(8, "ChildContent", (RenderFragment)(itemsBuilder =>
            {
                foreach (FilterBarItemModel item in items)
                {
                    itemsBuilder.OpenComponent<MudSelectItem<FilterBarItemModel>>(0);
                    // Each option value is a new FilterBarItemModel built from the list entry's ID
                    // and Name. Handlers read only these two properties from the selected value.
                    itemsBuilder.AddComponentParameter(1, "Value", new FilterBarItemModel(item.ID, item.Name));
                    itemsBuilder.CloseComponent();
                }
            }));
            // The capture runs after render and stores the live MudSelect instance in the field
            // chosen by the caller's lambda.
            if (captureReference != null)
            {
                builder.AddComponentReferenceCapture(9, component => captureReference((MudSelect<FilterBarItemModel>)component));
            }
            builder.CloseComponent();
            builder.CloseRegion();
        }

        /// <summary>
        /// The count field is rendered only when progressType is 1. Switching to the percentage
        /// type hides it but keeps the last quantityTask value.
        /// </summary>
        private void RenderQuantity(RenderTreeBuilder builder)
        {
            builder.OpenComponent<MudStack>(0);
            builder.AddComponentParameter(1, "Justify", (Justify?)Justify.Center);
            builder.AddComponentParameter(2, "AlignItems", (AlignItems?)AlignItems.Center);
            builder.AddComponentParameter(3, "Row", true);
            builder.AddComponentParameter(4, "Spacing", 0);
            builder.AddComponentParameter(5, "ChildContent", (RenderFragment)(stack =>
            {
                RenderSelect(stack, 0, "ПРОГРЕСС", quantitySelestItems, QuantityTypeClick, false, null);

                if (progressType == 1)
                {
                    stack.OpenComponent<MudNumericField<int>>(1);
                    stack.AddComponentParameter(2, "Immediate", true);
                    stack.AddComponentParameter(3, "Margin", Margin.Dense);
                    stack.AddComponentParameter(4, "Label", "Кол.");
                    stack.AddComponentParameter(5, "Required", false);
                    stack.AddComponentParameter(6, "Variant", Variant.Outlined);
                    // Bounds 0 to 99000 apply only in the field. OnClickAdd separately rejects a
                    // value of 0.
                    stack.AddComponentParameter(7, "Min", 0);
                    stack.AddComponentParameter(8, "Max", 99000);
                    stack.AddComponentParameter(9, "Value", quantityTask);
                    stack.AddComponentParameter(10, "ValueChanged", EventCallback.Factory.Create<int>(this, (int value) => quantityTask = value));
                    stack.CloseComponent();
                }
            }));
            builder.CloseComponent();
        }

        /// <summary>
        /// DateChanged writes the picked value into date, which OnClickAdd checks and copies to
        /// StopDate. Only the calendar date is chosen here.
        /// </summary>
        private void RenderDeadline(RenderTreeBuilder builder)
        {
            builder.OpenComponent<MudDatePicker>(0);
            builder.AddComponentParameter(1, "Margin", Margin.Dense);
            builder.AddComponentParameter(2, "Label", "Дедлайн");
            builder.AddComponentParameter(3, "Placeholder", "--.--.----");
            builder.AddComponentParameter(4, "DateFormat", "dd.MM.yyyy");
            builder.AddComponentParameter(5, "Color", Color.Primary);
            builder.AddComponentParameter(6, "Rounded", true);
            builder.AddComponentParameter(7, "Date", date);
            builder.AddComponentParameter(8, "DateChanged", EventCallback.Factory.Create<DateTime?>(this, (DateTime? value) => date = value));
            builder.CloseComponent();
        }

        /// <summary>
        /// The leading &lt;br&gt; spaces the button down inside the flex container. OnClick goes to
        /// OnClickAdd, and Disabled follows isAddButtonDisable.
        /// </summary>
        private void RenderAddButton(RenderTreeBuilder builder)
        {
            builder.AddMarkupContent(0, "<br>");
            builder.OpenComponent<MudButton>(1);
            builder.AddComponentParameter(2, "Class", "justify-end align-end");
            builder.AddComponentParameter(3, "OnClick", EventCallback.Factory.Create<MouseEventArgs>(this, OnClickAdd));
            builder.AddComponentParameter(4, "Disabled", isAddButtonDisable);
            builder.AddComponentParameter(5, "Variant", Variant.Filled);
            builder.AddComponentParameter(6, "Size", Size.Small);
            builder.AddComponentParameter(7, "Color", Color.Primary);
            builder.AddComponentParameter(8, "ChildContent", (RenderFragment)(button =>
            {
                // Shown while the awaited database calls in OnClickAdd are pending. Blazor
                // re-renders after the handler's synchronous part, so the spinner appears before
                // the write finishes.
                if (isDatabaseWriteProcessing)
                {
                    button.OpenComponent<MudProgressCircular>(0);
                    button.AddComponentParameter(1, "Class", "ms-n1");
                    button.AddComponentParameter(2, "Size", Size.Small);
                    button.AddComponentParameter(3, "Indeterminate", true);
                    button.AddComponentParameter(4, "Style", "color:" + Colors.Gray.Lighten5 + ";");
                    button.CloseComponent();

                    button.OpenComponent<MudText>(5);
                    button.AddComponentParameter(6, "Class", "ms-2");
                    button.AddComponentParameter(7, "ChildContent", (RenderFragment)(text => text.AddContent(0, "Добавление записи...")));
                    button.CloseComponent();
                }
                else
                {
                    button.OpenComponent<MudText>(8);
                    button.AddComponentParameter(9, "ChildContent", (RenderFragment)(text => text.AddContent(0, "Добавить")));
                    button.CloseComponent();
                }
            }));
            builder.CloseComponent();
        }

        /// <summary>
        /// Runs the checks in a fixed order and reports only the first failure, so the user fixes
        /// one field at a time. Only when all pass does it build the JobTask, await the create and
        /// reload calls, and prepare the form for the next entry.
        /// </summary>
        private async Task OnClickAdd()
        {

            // Clearing first makes sure that only the message from this click is visible.
            Snackbar.Clear();
            Snackbar.Configuration.PositionClass = "mud-snackbar-location-top-center";


            // The -1 sentinels here are the ones set in OnInitialized and restored by the clear
            // branches of the select handlers.
            if (selestBarData.aspectsID == -1)
            {
                Snackbar.Add("Не выбран АСПЕКТ!", Severity.Error);
            }
            else if (selestBarData.subAspectsID == -1)
            {
                Snackbar.Add("Не выбран ПОДАСПЕКТ!", Severity.Error);
            }
            else if (selestBarData.tacticTargetID == -1)
            {
                Snackbar.Add("Не выбрана ТАКТИЧЕСКАЯ ЦЕЛЬ!", Severity.Error);
            }
            else if (selestBarData.nodalTaskID == -1)
            {

                Snackbar.Add("Не выбрана УЗЛОВАЯ ЗАДАЧА!", Severity.Error);
            }
            else if (taskArticle.Length != 6)
            {
                // A 6-character article normally exists only after GetCountJobTasks has appended a
                // two-digit number, so in practice this check also requires that a free job number
                // was found.
                Snackbar.Add("Неправильная длина номера цели! Должно быть 6 знаков", Severity.Error);
            }
            else if (priorityTask == -1)
            {
                Snackbar.Add("Выберите приоритет!", Severity.Error);
            }
            else if (progressType == -1)
            {
                Snackbar.Add("Выберите тип прогресса!", Severity.Error);
            }
            else if (quantityTask == 0)
            {
                // This check is independent of progressType. quantityTask starts at 1, so it fails
                // only if the count field was set to 0.
                Snackbar.Add("Укажите количество задач!", Severity.Error);
            }
            else if (date <= DateTime.Now || date == null)
            {
                // A null date fails this check as well, because a comparison of a lifted DateTime?
                // with null is false and the null test then catches it. A date at or before the
                // current instant is rejected too.
                Snackbar.Add("Установите дату дедлайна!", Severity.Error);
            }
            else if (nameText.Length < 20 || nameText.Length > 75)
            {
                // Same 20 to 75 range as MinMaxCharactersName. Unlike that validator, an empty
                // name fails here.
                Snackbar.Add("Исправьте длину названия", Severity.Error);
            }
            else if (descriptText.Length < 100 || descriptText.Length > 500)
            {
                // Same 100 to 500 range as MinMaxCharactersDescript, and an empty description
                // fails here as well.
                Snackbar.Add("Исправьте длину описания", Severity.Error);
            }
            else
            {

                // Both flags are raised before the first await so the render that happens during
                // the write already shows the disabled button and the spinner.
                isAddButtonDisable = true;
                isDatabaseWriteProcessing = true;

                // IDs come straight from selestBarData, which the handlers keep in step with the
                // chosen records. Progress starts at 0 for every new task.
                JobTask posted = new JobTask()
                {
                    Name = nameText,
                    Article = taskArticle,
                    Description = descriptText,
                    Aspect = selestBarData.aspectsID,
                    SubAspect = selestBarData.subAspectsID,
                    TacticalTask = selestBarData.tacticTargetID,
                    NodalTask = selestBarData.nodalTaskID,
                    Priority = priorityTask,
                    Progress = 0,
                    ProgressType = progressType,
                };

                if (taskArticle.Length == 6)
                {
                    try
                    {
                        // Takes the last two characters as the job number. For example, the
                        // article "123403" joins '0' and '3' into "03", which parses to 3. If
                        // parsing fails, Code keeps the value from the initializer.
                        posted.Code = int.Parse(taskArticle[4] + "" + taskArticle[5]);
                    }
                    catch
                    {
                    }
                }

                // The percentage type always has a ceiling of 100. The count type uses the number
                // entered in the count field.
                if(progressType == 0)
                {
                    posted.ProgressMax = 100;
                }
                else
                {
                    posted.ProgressMax = quantityTask;
                }

                // StartDate is the moment of saving, not a value taken from the form.
                posted.StartDate = DateTime.Now;

                if (date != null)
                {
                    posted.StopDate = (DateTime)date;
                }

                // The reload follows the create so that database.jobTask.data, which
                // GetCountJobTasks reads below, can reflect the new record.
                await database.jobTask.CreateAsync(posted);
                await database.jobTask.GetAsync();

                // The name and description are emptied for the next entry, but all selections, the
                // priority, the progress type, the count and the deadline are kept.
                Snackbar.Add("Задача добавлена", Severity.Success);
                nameText = "";
                descriptText = "";
                if (taskArticle.Length > 3)
                {
                    // The nodal selection stays set, so GetCountJobTasks rebuilds the full article
                    // with the next free number. The cut to three characters decides the outcome
                    // only when no number is free, and the short value then triggers the limit
                    // message.
                    taskArticle = taskArticle.Remove(3);
                }
                GetCountJobTasks();

                // The flags are lowered at the end of the handler, and Blazor re-renders after the
                // returned task completes, which restores the normal Add label.
                isAddButtonDisable = false;

                isDatabaseWriteProcessing = false;
            }
        }

        /// <summary>
        /// Picking an aspect narrows all three lower pickers to records whose Aspect matches.
        /// Clearing it refills them with every record and resets the aspect and sub-aspect parts of
        /// selestBarData.
        /// </summary>
        private void OnClickAspectValue(FilterBarItemModel selected)
        {
            // The lower selects are blanked first, because their earlier choice may not exist in
            // the narrowed lists.
            mudSelect_subAspects.ResetAsync();
            mudSelect_tactical.ResetAsync();
            mudSelect_nodal.ResetAsync();

            subAspectsSelestItems.Clear();
            tacticalSelestItems.Clear();
            nodalSelestItems.Clear();

            if (selected != null)
            {
                selestBarData.aspectsID = selected.ID;
                selestBarData.aspectName = selected.Name;

                if (database.subAspects.data != null)
                {
                    foreach (SubAspects subAspects in database.subAspects.data)
                    {
                        if (subAspects.Aspect == selestBarData.aspectsID)
                        {
                            subAspectsSelestItems.Add(new FilterBarItemModel(subAspects.ID, subAspects.Name));
                        }
                    }
                }

                if (database.tacticalTask.data != null)
                {
                    foreach (TacticalTask tacticalTask in database.tacticalTask.data)
                    {
                        if (tacticalTask.Aspect == selestBarData.aspectsID)
                        {
                            tacticalSelestItems.Add(new FilterBarItemModel(tacticalTask.ID, tacticalTask.Name));
                        }
                    }
                }

                if (database.nodalTask.data != null)
                {
                    foreach (NodalTask nodalTask in database.nodalTask.data)
                    {
                        if (nodalTask.Aspect == selestBarData.aspectsID)
                        {
                            nodalSelestItems.Add(new FilterBarItemModel(nodalTask.ID, nodalTask.Name));
                        }
                    }
                }

                // The article restarts from the aspect ID as text; for example, aspect 3 gives
                // "3". Any longer code built earlier is discarded.
                taskArticle = selestBarData.aspectsID.ToString();

            }
            else
            {
                // With no aspect, the lower pickers fall back to the full unfiltered lists, the
                // same way OnInitialized fills them.
                if (database.subAspects.data != null)
                {
                    foreach (SubAspects subAspects in database.subAspects.data)
                    {
                        subAspectsSelestItems.Add(new FilterBarItemModel(subAspects.ID, subAspects.Name));
                    }
                }

                if (database.tacticalTask.data != null)
                {

                    foreach (TacticalTask tacticalTask in database.tacticalTask.data)
                    {
                        tacticalSelestItems.Add(new FilterBarItemModel(tacticalTask.ID, tacticalTask.Name));
                    }
                }

                if (database.nodalTask.data != null)
                {
                    foreach (NodalTask nodalTask in database.nodalTask.data)
                    {
                        nodalSelestItems.Add(new FilterBarItemModel(nodalTask.ID, nodalTask.Name));
                    }
                }

                taskArticle = "";
                selestBarData.aspectsID = -1;
                selestBarData.aspectName = "";
                selestBarData.subAspectsID = -1;
                selestBarData.subAspectName = "";
            }
        }

        /// <summary>
        /// Picking a sub-aspect takes its Article as the new prefix, back-fills aspectsID from the
        /// record, and narrows the tactical and nodal pickers by SubAspect.
        /// </summary>
        private void OnClickSubAspectValue(FilterBarItemModel selected)
        {
            tacticalSelestItems.Clear();
            mudSelect_tactical.ResetAsync();
            nodalSelestItems.Clear();
            mudSelect_nodal.ResetAsync();

            if (selected != null)
            {
                selestBarData.subAspectsID = selected.ID;
                selestBarData.subAspectName = selected.Name;

                // The loop scans the whole list, and a matching record sets the article and the
                // parent aspect ID.
                if (database.subAspects.data != null)
                {
                    foreach (SubAspects subAspects in database.subAspects.data)
                    {
                        if (subAspects.ID == selestBarData.subAspectsID)
                        {
                            taskArticle = subAspects.Article;
                            selestBarData.aspectsID = subAspects.Aspect;
                        }
                    }
                }

                if (database.tacticalTask.data != null)
                {
                    foreach (TacticalTask tacticalTask in database.tacticalTask.data)
                    {
                        if (tacticalTask.SubAspect == selestBarData.subAspectsID)
                        {
                            tacticalSelestItems.Add(new FilterBarItemModel(tacticalTask.ID, tacticalTask.Name));
                        }
                    }
                }

                if (database.nodalTask.data != null)
                {
                    foreach (NodalTask nodalTask in database.nodalTask.data)
                    {
                        if (nodalTask.SubAspect == selestBarData.subAspectsID)
                        {
                            nodalSelestItems.Add(new FilterBarItemModel(nodalTask.ID, nodalTask.Name));
                        }
                    }
                }

            }
            else
            {
                // Cuts the article back to the aspect prefix. For example, "12" becomes "1" when
                // an aspect name longer than one character is still stored, and becomes ""
                // otherwise.
                if (taskArticle.Length > 1)
                {
                    if (selestBarData.aspectName.Length > 1)
                    {
                        taskArticle = taskArticle.Remove(1);
                    }
                    else
                    {
                        taskArticle = "";
                    }
                }

                // After a sub-aspect is cleared, the tactical and nodal pickers list every record,
                // not just those under a still-chosen aspect.
                if (database.tacticalTask.data != null)
                {
                    foreach (TacticalTask obj in database.tacticalTask.data)
                    {
                        tacticalSelestItems.Add(new FilterBarItemModel(obj.ID, obj.Name));
                    }
                }

                if (database.nodalTask.data != null)
                {
                    foreach (NodalTask nodalTask in database.nodalTask.data)
                    {
                        nodalSelestItems.Add(new FilterBarItemModel(nodalTask.ID, nodalTask.Name));
                    }
                }

                selestBarData.subAspectsID = -1;
                selestBarData.subAspectName = "";
            }
        }

        /// <summary>
        /// Picking a tactical goal takes its Article, back-fills the aspect and sub-aspect IDs from
        /// the matching record, and lists only the nodal tasks whose TacticalTask matches.
        /// </summary>
        private void OnClickTacticValue(FilterBarItemModel selected)
        {
            nodalSelestItems.Clear();
            mudSelect_nodal.ResetAsync();

            if (selected != null)
            {
                selestBarData.tacticTargetID = selected.ID;
                selestBarData.tacticalTargetName = selected.Name;

                if (database.tacticalTask.data != null)
                {
                    foreach (TacticalTask tacticalTask in database.tacticalTask.data)
                    {
                        if (tacticalTask.ID == selestBarData.tacticTargetID)
                        {
                            selestBarData.aspectsID = tacticalTask.Aspect;
                            selestBarData.subAspectsID = tacticalTask.SubAspect;
                            taskArticle = tacticalTask.Article;
                        }
                    }
                }

                if (database.nodalTask.data != null)
                {
                    foreach (NodalTask nodalTask in database.nodalTask.data)
                    {
                        if (nodalTask.TacticalTask == selestBarData.tacticTargetID)
                        {
                            nodalSelestItems.Add(new FilterBarItemModel(nodalTask.ID, nodalTask.Name));
                        }
                    }
                }

            }
            else
            {
                // Trims back to the deepest level that still has a stored name longer than one
                // character. For example, "123" becomes "12" if a sub-aspect is named, "1" if only
                // an aspect is, and "" if neither is.
                if (taskArticle.Length > 2)
                {
                    if (selestBarData.subAspectName.Length > 1)
                    {
                        taskArticle = taskArticle.Remove(2);
                    }
                    else if (selestBarData.aspectName.Length > 1)
                    {
                        taskArticle = taskArticle.Remove(1);
                    }
                    else
                    {
                        taskArticle = "";
                    }
                }

                if (database.nodalTask.data != null)
                {
                    foreach (NodalTask nodalTask in database.nodalTask.data)
                    {
                        nodalSelestItems.Add(new FilterBarItemModel(nodalTask.ID, nodalTask.Name));
                    }
                }

                // Restores the sentinel so OnClickAdd reports the missing tactical goal.
                selestBarData.tacticTargetID = -1;
                selestBarData.tacticalTargetName = "";
            }
        }

        /// <summary>
        /// Unlike the other handlers, this one resets no picker. Selecting a nodal task back-fills
        /// the three parent IDs, stores the task's description for the alert, and lets
        /// GetCountJobTasks set the full article.
        /// </summary>
        private void OnClickNodalValue(FilterBarItemModel selected)
        {
            if (selected != null)
            {
                selestBarData.nodalTaskID = selected.ID;
                selestBarData.nodalTaskName = selected.Name;

                if (database.nodalTask.data != null)
                {
                    foreach (NodalTask nodalTask in database.nodalTask.data)
                    {
                        if (nodalTask.ID == selestBarData.nodalTaskID)
                        {
                            selestBarData.aspectsID = nodalTask.Aspect;
                            selestBarData.subAspectsID = nodalTask.SubAspect;
                            selestBarData.tacticTargetID = nodalTask.TacticalTask;
                            nodalDescript = nodalTask.Description;
                            isNodalDescript = true;
                        }
                    }

                    
                }
                // Runs even when no nodal record matched. In that case GetCountJobTasks finds
                // nothing and leaves taskArticle unchanged.
                GetCountJobTasks();
            }
            else
            {
                // Trims to the deepest level that is still named: 3 characters for a tactical
                // goal, 2 for a sub-aspect, 1 for an aspect, and "" otherwise. Articles of 3
                // characters or fewer are left as they are.
                if (taskArticle.Length > 3)
                {
                    if (selestBarData.tacticalTargetName.Length > 1)
                    {
                        taskArticle = taskArticle.Remove(3);
                    }
                    else if (selestBarData.subAspectName.Length > 1)
                    {
                        taskArticle = taskArticle.Remove(2);
                    }
                    else if (selestBarData.aspectName.Length > 1)
                    {
                        taskArticle = taskArticle.Remove(1);
                    }
                    else
                    {
                        taskArticle = "";
                    }
                }

                isNodalDescript = false;
                selestBarData.nodalTaskID = -1;
                selestBarData.nodalTaskName = "";
            }
        }

        /// <summary>
        /// The select is not clearable, and a null value leaves the previous priority in place.
        /// </summary>
        private void OnClickPriorityValue(FilterBarItemModel selected)
        {
            if (selected != null)
            {
                priorityTask = selected.ID;
            }
        }
        /// <summary>
        /// Only the IDs 0 and 1 built in OnInitialized change progressType. Any other value, or
        /// null, is ignored.
        /// </summary>
        private void QuantityTypeClick(FilterBarItemModel selected)
        {
            if (selected != null)
            {
                if (selected.ID == 0)
                {
                    progressType = 0;
                }
                if (selected.ID == 1)
                {
                    progressType = 1;
                }
            }
        }

        /// <summary>
        /// Finds the lowest job number from 0 to 99 that no existing job under the chosen nodal
        /// task uses, and writes the nodal task's Article plus that number as two digits into
        /// taskArticle.
        /// </summary>
        private void GetCountJobTasks()
        {

            // Slot i holds i when code i is already taken and -1 when it is free. Codes of 100 or
            // more fall outside the array and occupy no slot.
            int[] jobCodes = new int[100];

            for (int i = 0; i < jobCodes.Length; i++)
            {
                jobCodes[i] = -1;
            }

            if (database.jobTask.data != null)
            {
                foreach (JobTask obj in database.jobTask.data)
                {

                    // Only jobs under the chosen nodal task count. For example, existing codes 0,
                    // 1 and 2 fill slots 0 to 2, so slot 3 is the first free one.
                    if (obj.NodalTask == selestBarData.nodalTaskID)
                    {
                        if (obj.Code < jobCodes.Length)
                        {
                            jobCodes[obj.Code] = obj.Code;
                        }
                    }
                }
            }

            if (database.nodalTask.data != null)
            {
                foreach (NodalTask obj in database.nodalTask.data)
                {


                    if (obj.ID == selestBarData.nodalTaskID)
                    {

                        // The first free slot wins. Continuing the example, with the nodal article
                        // "1234", i = 3 takes the branch for 1 to 9 and yields "123403", while i =
                        // 15 would yield "123415".
                        for (int i = 0; i < jobCodes.Length; i++)
                        {
                            if (jobCodes[i] == -1)
                            {
                                if (i == 0)
                                {
                                    taskArticle = obj.Article + "00";
                                    break;
                                }
                                else if (i > 0 && i < 10)
                                {
                                    taskArticle = obj.Article + "0" + i.ToString();
                                    break;
                                }
                                else
                                {
                                    taskArticle = obj.Article + i.ToString();
                                    break;
                                }
                            }
                        }

                        // If every slot is taken, the loop assigns nothing, taskArticle keeps its
                        // earlier value, and a value shorter than 5 characters produces the limit
                        // message.
                        if (taskArticle.Length < 5)
                        {
                            Snackbar.Add("Достигнуто максимальное количество рабочих задач в данной узловой задачи! Удалите или измените существующие РЗ", Severity.Error);
                        }

                    }

                }
            }
        }

        /// <summary>
        /// Puts an apostrophe between the code characters for display. For example, "12" becomes
        /// 1'2, and "123456" becomes 1'2'3'4'56, with the final two-digit job number kept together.
        /// An empty value, or one longer than 6 characters, gives "".
        /// </summary>
        private string CodePatternMask(string text)
        {
            string format = "";
            if (text.Length == 1)
            {
                format = text[0].ToString();
            }
            else if (text.Length == 2)
            {
                format = text[0] + "'" + text[1];
            }
            else if (text.Length == 3)
            {
                format = text[0] + "'" + text[1] + "'" + text[2];
            }
            else if (text.Length == 4)
            {
                format = text[0] + "'" + text[1] + "'" + text[2] + "'" + text[3];
            }
            else if (text.Length == 5)
            {
                format = text[0] + "'" + text[1] + "'" + text[2] + "'" + text[3] + "'?" + text[4];
            }
            else if (text.Length == 6)
            {
                format = text[0] + "'" + text[1] + "'" + text[2] + "'" + text[3] + "'" + text[4] + text[5];
            }

            return format;
        }

        /// <summary>
        /// Yields no message for null or empty input, so an untouched field shows no error. The
        /// stricter check that rejects an empty value is in OnClickAdd.
        /// </summary>
        private IEnumerable<string> MinMaxCharactersName(string ch)
        {
            if (!string.IsNullOrEmpty(ch) && 20 > ch?.Length)
                yield return "Минимум 20 символов";


            if (!string.IsNullOrEmpty(ch) && 75 < ch?.Length)
                yield return "Максимум 75 символов";
        }
        /// <summary>
        /// The same pattern for the description: messages only for non-empty text shorter than 100
        /// or longer than 500 characters.
        /// </summary>
        private IEnumerable<string> MinMaxCharactersDescript(string ch)
        {           
            if (!string.IsNullOrEmpty(ch) && 100 > ch?.Length)
                yield return "Минимум 100 символов";


            if (!string.IsNullOrEmpty(ch) && 500 < ch?.Length)
                yield return "Максимум 500 символов";
        }


        /// <summary>
        /// Fills every picker from the full database lists and builds the fixed priority and
        /// progress options. It then sets every selection to its -1 sentinel, so the first
        /// OnClickAdd reports the missing aspect.
        /// </summary>
        protected override void OnInitialized()
        {
            Snackbar.Clear();
            Snackbar.Configuration.PositionClass = "mud-snackbar-location-top-center";

            if (database.aspects.data != null)
            {
                foreach (Aspects obj in database.aspects.data)
                {
                    aspectsSelestItems.Add(new FilterBarItemModel(obj.ID, obj.Name));
                }
            }

            if (database.subAspects.data != null)
            {
                foreach (SubAspects obj in database.subAspects.data)
                {
                    subAspectsSelestItems.Add(new FilterBarItemModel(obj.ID, obj.Name));
                }
            }

            if (database.tacticalTask.data != null)
            {
                foreach (TacticalTask obj in database.tacticalTask.data)
                {
                    tacticalSelestItems.Add(new FilterBarItemModel(obj.ID, obj.Name));
                }
            }

            if (database.nodalTask.data != null)
            {
                foreach (NodalTask nodalTask in database.nodalTask.data)
                {
                    nodalSelestItems.Add(new FilterBarItemModel(nodalTask.ID, nodalTask.Name));
                }
            }

            // Priorities 1 to 5, each with its number as the label, so the chosen ID is the
            // priority stored on the job.
            for (int i = 1; i < 6; i++)
            {
                prioritySelestItems.Add(new FilterBarItemModel(i, i.ToString()));
            }

            // The option IDs 0 and 1 are the values QuantityTypeClick accepts and the ones
            // OnClickAdd uses to pick ProgressMax.
            quantitySelestItems.Add(new FilterBarItemModel(0, "Процентный"));
            quantitySelestItems.Add(new FilterBarItemModel(1, "Количественный"));
            quantityTask = 1;

            // Names are reset to "" together with the IDs, because the clear branches of the
            // handlers test name length to decide how far to trim taskArticle.
            taskArticle = "";
            selestBarData.aspectsID = -1;
            selestBarData.aspectName = "";
            selestBarData.subAspectsID = -1;
            selestBarData.subAspectName = "";
            selestBarData.tacticTargetID = -1;
            selestBarData.tacticalTargetName = "";
            selestBarData.nodalTaskID = -1;
            selestBarData.nodalTaskName = "";

        }
    }
}
