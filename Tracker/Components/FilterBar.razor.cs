/*
 * Runs a four-level cascading filter over the shared database tables: aspects, sub-aspects,
 * tactical tasks and nodal tasks. Update fills every level's item list from the full tables.
 * Picking a value at one level resets the selects below it and rebuilds their lists from the
 * matching items, or from all items when the pick is cleared. Each pick records the chosen ID and
 * name into SelestedBarData and then raises SelestedCallback. SelestedBarData is the parent's
 * object, changed in place, and uses -1 and "" to mark a level with no selection.
 */
using Microsoft.AspNetCore.Components;
using MudBlazor;
using Tracker.Database;
using Tracker.ViewModels;

namespace Tracker.Components;

public partial class FilterBar : ComponentBase
{
    [Parameter]
    public List<FilterBarModel> FilterDataList { get; set; } = new();

    /// <summary>
    /// Changed in place by every handler, so the object the parent passed in carries the current
    /// selection; OnInitialized overwrites whatever it held on arrival.
    /// </summary>
    [Parameter]
    public FilterBarModel SelestedBarData { get; set; } = new();

    /// <summary>
    /// Raised at the end of each of the four selection handlers, after SelestedBarData has been
    /// updated.
    /// </summary>
    [Parameter]
    public EventCallback<FilterBarModel> SelestedCallback { get; set; }

    /// <summary>
    /// Shared table source; any table's data may be null, so every loop below checks it first and
    /// leaves that list empty when it is null.
    /// </summary>
    DatabaseService database = DatabaseService.Source;

    /// <summary>
    /// The item lists are cleared and refilled, never replaced, so each select keeps the same list
    /// instance.
    /// </summary>
    private List<FilterBarItemModel> aspectsComboxItems { get; set; } = new();
    private List<FilterBarItemModel> subAspectsComboxItems { get; set; } = new();
    private List<FilterBarItemModel> tacticalComboxItems { get; set; } = new();
    private List<FilterBarItemModel> nodalComboxItems { get; set; } = new();
    /// <summary>
    /// The handlers call ResetAsync on these to clear the levels below the one that changed.
    /// </summary>
    private MudSelect<FilterBarItemModel> mudSelect_Aspects = new();
    private MudSelect<FilterBarItemModel> mudSelect_subAspects = new();
    private MudSelect<FilterBarItemModel> mudSelect_tactical = new();
    private MudSelect<FilterBarItemModel> mudSelect_nodal = new();


