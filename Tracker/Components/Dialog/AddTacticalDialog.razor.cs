/*
 * Renders a form for creating a tactical task: an aspect select, a sub-aspect select, a deadline
 * picker, and name and description fields. Choosing an aspect or sub-aspect updates selestBarData
 * and taskArticle. taskArticle starts as the aspect ID and, once a sub-aspect is chosen, becomes
 * that sub-aspect's Article plus the lowest free slot digit among its existing tasks. The name
 * field's adornment shows that code in grouped form. OnClickAdd checks the selection, code, date
 * and text lengths, writes a TacticalTask through DatabaseService.Source, then clears the texts
 * and proposes the next free code. All lists and lookups read that shared source's data
 * collections.
 */
using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Rendering;
using Microsoft.AspNetCore.Components.Web;
using MudBlazor;
using Tracker.Database;
using Tracker.Database.Models;
using Tracker.Enums;
using Tracker.ViewModels;

namespace Tracker.Components.Dialog;

/// <summary>
/// Builds its UI in code in BuildRenderTree instead of markup, and keeps all form state in private
/// fields. Each event callback is created with this as its receiver, so the component re-renders
/// after the handler runs and the new field values show up.
/// </summary>
public class AddTacticalDialog : ComponentBase
{
    [Inject]
    private ISnackbar Snackbar { get; set; }

    /// <summary>
    /// Shared data source: the select lists, the sub-aspect lookups and the slot count read its
    /// aspects, subAspects and tacticalTask data, and new tasks are written through its
    /// tacticalTask member.
    /// </summary>
    private DatabaseService database = DatabaseService.Source;
    /// <summary>
    /// Both flags are raised only while OnClickAdd performs a write; the first disables the Add
    /// button and the second replaces its label with a spinner and progress text.
    /// </summary>
    private bool isAddButtonDisable;
    private bool isDatabaseWriteProcessing;

    /// <summary>
    /// Current selection; -1 in aspectsID or subAspectsID means nothing is chosen, which OnClickAdd
    /// reports as an error.
    /// </summary>
    private FilterBarModel selestBarData { get; set; } = new();
    private List<FilterBarItemModel> aspectsSelestItems { get; set; } = new();
    /// <summary>
    /// Starts with every sub-aspect; OnClickAspectValue narrows it to the chosen aspect's
    /// sub-aspects or refills it with all of them when the aspect is cleared.
    /// </summary>
    private List<FilterBarItemModel> subAspectsSelestItems { get; set; } = new();
    /// <summary>
    /// Overwritten by the reference capture in BuildRenderTree with the rendered sub-aspect select,
    /// so OnClickAspectValue can reset that select's choice.
    /// </summary>
    private MudSelect<FilterBarItemModel> mudSelectSubAspects = new();
    /// <summary>
    /// Task code built by the selection handlers. It holds the aspect ID after an aspect is chosen
    /// and the Article plus slot digit after a sub-aspect is chosen. OnClickAdd accepts only a
    /// length of 3 and parses the third character as the numeric Code.
    /// </summary>
    private string taskArticle = "";

    private string nameText = "";
    private string descriptText = "";
    /// <summary>
    /// Null until the picker reports a value; OnClickAdd rejects null and any moment not later than
    /// now.
    /// </summary>
    private DateTime? date = null;

