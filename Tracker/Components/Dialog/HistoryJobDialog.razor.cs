/*
 * Shows a read-only dialog with the progress history of one job: a title, a description line and a
 * dense data grid of entries. OnInitialized runs before the first render. It fills
 * JobProgressHistory by scanning the shared comment cache for the given JobID and joining each
 * comment to the employee with the matching ID in the shared employee cache. Each row carries that
 * employee's colour, which every column's cell style uses as its background. The dialog has no
 * action buttons.
 */
using System.Linq.Expressions;
using MudBlazor;
using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Rendering;
using Tracker.Database;
using Tracker.ViewModels;
using Tracker.Database.Models;

namespace Tracker.Components.Dialog
{
    public class HistoryJobDialog : ComponentBase
    {
        DatabaseService database = DatabaseService.Source;
        [CascadingParameter] MudDialogInstance Dialog { get; set; } = new MudDialogInstance();
        [Parameter] public string DialogTitle { get; set; } = "";
        [Parameter] public string DialogDescript { get; set; } = "";
        [Parameter] public int JobID { get; set; }
        /// <summary>
        /// Filled only in OnInitialized and never cleared, in the order the comments appear in the
        /// cache; the grid reads it directly as its Items.
        /// </summary>
        public List<JobCommentsModel> JobProgressHistory { get; set; } = new();
        void Cancel() => this.Dialog.Cancel();
        /// <summary>
        /// Puts '#' before the employee's colour, so Color is expected as bare hex digits; e.g. a
        /// colour of 1e88e5 gives background-color:#1e88e5 with white text.
        /// </summary>
        Func<JobCommentsModel, string> _cellStyleFunc => x => $"background-color:#{x.Color}; font-weight:medium; color:#ffffff;";

        protected override void BuildRenderTree(RenderTreeBuilder builder)
        {
            builder.OpenComponent<MudDialog>(0);
            builder.AddAttribute(1, "TitleContent", (RenderFragment)(title =>
            {
                title.OpenComponent<MudText>(2);
                title.AddAttribute(3, "Typo", Typo.h6);
                title.AddAttribute(4, "ChildContent", (RenderFragment)(text => text.AddContent(5, DialogTitle)));
                title.CloseComponent();
            }));
            builder.AddAttribute(6, "DialogContent", (RenderFragment)(content =>
            {
                content.OpenComponent<MudText>(7);
                content.AddAttribute(8, "Color", Color.Info);
                content.AddAttribute(9, "ChildContent", (RenderFragment)(text => text.AddContent(10, DialogDescript)));
                content.CloseComponent();
                content.AddMarkupContent(11, "<br>");
                // The grid's type argument must match the element type of Items and of each
                // column's model type.
                content.OpenComponent<MudDataGrid<JobCommentsModel>>(12);
                content.AddAttribute(13, "Items", (IEnumerable<JobCommentsModel>)JobProgressHistory);
                content.AddAttribute(14, "Dense", true);
                content.AddAttribute(15, "Hover", true);
                content.AddAttribute(16, "Bordered", false);
                content.AddAttribute(17, "Striped", false);
                content.AddAttribute(18, "Columns", (RenderFragment)(columns =>
                {
                    columns.OpenComponent<PropertyColumn<JobCommentsModel, string>>(19);
                    columns.AddAttribute(20, "Property", (Expression<Func<JobCommentsModel, string>>)(x => x.EmployeeProgress));
                    columns.AddAttribute(21, "Title", "Прогресс");
                    columns.AddAttribute(22, "CellStyleFunc", _cellStyleFunc);
                    columns.CloseComponent();

                    columns.OpenComponent<PropertyColumn<JobCommentsModel, string>>(24);
                    columns.AddAttribute(25, "Property", (Expression<Func<JobCommentsModel, string>>)(x => x.Comment));
                    columns.AddAttribute(26, "Title", "Комментарий");
                    columns.AddAttribute(27, "CellStyleFunc", _cellStyleFunc);
                    columns.CloseComponent();

                    columns.OpenComponent<PropertyColumn<JobCommentsModel, string>>(29);
                    columns.AddAttribute(30, "Property", (Expression<Func<JobCommentsModel, string>>)(x => x.EmployeeName));
                    columns.AddAttribute(31, "Title", "Работник");
                    columns.AddAttribute(32, "CellStyleFunc", _cellStyleFunc);
                    columns.CloseComponent();

                    // AddDate is a DateTime, so this column's value type argument differs from the
                    // three string columns above.
                    columns.OpenComponent<PropertyColumn<JobCommentsModel, DateTime>>(34);
                    columns.AddAttribute(35, "Property", (Expression<Func<JobCommentsModel, DateTime>>)(x => x.AddDate));
                    columns.AddAttribute(36, "Title", "Дата выполнения");
                    columns.AddAttribute(37, "CellStyleFunc", _cellStyleFunc);
                    columns.CloseComponent();
                }));
                content.CloseComponent();
            }));
            // An empty fragment renders no action buttons.
            builder.AddAttribute(38, "DialogActions", (RenderFragment)(actions => { }));
            builder.CloseComponent();
        }

        protected override void OnInitialized()
        {
            // A null comment cache skips the whole scan and leaves the grid empty.
            if (database.jobComments.data != null)
            {
                foreach (var item in database.jobComments.data)
                {
                    if(item.JobTaskID == JobID)
                    {
                        if (database.employees.data != null)
                        {
                            // Nested scan per comment: a comment whose EmployeeID matches no
                            // employee adds no row, and employees sharing an ID would each add one
                            // row.
                            foreach (var emp in database.employees.data)
                            {
                                if(emp.ID == item.EmployeeID)
                                {
                                    string progress = "";
                                    // ProgressType 0 marks a percentage and any other value gets
                                    // the units suffix; e.g. progress 40 shows as "40 %" with type
                                    // 0 and as "40 Ед." with type 1.
                                    if(item.ProgressType == 0)
                                    {
                                        progress = item.EmployeeProgress.ToString() + " %";
                                    } else
                                    {
                                        progress = item.EmployeeProgress.ToString()+ " Ед.";
                                    }
                                    // Argument order follows the constructor, with progress before
                                    // the short name, which fills EmployeeName; title and link are
                                    // stored but no column shows them.
                                    JobProgressHistory.Add(new JobCommentsModel(emp.Color, item.Comment, item.AddDate, progress, emp.ShortName, emp.JobTitle, emp.TelegramLink));
                                }                                
                            }
                        }
                    }

                }
            }
        }
    }
}
