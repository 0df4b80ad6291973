using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Rendering;
using Microsoft.AspNetCore.Components.Web;
using MudBlazor;

namespace Tracker.Components
{
    public class FilterTag : ComponentBase
    {
        private bool filter = true;
        /// <summary>
        /// Holds the chip passed to the parent.
        /// </summary>
        private MudChip selected = new MudChip();

        [Parameter]
        public EventCallback<MudChip> TagFilterCallback { get; set; }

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
            builder.OpenComponent<MudChipSet>(3);
            builder.AddAttribute(4, "Filter", filter);
            builder.AddAttribute(5, "Mandatory", false);
            builder.AddAttribute(6, "MultiSelection", false);
            // The click handler sends whatever chip is stored in selected when the click event
            // reaches this wrapper, so the parent gets the chip last reported through
            // SelectedChipChanged.
            builder.AddAttribute(7, "onclick",
                EventCallback.Factory.Create<MouseEventArgs>(this, () => TagFilterCallback.InvokeAsync(selected)));
            builder.AddAttribute(8, "SelectedChip", selected);
            // Keeps selected in step with the chip set so the next click reports the current chip.
            builder.AddAttribute(9, "SelectedChipChanged",
                EventCallback.Factory.Create<MudChip>(this, (MudChip value) => { selected = value; }));
            builder.AddAttribute(10, "ChildContent", (RenderFragment)(chips =>
            {
                chips.OpenComponent<MudChip>(11);
                // Tag values 0, 1 and 2 are what the parent reads to tell the categories apart;
                // keep them stable if chips are reordered.
                chips.AddAttribute(12, "Tag", (object)0);
                chips.AddAttribute(13, "Variant", Variant.Text);
                chips.AddAttribute(14, "SelectedColor", Color.Primary);
                chips.AddAttribute(15, "ChildContent", (RenderFragment)(text => text.AddMarkupContent(16, "Тактические цели")));
                chips.CloseComponent();
                chips.AddMarkupContent(17, "\r\n        ");
                chips.OpenComponent<MudChip>(18);
                chips.AddAttribute(19, "Tag", (object)1);
                chips.AddAttribute(20, "Variant", Variant.Text);
                chips.AddAttribute(21, "SelectedColor", Color.Primary);
                chips.AddAttribute(22, "ChildContent", (RenderFragment)(text => text.AddMarkupContent(23, "Узловые задачи")));
                chips.CloseComponent();
                chips.AddMarkupContent(24, "\r\n        ");
                chips.OpenComponent<MudChip>(25);
                chips.AddAttribute(26, "Tag", (object)2);
                chips.AddAttribute(27, "Variant", Variant.Text);
                chips.AddAttribute(28, "SelectedColor", Color.Primary);
                // Default marks the work-tasks chip (Tag 2) as the preselected one.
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