    /// <summary>
    /// Sequence numbers are fixed literals so the renderer can match frames between renders. A
    /// number inside a loop repeats per item, as 20 and 37 do, and the two button branches use
    /// separate numbers so switching between them is diffed correctly.
    /// </summary>
    protected override void BuildRenderTree(RenderTreeBuilder builder)
    {
        builder.OpenComponent<MudContainer>(0);
        builder.AddComponentParameter(1, "Class", "px-0");
        builder.AddComponentParameter(2, "MaxWidth", MaxWidth.False);
        builder.AddAttribute(3, "ChildContent", (RenderFragment)(container =>
        {
            container.OpenComponent<MudGrid>(4);
            container.AddAttribute(5, "ChildContent", (RenderFragment)(grid =>
            {
                grid.OpenComponent<MudItem>(6);
                grid.AddComponentParameter(7, "xs", 12);
                grid.AddComponentParameter(8, "sm", 4);
                grid.AddComponentParameter(9, "md", 4);
                grid.AddAttribute(10, "ChildContent", (RenderFragment)(cell =>
                {
                    // Aspect select; picking or clearing a value calls OnClickAspectValue, which
                    // rebuilds the sub-aspect list and restarts the code.
                    cell.OpenComponent<MudSelect<FilterBarItemModel>>(11);
                    cell.AddComponentParameter(12, "Margin", Margin.Dense);
                    cell.AddComponentParameter(13, "Dense", true);
                    cell.AddComponentParameter(14, "Clearable", true);
                    cell.AddComponentParameter(15, "ValueChanged",
                        EventCallback.Factory.Create<FilterBarItemModel>(this, OnClickAspectValue));
                    cell.AddComponentParameter(16, "Label", "АСПЕКТЫ");
                    cell.AddComponentParameter(17, "Variant", Variant.Outlined);
                    cell.AddComponentParameter(18, "AnchorOrigin", Origin.BottomCenter);
                    cell.AddAttribute(19, "ChildContent", (RenderFragment)(items =>
                    {
                        foreach (var item in aspectsSelestItems)
                        {
                            items.OpenComponent<MudSelectItem<FilterBarItemModel>>(20);
                            items.AddComponentParameter(21, "Value", new FilterBarItemModel(item.ID, item.Name));
                            items.CloseComponent();
                        }
                    }));
                    cell.CloseComponent();
                }));
                grid.CloseComponent();

                grid.OpenComponent<MudItem>(23);
                grid.AddComponentParameter(24, "xs", 12);
                grid.AddComponentParameter(25, "sm", 4);
                grid.AddComponentParameter(26, "md", 4);
                grid.AddAttribute(27, "ChildContent", (RenderFragment)(cell =>
                {
                    // Sub-aspect select; its choice sets the sub-aspect ID used by
                    // GetCountTacticalTasks to propose the code's slot digit.
                    cell.OpenComponent<MudSelect<FilterBarItemModel>>(28);
                    cell.AddComponentParameter(29, "Margin", Margin.Dense);
                    cell.AddComponentParameter(30, "Dense", true);
                    cell.AddComponentParameter(31, "Clearable", true);
                    cell.AddComponentParameter(32, "ValueChanged",
                        EventCallback.Factory.Create<FilterBarItemModel>(this, OnClickSubAspectValue));
                    cell.AddComponentParameter(33, "Label", "ПОДАСПЕКТЫ");
                    cell.AddComponentParameter(34, "Variant", Variant.Outlined);
                    cell.AddComponentParameter(35, "AnchorOrigin", Origin.BottomCenter);
                    cell.AddAttribute(36, "ChildContent", (RenderFragment)(items =>
                    {
                        foreach (var item in subAspectsSelestItems)
                        {
                            items.OpenComponent<MudSelectItem<FilterBarItemModel>>(37);
                            items.AddComponentParameter(38, "Value", new FilterBarItemModel(item.ID, item.Name));
                            items.CloseComponent();
                        }
                    }));
                    // Stores the rendered select instance in mudSelectSubAspects after each
                    // render, so the aspect handler acts on the live component.
                    cell.AddComponentReferenceCapture(39,
                        value => { mudSelectSubAspects = (MudSelect<FilterBarItemModel>)value; });
                    cell.CloseComponent();
                }));
                grid.CloseComponent();

                grid.OpenComponent<MudItem>(41);
                grid.AddComponentParameter(42, "xs", 12);
                grid.AddComponentParameter(43, "sm", 4);
                grid.AddComponentParameter(44, "md", 4);
                grid.AddAttribute(45, "ChildContent", (RenderFragment)(cell =>
                {
                    cell.OpenComponent<MudDatePicker>(46);
                    cell.AddComponentParameter(47, "Margin", Margin.Dense);
                    cell.AddComponentParameter(48, "Label", "Дедлайн");
                    cell.AddComponentParameter(49, "Placeholder", "--.--.----");
                    cell.AddComponentParameter(50, "DateFormat", "dd.MM.yyyy");
                    cell.AddComponentParameter(51, "Color", Color.Primary);
                    cell.AddComponentParameter(52, "Rounded", true);
                    // Date and DateChanged are a two-way binding to the date field, which
                    // OnClickAdd checks.
                    cell.AddComponentParameter(53, "Date", date);
                    cell.AddComponentParameter(54, "DateChanged",
                        EventCallback.Factory.Create<DateTime?>(this, value => { date = value; }));
                    cell.CloseComponent();
                }));
                grid.CloseComponent();
            }));
            container.CloseComponent();

            container.OpenElement(56, "div");
            container.AddMarkupContent(57, "<br>");
            container.OpenComponent<MudTextField<string>>(58);
            container.AddComponentParameter(59, "Counter", (int?)75);
            container.AddComponentParameter(60, "HelperTextOnFocus", true);
            container.AddComponentParameter(61, "Adornment", Adornment.Start);
            // Shows taskArticle through CodePatternMask, for example 123 as 1'2'3, and is
            // recomputed on every render after a selection changes the code.
            container.AddComponentParameter(62, "AdornmentText", CodePatternMask(taskArticle));
            container.AddComponentParameter(63, "AdornmentColor", Color.Info);
            container.AddComponentParameter(64, "Immediate", true);
            // Gives live hints only; OnClickAdd enforces the same 20 to 75 character limit
            // separately.
            container.AddComponentParameter(65, "Validation",
                new Func<string, IEnumerable<string>>(MinMaxCharactersName));
            container.AddComponentParameter(66, "Label", "Название тактической цели");
            container.AddComponentParameter(67, "Lines", 1);
            container.AddComponentParameter(68, "Variant", Variant.Outlined);
            container.AddComponentParameter(69, "Text", nameText);
            container.AddComponentParameter(70, "TextChanged",
                EventCallback.Factory.Create<string>(this, value => { nameText = value; }));
            container.CloseComponent();

            container.OpenComponent<MudTextField<string>>(72);
            container.AddComponentParameter(73, "Counter", (int?)500);
            container.AddComponentParameter(74, "HelperTextOnFocus", true);
            container.AddComponentParameter(75, "Immediate", true);
            // Live hints for the description; OnClickAdd enforces the same 100 to 500 character
            // limit separately.
            container.AddComponentParameter(76, "Validation",
                new Func<string, IEnumerable<string>>(MinMaxCharactersDescript));
            container.AddComponentParameter(77, "Label", "Описание тактической цели");
            container.AddComponentParameter(78, "Lines", 5);
            container.AddComponentParameter(79, "Variant", Variant.Outlined);
            container.AddComponentParameter(80, "Text", descriptText);
            container.AddComponentParameter(81, "TextChanged",
                EventCallback.Factory.Create<string>(this, value => { descriptText = value; }));
            container.CloseComponent();
            container.AddMarkupContent(82, "<br>");
            container.CloseElement();

            container.OpenComponent<MudAlert>(84);
            container.AddComponentParameter(85, "Severity", Severity.Success);
            container.AddAttribute(86, "ChildContent", (RenderFragment)(alert =>
            {
                alert.AddMarkupContent(87,
                    "<strong>Тактическая цель</strong> - это достижение требуемого, нужного уровня развития в конкретном аспекте");
            }));
            container.CloseComponent();

            container.OpenComponent<MudAlert>(89);
            container.AddComponentParameter(90, "Severity", Severity.Info);
            container.AddAttribute(91, "ChildContent", (RenderFragment)(alert =>
            {
                alert.AddMarkupContent(92, "ПРИМЕР ЗАПОЛНЕНИЯ: <br>");
                alert.AddMarkupContent(93,
                    "<strong>Название: </strong>\r\n        Получить директивы по продажам и проектам<br>");
                alert.AddMarkupContent(94,
                    "<strong>Описание: </strong>\r\n        Получить качественно и полноценно описанные директивы по продажам и по каждому из проектных направлений, а также полностью сформированную и заполненную файловую систему по продажам");
            }));
            container.CloseComponent();

            container.OpenComponent<MudPaper>(96);
            container.AddComponentParameter(97, "Class", "d-flex justify-end align-end");
            container.AddComponentParameter(98, "Elevation", 0);
            container.AddAttribute(99, "ChildContent", (RenderFragment)(paper =>
            {
                paper.AddMarkupContent(100, "<br>");
                paper.OpenComponent<MudButton>(101);
                paper.AddComponentParameter(102, "Class", "justify-end align-end");
                paper.AddComponentParameter(103, "OnClick",
                    EventCallback.Factory.Create<MouseEventArgs>(this, OnClickAdd));
                // True during a write, so the button cannot start another write once the component
                // has re-rendered at the handler's first await.
                paper.AddComponentParameter(104, "Disabled", isAddButtonDisable);
                paper.AddComponentParameter(105, "Variant", Variant.Filled);
                paper.AddComponentParameter(106, "Size", Size.Small);
                paper.AddComponentParameter(107, "Color", Color.Primary);
                paper.AddAttribute(108, "ChildContent", (RenderFragment)(button =>
                {
                    // The spinner branch is shown while isDatabaseWriteProcessing is true,
                    // otherwise the plain Add label.
                    if (isDatabaseWriteProcessing)
                    {
                        button.OpenComponent<MudProgressCircular>(109);
                        button.AddComponentParameter(110, "Class", "ms-n1");
                        button.AddComponentParameter(111, "Size", Size.Small);
                        button.AddComponentParameter(112, "Indeterminate", true);
                        button.AddComponentParameter(113, "Style", "color:" + Colors.Gray.Lighten5 + ";");
                        button.CloseComponent();
                        button.OpenComponent<MudText>(115);
                        button.AddComponentParameter(116, "Class", "ms-2");
                        button.AddAttribute(117, "ChildContent", (RenderFragment)(text =>
                        {
                            text.AddMarkupContent(118, "Добавление записи...");
                        }));
                        button.CloseComponent();
                    }
                    else
                    {
                        button.OpenComponent<MudText>(119);
                        button.AddAttribute(120, "ChildContent", (RenderFragment)(text =>
                        {
                            text.AddMarkupContent(121, "Добавить");
                        }));
                        button.CloseComponent();
                    }
                }));
                paper.CloseComponent();
            }));
            container.CloseComponent();
        }));
        builder.CloseComponent();
    }

