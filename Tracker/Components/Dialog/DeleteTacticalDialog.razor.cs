/*
 * Shows a confirmation dialog for deleting one tactical goal, built by hand as a render tree.
 * OnInitialized runs before the first render: it finds the goal with the given ID in the shared
 * tactical-goal cache, counts nodal tasks whose aspect, subaspect and goal ID all match, and
 * disables the delete button when any exist. The delete button needs two clicks. The first only
 * swaps its label for a confirmation prompt. The second calls the API, reloads the cache, shows a
 * snackbar and closes the dialog with an Ok result, while Cancel closes it without one.
 */
using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Rendering;
using Microsoft.AspNetCore.Components.Web;
using MudBlazor;
using Tracker.Database;
using Tracker.Utils;

namespace Tracker.Components.Dialog
{
    /// <summary>
    /// Confirmation dialog for deleting a tactical goal; deletion is offered only when no nodal
    /// task references the goal by aspect, subaspect and ID.
    /// </summary>
    public class DeleteTacticalDialog : ComponentBase
    {
        /// <summary>
        /// Shared singleton, so this cache is the same one other components load and refresh.
        /// </summary>
        DatabaseService database = DatabaseService.Source;
        [Inject] private ISnackbar Snackbar { get; set; }

        [CascadingParameter] private MudDialogInstance MudDialog { get; set; } = new MudDialogInstance();
        [Parameter] public string Name { get; set; } = "";      //TacticName
        [Parameter] public int Code { get; set; }   //Code
        [Parameter] public int ID { get; set; }     //UID
        /// <summary>
        /// Filled once in OnInitialized; BuildRenderTree reads it to pick the message, and zero
        /// means no nodal task blocks deletion.
        /// </summary>
        int countNodaltask = 0;                    //Check for nodalTask to delete tacticaltask;
        /// <summary>
        /// Doubles as the confirmation state: Delete compares it with the prompt text to tell
        /// whether this click is the second one.
        /// </summary>
        string deleteButtonText = "Удалить";
        /// <summary>
        /// Set to true by OnInitialized as soon as one matching nodal task is found; nothing resets
        /// it afterward.
        /// </summary>
        bool isDeleteButtonDisable = false;
        /// <summary>
        /// True only while the API delete and reload are awaited; while set, the button shows a
        /// spinner beside its label.
        /// </summary>
        bool _deleteProcessing = false;

        /// <summary>
        /// Sequence numbers are tied to source positions so the renderer can diff successive
        /// renders; keep them literal constants when editing.
        /// </summary>
        protected override void BuildRenderTree(RenderTreeBuilder builder)
        {
            builder.OpenComponent<MudDialog>(0);
            builder.AddAttribute(1, "TitleContent", (RenderFragment)(title =>
            {
                title.OpenComponent<MudText>(2);
                title.AddAttribute(3, "Typo", Typo.h6);
                title.AddAttribute(4, "ChildContent", (RenderFragment)(text => text.AddMarkupContent(5, "УДАЛИТЬ ЦЕЛЬ ИЗ БД?")));
                title.CloseComponent();
            }));
            builder.AddAttribute(6, "DialogContent", (RenderFragment)(content =>
            {
                content.OpenComponent<MudText>(7);
                content.AddAttribute(8, "Color", Color.Info);
                content.AddAttribute(9, "ChildContent", (RenderFragment)(text =>
                {
                    text.AddMarkupContent(10, "ТЦ: ");
                    text.AddContent(11, Name);
                }));
                content.CloseComponent();
                content.AddMarkupContent(12, "<br>");
                // At zero the neutral message shows; otherwise the error-coloured count shows, and
                // the delete button is already disabled.
                if (countNodaltask == 0)
                {
                    content.OpenComponent<MudText>(13);
                    content.AddAttribute(14, "ChildContent", (RenderFragment)(text => text.AddMarkupContent(15, "Узловых задач в данной ТЦ не найдено")));
                    content.CloseComponent();
                }
                else
                {
                    content.OpenComponent<MudText>(16);
                    content.AddAttribute(17, "Color", Color.Error);
                    content.AddAttribute(18, "ChildContent", (RenderFragment)(text =>
                    {
                        text.AddMarkupContent(19, "Найдено узловых задач: ");
                        text.OpenElement(20, "strong");
                        text.AddContent(21, countNodaltask);
                        text.CloseElement();
                        text.AddMarkupContent(22, ", удаление невозможно");
                    }));
                    content.CloseComponent();
                }
            }));
            builder.AddAttribute(23, "DialogActions", (RenderFragment)(actions =>
            {
                actions.OpenComponent<MudButton>(24);
                actions.AddAttribute(25, "OnClick", EventCallback.Factory.Create<MouseEventArgs>(this, Cancel));
                actions.AddAttribute(26, "ChildContent", (RenderFragment)(text => text.AddMarkupContent(27, "Отменить")));
                actions.CloseComponent();
                actions.OpenComponent<MudButton>(29);
                // Bound to the flag from OnInitialized, so a goal with referencing nodal tasks
                // cannot reach Delete through this button.
                actions.AddAttribute(30, "Disabled", isDeleteButtonDisable);
                actions.AddAttribute(31, "Color", Color.Error);
                actions.AddAttribute(32, "OnClick", EventCallback.Factory.Create<MouseEventArgs>(this, Delete));
                actions.AddAttribute(33, "ChildContent", (RenderFragment)(text =>
                {
                    if (_deleteProcessing)
                    {
                        text.OpenComponent<MudProgressCircular>(34);
                        text.AddAttribute(35, "Class", "ms-n1");
                        text.AddAttribute(36, "Size", Size.Small);
                        text.AddAttribute(37, "Indeterminate", true);
                        text.AddAttribute(38, "Style", $"color:{Colors.Gray.Darken4};");
                        text.CloseComponent();
                        text.OpenComponent<MudText>(40);
                        text.AddAttribute(41, "Class", "ms-2");
                        text.AddAttribute(42, "ChildContent", (RenderFragment)(label => label.AddContent(43, deleteButtonText)));
                        text.CloseComponent();
                    }
                    else
                    {
                        text.AddContent(44, deleteButtonText);
                    }
                }));
                actions.CloseComponent();
            }));
            builder.CloseComponent();
        }