    /// <summary>
    /// Lists stay empty until this or a handler runs; clearing first keeps repeated calls from
    /// adding duplicates, and no filtering is applied whatever is currently selected.
    /// </summary>
    public void Update()
    {
        aspectsComboxItems.Clear();
        subAspectsComboxItems.Clear();
        tacticalComboxItems.Clear();
        nodalComboxItems.Clear();

        if (database.aspects.data != null)
            foreach (var item in database.aspects.data)
                aspectsComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

        if (database.subAspects.data != null)
            foreach (var item in database.subAspects.data)
                subAspectsComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

        if (database.tacticalTask.data != null)
            foreach (var item in database.tacticalTask.data)
                tacticalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

        if (database.nodalTask.data != null)
            foreach (var item in database.nodalTask.data)
                nodalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));
    }

    
    /// <summary>
    /// A null argument means the aspect select was cleared; both branches rebuild all three lower
    /// lists.
    /// </summary>
    private void OnClickAspectValue(FilterBarItemModel selected)
    {
        // Resetting the lower selects is needed because their current values may not exist in the
        // narrowed lists; each reset runs that level's handler, which refills the lists below it,
        // so the lists are emptied after the resets.
        mudSelect_subAspects.ResetAsync();
        mudSelect_tactical.ResetAsync();
        mudSelect_nodal.ResetAsync();
        subAspectsComboxItems.Clear();
        tacticalComboxItems.Clear();
        nodalComboxItems.Clear();

        if (selected != null)
        {
            SelestedBarData.aspectsID = selected.ID;
            SelestedBarData.aspectName = selected.Name;

            // Sub-aspect, tactical and nodal items are each matched on their own Aspect field;
            // e.g. picking aspect ID 3 keeps only items whose Aspect is 3 in all three lists.
            if (database.subAspects.data != null)
                foreach (var item in database.subAspects.data)
                    if (item.Aspect == SelestedBarData.aspectsID)
                        subAspectsComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

            if (database.tacticalTask.data != null)
                foreach (var item in database.tacticalTask.data)
                    if (item.Aspect == SelestedBarData.aspectsID)
                        tacticalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

            if (database.nodalTask.data != null)
                foreach (var item in database.nodalTask.data)
                    if(item.Aspect ==SelestedBarData.aspectsID)
                        nodalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));
        }
        else
        {
            // Clearing the aspect unsets every level below it too, since a lower choice could
            // belong to a different aspect.
            SelestedBarData.aspectsID = -1;
            SelestedBarData.subAspectsID = -1;
            SelestedBarData.tacticTargetID = -1;
            SelestedBarData.nodalTaskID = -1;

            SelestedBarData.aspectsID = -1;
            SelestedBarData.subAspectsID = -1;
            SelestedBarData.tacticTargetID = -1;
            SelestedBarData.nodalTaskID = -1;

            SelestedBarData.aspectName = "";
            SelestedBarData.subAspectName = "";
            SelestedBarData.tacticalTargetName = "";
            SelestedBarData.nodalTaskName = "";

            // With no aspect chosen, each lower list offers every item, the same content Update
            // produces.
            if (database.subAspects.data != null)
                foreach (var item in database.subAspects.data)
                    subAspectsComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

            if (database.tacticalTask.data != null)
                foreach (var item in database.tacticalTask.data)
                    tacticalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

            if (database.nodalTask.data != null)
                foreach (var item in database.nodalTask.data)
                    nodalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));
        }

        SelestedCallback.InvokeAsync();
    }

    /// <summary>
    /// Only the tactical and nodal levels are touched; the aspect choice and the aspect list are
    /// kept.
    /// </summary>
    private void OnClickSubAspectValue(FilterBarItemModel selected)
    {
         mudSelect_tactical.ResetAsync();
         mudSelect_nodal.ResetAsync();
        tacticalComboxItems.Clear();
        nodalComboxItems.Clear();

        if (selected != null)
        {
            SelestedBarData.subAspectsID = selected.ID;
            SelestedBarData.subAspectName = selected.Name;
            
            // Filtering here uses SubAspect alone; e.g. sub-aspect ID 7 keeps tactical and nodal
            // items whose SubAspect is 7.
            if (database.tacticalTask.data != null)
                foreach (var item in database.tacticalTask.data)
                    if (item.SubAspect == SelestedBarData.subAspectsID)
                        tacticalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

            if (database.nodalTask.data != null)
                foreach (var item in database.nodalTask.data)
                    if(item.SubAspect == SelestedBarData.subAspectsID)
                        nodalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));
        }
        else
        {
            // Unsets this level and both levels below it; the aspect ID and name stay as they
            // were.
            SelestedBarData.subAspectsID = -1;
            SelestedBarData.tacticTargetID = -1;
            SelestedBarData.nodalTaskID = -1;

            SelestedBarData.subAspectName = "";
            SelestedBarData.tacticalTargetName = "";
            SelestedBarData.nodalTaskName = "";


            // Refilled from the full tables, not restricted to the aspect that may still be
            // selected.
            if (database.tacticalTask.data != null)
                foreach (var item in database.tacticalTask.data)
                    tacticalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));

            if (database.nodalTask.data != null)
                foreach (var item in database.nodalTask.data)
                    nodalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));
        }

        SelestedCallback.InvokeAsync();
    }

    /// <summary>
    /// Only the nodal level lies below, so it is the only select reset and the only list rebuilt.
    /// </summary>
    private void OnClickTacticValue(FilterBarItemModel selected)
    {
        mudSelect_nodal.ResetAsync();
        nodalComboxItems.Clear();

        if (selected != null)
        {
            SelestedBarData.tacticTargetID = selected.ID;
            SelestedBarData.tacticalTargetName = selected.Name;

            // Nodal items are matched on TacticalTask; e.g. tactical ID 5 keeps nodal items whose
            // TacticalTask is 5.
            if (database.nodalTask.data != null)
                foreach (var item in database.nodalTask.data)
                    if(item.TacticalTask == SelestedBarData.tacticTargetID)
                        nodalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));
        }
        else
        {
            // Unsets the tactical and nodal levels; the aspect and sub-aspect choices stay.
            SelestedBarData.tacticTargetID = -1;
            SelestedBarData.nodalTaskID = -1;

            SelestedBarData.tacticalTargetName = "";
            SelestedBarData.nodalTaskName = "";

            
            if (database.nodalTask.data != null)
                foreach (var item in database.nodalTask.data)
                    nodalComboxItems.Add(new FilterBarItemModel(item.ID, item.Name));
        }

        SelestedCallback.InvokeAsync();
    }

    /// <summary>
    /// The last level: nothing lies below it to reset or refill, so this handler only records the
    /// choice and raises the callback.
    /// </summary>
    private void OnClickNodalValue(FilterBarItemModel selected)
    {
        if (selected != null)
        {
            SelestedBarData.nodalTaskID = selected.ID;
            SelestedBarData.nodalTaskName = selected.Name;
        }
        else
        {
            SelestedBarData.nodalTaskID = -1;
            SelestedBarData.nodalTaskID = -1;
            SelestedBarData.nodalTaskName = "";
        }

        SelestedCallback.InvokeAsync();
    }

    /// <summary>
    /// Starts every level unset before the first render, so the handlers and the parent begin from
    /// -1 IDs and empty names.
    /// </summary>
    protected override void OnInitialized()
    {
        SelestedBarData.aspectsID = -1;
        SelestedBarData.subAspectsID = -1;
        SelestedBarData.tacticTargetID = -1;
        SelestedBarData.nodalTaskID = -1;

        SelestedBarData.aspectName = "";
        SelestedBarData.subAspectName = "";
        SelestedBarData.tacticalTargetName = "";
        SelestedBarData.nodalTaskName = "";
    }
}