    /// <summary>
    /// Validates in a fixed order and adds an error snackbar instead of writing when a check fails.
    /// On success it creates the task, stores it, and resets the texts while keeping the selection
    /// and deadline so the next task can be entered quickly.
    /// </summary>
    private async Task OnClickAdd()
    {
        // Earlier messages are cleared first, so only this click's results are visible.
        Snackbar.Clear();
        Snackbar.Configuration.PositionClass = Defaults.Classes.Position.TopCenter;
        // This check stands apart from the else-if chain below, so its message is added and the
        // chain still runs; the write happens only when the chain reaches its final else.
        if (selestBarData.aspectsID == -1)
        {
            Snackbar.Add("Не выбран АСПЕКТ!", Severity.Error);
        }

        if (selestBarData.subAspectsID == -1)
        {
            Snackbar.Add("Не выбран ПОДАСПЕКТ!", Severity.Error);
        }
        else if (taskArticle.Length != 3)
        {
            Snackbar.Add("Неправильная длина номера цели! Должно быть 3 символа", Severity.Error);
        }
        else if (date <= DateTime.Now || date == null)
        {
            Snackbar.Add("Установите дату дедлайна!", Severity.Error);
        }
        else if (nameText.Length is < 20 or > 75)
        {
            Snackbar.Add("Исправьте длину названия", Severity.Error);
        }
        else if (descriptText.Length is < 100 or > 500)
        {
            Snackbar.Add("Исправьте длину описания", Severity.Error);
        }
        else
        {
            // Set before the first await so the re-render at that await shows the disabled button
            // and spinner.
            isAddButtonDisable = true;
            isDatabaseWriteProcessing = true;
            TacticalTask newTask = new()
            {
                Name = nameText,
                Aspect = selestBarData.aspectsID,
                SubAspect = selestBarData.subAspectsID,
                Description = descriptText,
                Article = taskArticle,
                StartDate = DateTime.Now
            };
            if (date != null) newTask.StopDate = (DateTime)date; //Dedlain
            try
            {
                // Takes the third code character, the slot digit from GetCountTacticalTasks, as
                // the numeric Code; if it is not a digit the parse fails and Code is not set here.
                newTask.Code = int.Parse(taskArticle[2].ToString());
            }
            catch
            {
            }


            // The new task is written and GetAsync is awaited before the recount below, which
            // reads database.tacticalTask.data.
            await database.tacticalTask.CreateAsync(newTask);
            await database.tacticalTask.GetAsync();
            Snackbar.Add("Цель добавлена", Severity.Success);
            nameText = "";
            descriptText = "";
            // Cuts the code back to its first character; GetCountTacticalTasks then rebuilds it
            // for the still-selected sub-aspect. For example, after adding slot 2 when slots 0, 1
            // and 3 were taken, the next proposal is slot 4.
            if (taskArticle.Length > 1)
                taskArticle = taskArticle.Remove(1);
            GetCountTacticalTasks();
            isAddButtonDisable = false;
            isDatabaseWriteProcessing = false;
        }
    }

