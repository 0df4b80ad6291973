using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Rendering;
using Microsoft.AspNetCore.Components.Web;
using MudBlazor;

namespace Tracker.Components
{
    public class FilterTag : ComponentBase
    {
        private bool checkMark = true;
        /// <summary>
        /// Holds the value of the selected chip passed to the parent.
        /// </summary>
        private string? selected;

        [Parameter]
        public EventCallback<string?> TagFilterCallback { get; set; }

        protected override void OnInitialized()
        {

        }

        protected override void BuildRenderTree(RenderTreeBuilder builder)
        {
            // Sequence numbers are fixed per source position so the renderer can diff
            // consistently; new calls need new unique numbers, not reused ones.
            builder.OpenElement(0, "div");
            builder.AddAttribute(1, "class", "d-flex flex-column align-left");
            builder.AddMarkupContent(2, "<br>\r\n    ");
            builder.OpenComponent<MudChipSet<string>>(3);
            builder.AddAttribute(4, "CheckMark", checkMark);
            builder.AddAttribute(5, "SelectionMode", SelectionMode.ToggleSelection);
            // The click handler sends whatever value is stored in selected when the click event
            // reaches this wrapper, so the parent gets the value last reported through
            // SelectedValueChanged.
            builder.AddAttribute(7, "onclick",
                EventCallback.Factory.Create<MouseEventArgs>(this, () => TagFilterCallback.InvokeAsync(selected)));
            builder.AddAttribute(8, "SelectedValue", selected);
            // Keeps selected in step with the chip set so the next click reports the current chip.
            builder.AddAttribute(9, "SelectedValueChanged",
                EventCallback.Factory.Create<string>(this, (string value) => { selected = value; }));
            builder.AddAttribute(10, "ChildContent", (RenderFragment)(chips =>
            {
                chips.OpenComponent<MudChip<string>>(11);
                // Values "0", "1" and "2" are what the parent reads to tell the categories apart;
                // keep them stable if chips are reordered.
                chips.AddAttribute(12, "Value", "0");
                chips.AddAttribute(13, "Variant", Variant.Text);
                chips.AddAttribute(14, "SelectedColor", Color.Primary);
                chips.AddAttribute(15, "ChildContent", (RenderFragment)(text => text.AddMarkupContent(16, "Тактические цели")));
                chips.CloseComponent();
                chips.AddMarkupContent(17, "\r\n        ");
                chips.OpenComponent<MudChip<string>>(18);
                chips.AddAttribute(19, "Value", "1");
                chips.AddAttribute(20, "Variant", Variant.Text);
                chips.AddAttribute(21, "SelectedColor", Color.Primary);
                chips.AddAttribute(22, "ChildContent", (RenderFragment)(text => text.AddMarkupContent(23, "Узловые задачи")));
                chips.CloseComponent();
                chips.AddMarkupContent(24, "\r\n        ");
                chips.OpenComponent<MudChip<string>>(25);
                chips.AddAttribute(26, "Value", "2");
                chips.AddAttribute(27, "Variant", Variant.Text);
                chips.AddAttribute(28, "SelectedColor", Color.Primary);
                // Default marks the work-tasks chip (Value "2") as the preselected one.
                chips.AddAttribute(29, "Default", (bool?)true);
                chips.AddAttribute(30, "ChildContent", (RenderFragment)(text => text.AddMarkupContent(31, "Рабочие задачи")));
                chips.CloseComponent();
            }));
            builder.CloseComponent();
            builder.AddMarkupContent(32, "\r\n    <br>");
            builder.CloseElement();
        }
    }
}
