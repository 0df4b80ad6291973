/*
 * Tests the board's job table, its level chips, the filter bar, reloading and the three add
 * dialogs against the loopback API that Board starts. Each test first builds its records over HTTP
 * with Tree, Job and Add. It then renders either the whole board or one dialog tab, drives it
 * through the Board helpers, and checks the markup, the snackbar messages or the records read back
 * from the API. Because Board empties every collection before each test, the IDs, articles and
 * counts asserted here depend only on what the test itself adds.
 */
using Bunit;
using Microsoft.AspNetCore.Components.Web;
using MudBlazor;
using Tracker.Components;
using Tracker.Components.Dialog;
using Tracker.Database;
using Tracker.Database.Models;
using Tracker.Layout;
using Tracker.ViewModels;

namespace TaskBoardTests;

[TestClass]
public class BoardJobs : Board
{
    /// <summary>
    /// Names built here pass the dialogs' name-length check, while the short "Коротко" in
    /// AddTacticalGoal fails it.
    /// </summary>
    static string Name(int n) => "Название задачи номер " + n;
    /// <summary>
    /// A 120-character description that the add dialogs accept, since no description error appears
    /// once the name is fixed.
    /// </summary>
    static readonly string Descript = new string('о', 120);

    [TestMethod]
    public async Task BoardListsJobTasksWithProgress()
    {
        var t = await Tree();
        // Progress 3 of a maximum of 8, with progress type 1, so the row shows 3 / 8 = 0.375,
        // rendered as 37.5%.
        await Job(t, "Первая работа", 3, 8, 1);
        var cut = RenderBoard("Первая работа");
        StringAssert.Contains(cut.Markup, "37.5%");
    }