    /// <summary>
    /// Handles picking or clearing an aspect; the sub-aspect list is always emptied first and
    /// rebuilt in either branch.
    /// </summary>
    private void OnClickAspectValue(FilterBarItemModel selected)
    {
        subAspectsSelestItems.Clear();
        mudSelectSubAspects.ResetAsync();

        if (selected != null)
        {
            selestBarData.aspectsID = selected.ID;
            selestBarData.aspectName = selected.Name;

            if (database.subAspects.data != null)
            {
                foreach (var subaspect in database.subAspects.data)
                {
                    if (subaspect.Aspect == selestBarData.aspectsID)
                    {
                        subAspectsSelestItems.Add(new FilterBarItemModel(subaspect.ID, subaspect.Name));
                    }
                }
            }

            // The code restarts as the aspect ID text; subAspectsID is left as it was, so an
            // earlier sub-aspect ID stays in selestBarData.
            taskArticle = selestBarData.aspectsID.ToString();
        }
        else
        {
            // Clearing the aspect lists every sub-aspect again and resets the whole selection and
            // the code to their empty values.
            if (database.subAspects.data != null)
            {
                foreach (var subaspect in database.subAspects.data)
                {
                    subAspectsSelestItems.Add(new FilterBarItemModel(subaspect.ID, subaspect.Name));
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
    /// Handles picking or clearing a sub-aspect; picking one also fixes the aspect ID and proposes
    /// a new code.
    /// </summary>
    private void OnClickSubAspectValue(FilterBarItemModel selected)
    {
        if (selected != null)
        {
            selestBarData.subAspectsID = selected.ID;
            selestBarData.subAspectName = selected.Name;
            if (database.subAspects.data != null)
            {
                // Derives aspectsID from the chosen sub-aspect's Aspect field; if several entries
                // share the ID, the last one checked wins.
                foreach (var subaspect in database.subAspects.data)
                {
                    if (subaspect.ID == selestBarData.subAspectsID)
                        selestBarData.aspectsID = subaspect.Aspect;
                }
            }

            GetCountTacticalTasks();
        }
        else
        {
            // A code longer than one character is cut back to the aspect character when an aspect
            // was picked in the aspect select (aspectName non-empty), and emptied otherwise.
            if (taskArticle.Length > 1)
            {
                if (selestBarData.aspectName.Length < 1)
                {
                    taskArticle = "";
                }
                else
                {
                    taskArticle = taskArticle.Remove(1);
                }
            }

            selestBarData.subAspectsID = -1;
            selestBarData.subAspectName = "";
        }
    }


    /// <summary>
    /// Finds the lowest unused slot digit 0 to 9 among tasks of the selected sub-aspect and writes
    /// the selected sub-aspect's Article followed by that digit into taskArticle. Example: tasks
    /// with Code 0, 1 and 3 mark codes[0], codes[1] and codes[3]; the scan stops at index 2, giving
    /// Article + 2.
    /// </summary>
    private void GetCountTacticalTasks()
    {
        // Ten slots for digits 0 to 9; -1 marks a slot as free.
        int[] codes = new int[10];
        for (int i = 0; i < codes.Length; i++)
        {
            codes[i] = -1;
        }

        if (database.tacticalTask.data != null)
        {
            foreach (var tactTask in database.tacticalTask.data)
            {
                // A task's Code marks its own index; tasks of other sub-aspects and Codes of 10 or
                // more are ignored.
                if (tactTask.SubAspect == selestBarData.subAspectsID && tactTask.Code < codes.Length)
                {
                    codes[tactTask.Code] = tactTask.Code;
                }
            }
        }


        if (database.subAspects.data != null)
        {
            // Runs for each sub-aspect whose ID matches the selection; with no match, taskArticle
            // is left as it was.
            foreach (var subAspect in database.subAspects.data)
            {
                if (subAspect.ID == selestBarData.subAspectsID)
                {
                    // A code proposed for the sub-aspect chosen before is dropped first, keeping
                    // only the aspect digit.
                    if (taskArticle.Length > 1)
                        taskArticle = taskArticle.Remove(1);
                    // Takes the first free index in ascending order and stops there.
                    for (var i = 0; i < codes.Length; i++)
                    {
                        if (codes[i] == -1)
                        {
                            if (i == 0)
                            {
                                taskArticle = subAspect.Article + "0";
                                break;
                            }

                            taskArticle = subAspect.Article + i;
                            break;
                        }
                    }

                    // If all ten slots are taken, taskArticle keeps only the aspect digit or
                    // stays empty, which raises the limit message.
                    if (taskArticle.Length < 3)
                    {
                        Snackbar.Add(
                            "Достигнуто максимальное количество ТЦ в данном подаспекте! Удалите или измените существующие цели",
                            Severity.Error);
                    }
                }
            }
        }
    }


    /// <summary>
    /// Groups a code of one to three characters with apostrophes, for example 12 as 1'2 and 123 as
    /// 1'2'3. Empty or longer text gives an empty string.
    /// </summary>
    private string CodePatternMask(string text)
    {
        var finalText = "";

        if (text.Length == 1)
            finalText = text[0] + "";
        if (text.Length == 2)
            finalText = text[0] + "'" + text[1];
        if (text.Length == 3)
            finalText = text[0] + "'" + text[1] + "'" + text[2];

        return finalText;
    }


    /// <summary>
    /// Null or empty input yields no message, so an untouched field shows no error; OnClickAdd
    /// still rejects an empty name by its length.
    /// </summary>
    private IEnumerable<string> MinMaxCharactersName(string ch)
    {
        if (!string.IsNullOrEmpty(ch) && 20 > ch?.Length)
            yield return @"Минимум 20 символов";
        if (!string.IsNullOrEmpty(ch) && 75 < ch?.Length)
            yield return @"Максимум 75 символов";
    }

    /// <summary>
    /// Same rule as the name check with 100 and 500 characters; an empty description shows no hint
    /// but fails in OnClickAdd.
    /// </summary>
    private IEnumerable<string> MinMaxCharactersDescript(string ch)
    {
        if (!string.IsNullOrEmpty(ch) && 100 > ch?.Length)
            yield return @"Минимум 100 символов";
        if (!string.IsNullOrEmpty(ch) && 500 < ch?.Length)
            yield return @"Максимум 500 символов";
    }

    /// <summary>
    /// Fills the aspect list and the full sub-aspect list from the shared data, skipping either
    /// when its data is null. It then sets the selection to the -1 sentinels and the code to empty,
    /// so OnClickAdd reports missing choices until the user picks them.
    /// </summary>
    protected override void OnInitialized()
    {
        Snackbar.Clear();
        Snackbar.Configuration.PositionClass = Defaults.Classes.Position.TopCenter;
        if (database.aspects.data != null)
        {
            foreach (var aspect in database.aspects.data)
            {
                aspectsSelestItems.Add(new FilterBarItemModel(aspect.ID, aspect.Name));
            }
        }

        if (database.subAspects.data != null)
        {
            foreach (var subaspect in database.subAspects.data)
            {
                subAspectsSelestItems.Add(new FilterBarItemModel(subaspect.ID, subaspect.Name));
            }
        }

        taskArticle = "";
        selestBarData.aspectsID = -1;
        selestBarData.aspectName = "";
        selestBarData.subAspectsID = -1;
        selestBarData.subAspectName = "";
    }
}
