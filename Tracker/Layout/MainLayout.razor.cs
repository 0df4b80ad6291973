/*
 * Renders the application's shell in code rather than markup: first MudBlazor's theme, dialog,
 * snackbar and popover providers, then a MudLayout with a dense app bar and a main content area
 * that holds the routed page's Body. Nested RenderFragment lambdas supply each component's
 * ChildContent, each lambda with its own builder, so every Open must be matched by a Close on that
 * same builder.
 */
using Microsoft.AspNetCore.Components;
using Microsoft.AspNetCore.Components.Rendering;
using MudBlazor;

namespace Tracker.Layout
{
    public class MainLayout : LayoutComponentBase
    {
        /// <summary>
        /// Sequence numbers are literals tied to their call sites so the renderer can match frames
        /// across renders, and they must not be computed at run time.
        /// </summary>
        protected override void BuildRenderTree(RenderTreeBuilder builder)
        {
            // Theme, dialog, snackbar and popover providers must be rendered once in the frame so MudBlazor
            // components in any page can use them.
            builder.OpenComponent<MudThemeProvider>(0);
            builder.CloseComponent();
            builder.OpenComponent<MudDialogProvider>(1);
            builder.CloseComponent();
            builder.OpenComponent<MudSnackbarProvider>(2);
            builder.CloseComponent();
            builder.OpenComponent<MudPopoverProvider>(31);
            builder.CloseComponent();

            builder.OpenComponent<MudLayout>(3);
            builder.AddAttribute(4, "ChildContent", (RenderFragment)(layout =>
            {
                layout.OpenComponent<MudAppBar>(5);
                // The colours come from ProjectConfig and are interpolated into the inline style
                // on every render.
                layout.AddComponentParameter(6, "Style", $" color:{ProjectConfig.AppBarColor}; foreground:{ProjectConfig.AppBarColor}; background:{ProjectConfig.AppBarBackground};");
                layout.AddComponentParameter(7, "Fixed", false);
                layout.AddComponentParameter(8, "Dense", true);
                layout.AddComponentParameter(9, "Elevation", 0);
                layout.AddAttribute(10, "ChildContent", (RenderFragment)(appBar =>
                {
                    appBar.OpenComponent<MudLink>(11);
                    appBar.AddComponentParameter(12, "Href", "/");
                    appBar.AddComponentParameter(13, "Style", "font-size: 18px; font-weight: bold");
                    appBar.AddComponentParameter(14, "Color", Color.Dark);
                    appBar.AddComponentParameter(15, "Underline", Underline.None);
                    // The brand text is the link's only child, so clicking it returns to the root
                    // route.
                    appBar.AddAttribute(16, "ChildContent", (RenderFragment)(link =>
                    {
                        link.AddContent(17, "TALVOTOR");
                    }));
                    appBar.CloseComponent();

                    // MudSpacer takes up the free width, which pushes the logout button to the
                    // right edge.
                    appBar.OpenComponent<MudSpacer>(18);
                    appBar.CloseComponent();

                    appBar.OpenComponent<MudTooltip>(19);
                    appBar.AddComponentParameter(20, "Text", "Выход");
                    appBar.AddAttribute(21, "ChildContent", (RenderFragment)(tooltip =>
                    {
                        tooltip.OpenComponent<MudIconButton>(22);
                        tooltip.AddComponentParameter(23, "Icon", Icons.Material.Filled.Logout);
                        tooltip.AddComponentParameter(24, "Color", Color.Dark);
                        // Href turns the icon button into a plain link to the root route, and no
                        // click handler is attached.
                        tooltip.AddComponentParameter(25, "Href", "/");
                        tooltip.AddComponentParameter(26, "Edge", Edge.End);
                        tooltip.CloseComponent();
                    }));
                    appBar.CloseComponent();
                }));
                layout.CloseComponent();

                layout.OpenComponent<MudMainContent>(27);
                layout.AddComponentParameter(28, "Style", "padding-top: 0.3em;");
                layout.AddAttribute(29, "ChildContent", (RenderFragment)(content =>
                {
                    // Body is the content of the page the router selected, so every page appears
                    // inside this frame.
                    content.AddContent(30, Body);
                }));
                layout.CloseComponent();
            }));
            builder.CloseComponent();
        }
    }
}