    [TestMethod] // Also the nodal progress average
    public async Task ChipsSwitchLevels()
    {
        var t = await Tree();
        await Job(t, "Работа половина", 50);
        // Progress 4 of 4 with type 1 and code 1; the code gives this job its own article, 110001
        // beside 110000.
        await Job(t, "Работа целиком", 4, 4, 1, 1);
        var cut = RenderBoard("Работа половина");
        await Chip(cut, "Узловые задачи");
        // The nodal row averages its two jobs, 50 of 100 = 50% and 4 of 4 = 100%, so (50 + 100) /
        // 2 = 75%; the wait is needed because the table redraws after the chip's click.
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "75%"));
        // The nodal level lists the nodal task and none of the job rows.
        Assert.IsTrue(cut.Markup.Contains("Узел продаж") && !cut.Markup.Contains("Работа половина"));
        await Chip(cut, "Тактические цели");
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Цель продаж"));
        Assert.IsFalse(cut.Markup.Contains("Узел продаж"));
    }

    [TestMethod]
    public async Task FilterBarNarrowsTheLevel()
    {
        var t = await Tree();
        await Job(t, "Работа в продажах", 10);
        // A second aspect with two sub-aspects; only the workshop gets a goal and a nodal task, so
        // the store has nothing under it.
        var other = await Add("Aspects", new { Name = "Проекты" });
        var workshop = await Add("SubAspects", new { Aspect = other, Name = "Цех сборки", Article = "21" });
        var store = await Add("SubAspects", new { Aspect = other, Name = "Склад", Article = "22" });
        var goal = await Add("TacticalTask", new { Aspect = other, SubAspect = workshop, Code = 0, Article = "210", Name = "Цель цеха", StopDate = Deadline });
        await Add("NodalTask", new { Aspect = other, SubAspect = workshop, TacticalTask = goal, Code = 0, Article = "2100", Name = "Узел цеха", StopDate = Deadline });
        // This job has only an aspect and no sub-aspect, goal or nodal task, so only the aspect
        // filter can hide it.
        await Add("JobTask", new { Aspect = other, Name = "Работа в проектах", ProgressMax = 100 });
        var cut = RenderBoard("Работа в проектах");
        // Choosing the first aspect hides the other aspect's job and keeps its own.
        await Pick(cut, "АСПЕКТЫ", t.aspect, "Продажи");
        cut.WaitForAssertion(() => Assert.IsFalse(cut.Markup.Contains("Работа в проектах")));
        StringAssert.Contains(cut.Markup, "Работа в продажах");

        // A higher choice changes below chosen levels: each lower list offers the items under it, once.
        await Pick(cut, "ПОДАСПЕКТЫ", t.sub, "Продажи B2B");
        await Pick(cut, "ТАКТИЧЕСКИЕ ЦЕЛИ", t.goal, "Цель продаж");
        await Pick(cut, "УЗЛОВЫЕ ЗАДАЧИ", t.nodal, "Узел продаж");
        // All four levels are set for the first aspect before the aspect changes, so each lower
        // list must now drop the old items.
        await Pick(cut, "АСПЕКТЫ", other, "Проекты");
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Работа в проектах"));
        Assert.IsFalse(cut.Markup.Contains("Работа в продажах"));
        // AreEqual checks order too: both of the new aspect's sub-aspects, each once, in the order
        // they were added.
        CollectionAssert.AreEqual(new[] { "Цех сборки", "Склад" }, Offered(cut, "ПОДАСПЕКТЫ"));
        CollectionAssert.AreEqual(new[] { "Цель цеха" }, Offered(cut, "ТАКТИЧЕСКИЕ ЦЕЛИ"));
        CollectionAssert.AreEqual(new[] { "Узел цеха" }, Offered(cut, "УЗЛОВЫЕ ЗАДАЧИ"));
        await Pick(cut, "ПОДАСПЕКТЫ", workshop, "Цех сборки");
        await Pick(cut, "ТАКТИЧЕСКИЕ ЦЕЛИ", goal, "Цель цеха");
        // Switching to the store, which has no goals, empties both lower lists, so 0 + 0 = 0.
        await Pick(cut, "ПОДАСПЕКТЫ", store, "Склад");
        Assert.AreEqual(0, Offered(cut, "ТАКТИЧЕСКИЕ ЦЕЛИ").Length + Offered(cut, "УЗЛОВЫЕ ЗАДАЧИ").Length);
    }

    /// <summary>
    /// Reads the Name of each MudSelectItem found under the select with this label, in render
    /// order.
    /// </summary>
    static string[] Offered(IRenderedComponent<MainLayout> cut, string label) =>
        cut.FindComponents<MudSelect<FilterBarItemModel>>().First(f => f.Instance.Label == label)
            .FindComponents<MudSelectItem<FilterBarItemModel>>().Select(i => i.Instance.Value!.Name).ToArray();

    [TestMethod]
    public async Task RefreshReloads()
    {
        var t = await Tree();
        await Job(t, "Старая работа", 0);
        var cut = RenderBoard("Старая работа");
        // Added over HTTP after the first render, so the board cannot show it until it reads the
        // data again.
        await Job(t, "Новая работа", 0, code: 1);
        Assert.IsFalse(cut.Markup.Contains("Новая работа"));
        // Only this button's reload brings in the job added above.
        await Click(cut, "Обновить таблицу");
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Новая работа"));
    }

    [TestMethod] // The board reloads when an add dialog closes
    public async Task BoardReloadsAfterAddDialog()
    {
        var t = await Tree();
        await Job(t, "Первая работа", 0);
        var cut = RenderBoard("Первая работа");
        // Not awaited: like RowAction, the click's handler completes only when the dialog closes,
        // so awaiting it here would stall before the close on the line below.
        _ = Click(cut, "Добавить цель/задачу");
        cut.WaitForElement(".mud-dialog");
        // Added while the dialog is open, so it can only reach the table through the reload after
        // closing.
        await Job(t, "Добавленная работа", 0, code: 1);
        await cut.InvokeAsync(() => cut.Find(".mud-dialog .mud-button-close").ClickAsync(new()));
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Добавленная работа"));
    }

    [TestMethod] // Also the goal code: the first free digit of the sub-aspect
    public async Task AddTacticalGoal()
    {
        var t = await Tree();
        // A second sub-aspect, article 12, filled with goals for every code 0 to 9 (articles 120
        // to 129), so it has no free digit.
        var full = await Add("SubAspects", new { Aspect = t.aspect, Name = "Продажи B2C", Article = "12" });
        for (var code = 0; code < 10; code++)
            await Add("TacticalTask", new { Aspect = t.aspect, SubAspect = full, Code = code, Article = "12" + code, Name = "Цель B2C", StopDate = Deadline });
        // RenderPart reads all data again first, so the dialog sees the goals just added.
        var cut = await RenderPart<AddTacticalDialog>();
        await Click(cut, "Добавить");
        // With nothing chosen, the message checked is the one for the missing aspect.
        CollectionAssert.Contains(Messages().ToList(), "Не выбран АСПЕКТ!");
        await Pick(cut, "АСПЕКТЫ", t.aspect, "Продажи");
        await Pick(cut, "ПОДАСПЕКТЫ", t.sub, "Продажи B2B");
        // The date is set through the picker's DateChanged callback rather than its calendar.
        await cut.InvokeAsync(() => cut.FindComponent<MudDatePicker>().Instance.DateChanged.InvokeAsync(Deadline));
        await Type(cut, "Название", "Коротко");
        await Type(cut, "Описание", Descript);
        await Click(cut, "Добавить");
        CollectionAssert.Contains(Messages().ToList(), "Исправьте длину названия");
        // The article is already shown as 1'1'1: sub-aspect 11 plus code 1, because Tree's goal
        // holds code 0.
        StringAssert.Contains(cut.Markup, "1'1'1");
        await Type(cut, "Название", Name(5));
        await Click(cut, "Добавить");
        var goal = (await List<TacticalTask>("TacticalTask")).Single(x => x.Name == Name(5));
        Assert.AreEqual("111", goal.Article);
        // The stored goal keeps the article shown in the form, 111, with code 1.
        Assert.AreEqual(1, goal.Code);
        // a sub-aspect whose ten codes are used gets no article from the one chosen before
        await Pick(cut, "ПОДАСПЕКТЫ", full, "Продажи B2C");
        // Choosing the full sub-aspect reports the ten-goal limit.
        CollectionAssert.Contains(Messages().ToList(), "Достигнуто максимальное количество ТЦ в данном подаспекте! Удалите или измените существующие цели");
        await Click(cut, "Добавить");
        // The add then fails on the article's length.
        CollectionAssert.Contains(Messages().ToList(), "Неправильная длина номера цели! Должно быть 3 символа");
        // No eleventh goal was stored in the full sub-aspect.
        Assert.AreEqual(10, (await List<TacticalTask>("TacticalTask")).Count(x => x.SubAspect == full));
    }

    [TestMethod] // Also the nodal code: goal code plus the first free digit
    public async Task AddNodalTask()
    {
        var t = await Tree();
        var cut = await RenderPart<AddNodalDialog>();
        await Click(cut, "Добавить");
        CollectionAssert.Contains(Messages().ToList(), "Не выбран АСПЕКТ!");
        await Pick(cut, "АСПЕКТЫ", t.aspect, "Продажи");
        await Pick(cut, "ПОДАСПЕКТЫ", t.sub, "Продажи B2B");
        await Pick(cut, "ПРИОРИТЕТ", 3, "3");
        // In this dialog the goal select is labelled "Тактическая цель" rather than in capitals.
        await Pick(cut, "Тактическая цель", t.goal, "Цель продаж");
        await cut.InvokeAsync(() => cut.FindComponent<MudDatePicker>().Instance.DateChanged.InvokeAsync(Deadline));
        await Type(cut, "Название", Name(6));
        await Type(cut, "Описание", Descript);
        await Click(cut, "Добавить");
        var nodal = (await List<NodalTask>("NodalTask")).Single(x => x.Name == Name(6));
        // Goal article 110 plus digit 1, the first free one, because Tree's nodal task holds code
        // 0 as 1100.
        Assert.AreEqual("1101", nodal.Article);
        Assert.AreEqual(t.goal, nodal.TacticalTask);
    }

    [TestMethod] // Also the job code: nodal code plus a two-digit serial
    public async Task AddJobTask()
    {
        var t = await Tree();
        // This job holds code 0 as article 110000, so the dialog's next serial is 01.
        await Job(t, "Работа ноль", 0);
        var cut = await RenderPart<AddJobDialog>();
        await Pick(cut, "УЗЛОВЫЕ ЗАДАЧИ", t.nodal, "Узел продаж");
        await Click(cut, "Добавить");
        // With a nodal task chosen but no priority, the message checked is the one for the
        // priority.
        CollectionAssert.Contains(Messages().ToList(), "Выберите приоритет!");
        await Pick(cut, "ПРИОРИТЕТ", 2, "2");
        // The percentage progress type, with value 0.
        await Pick(cut, "ПРОГРЕСС", 0, "Процентный");
        await cut.InvokeAsync(() => cut.FindComponent<MudDatePicker>().Instance.DateChanged.InvokeAsync(Deadline));
        await Type(cut, "Название", Name(7));
        await Type(cut, "Описание", Descript);
        await Click(cut, "Добавить");
        var job = (await List<JobTask>("JobTask")).Single(x => x.Name == Name(7));
        // Nodal article 1100 plus serial 01.
        Assert.AreEqual("110001", job.Article);
        Assert.AreEqual(t.nodal, job.NodalTask);
        // A percentage job is stored with a maximum of 100.
        Assert.AreEqual(100, job.ProgressMax);
    }
}