        public async Task Delete()
        {
            // Second click: the label already holds the prompt set below on the first click, so
            // the goal is deleted only now.
            if (deleteButtonText.Equals("Востановить ТЦ будет невозможно, удалить?"))
            {
                _deleteProcessing = true;
                // Exceptions from these awaits are not caught here, so if a call fails the spinner
                // flag stays set and the dialog stays open.
                await database.tacticalTask.DeleteAsync(ID);
                await database.tacticalTask.GetAsync();
                _deleteProcessing = false;

                Snackbar.Clear();
                // Clear removes snackbars already shown, so only the deletion notice appears at
                // the new top-centre position.
                Snackbar.Configuration.PositionClass = "mud-snackbar-location-top-center";
                Snackbar.Add("Тактичекая цель удалена", Severity.Info);
                // The Ok(true) result tells the opener that a deletion happened, unlike the Cancel
                // result.
                MudDialog.Close(DialogResult.Ok(true));
            }
            // Runs on every click: on the first it arms the confirmation, and after a deletion it
            // only sets a label in a dialog already closed.
            deleteButtonText = "Востановить ТЦ будет невозможно, удалить?";
        }
        void Cancel() => MudDialog.Cancel();
        /// <summary>
        /// Looks up the goal's aspect and subaspect by ID, then counts nodal tasks pointing at
        /// them and at the goal's ID.
        /// </summary>
        protected override void OnInitialized()
        {
            // These stay 0 if no cached goal has the given ID; then only nodal tasks whose aspect,
            // subaspect and goal ID are all 0 get counted.
            int _aspectID = 0, _subaspectID = 0, _tacticalID = 0;

            if (database.tacticalTask.data != null)
            {
                // There is no break, so if several cached goals shared the ID, the last one's
                // aspect and subaspect would be used.
                foreach (var itm in database.tacticalTask.data)
                {
                    if (itm.ID == ID)
                    {
                        _aspectID = itm.Aspect;
                        _subaspectID = itm.SubAspect;
                        _tacticalID = itm.ID;
                    }
                }
            }

            // The list can be null after a load because the service stores whatever
            // GetFromJsonAsync returns; a null list counts nothing.
            if (database.nodalTask.data != null)
            {
                foreach (var itm in database.nodalTask.data)
                {
                    // Nodal tasks reference a goal by its ID (AddNodalDialog stores it in
                    // TacticalTask).
                    if (itm.Aspect == _aspectID && itm.SubAspect == _subaspectID && itm.TacticalTask == _tacticalID)
                    {
                        // Example: goal 7 with aspect 2 and subaspect 5, and nodal tasks (2,5,7)
                        // and (2,5,8): only the first matches, so the count is 1 and the button is
                        // disabled.
                        countNodaltask++;
                        isDeleteButtonDisable = true;
                    }
                }
            }
        }
    }
}
