/*
 * Tests the actions on a board row: deleting a goal or a nodal task only when nothing hangs under
 * it, adding progress to a job with a comment, the comment history, deleting a job in two clicks,
 * and the header's exit link. Each test builds its records over HTTP, renders the whole board and
 * opens a row's dialog with RowAction, counting buttons from the row's end: 1 opens delete, 2
 * history and 3 progress. It then checks the dialog's text, the button states, the snackbar
 * messages and the records read back from the API.
 */
using Bunit;
using MudBlazor;
using Tracker.Database.Models;
using Tracker.Layout;
using Tracker.ViewModels;

namespace TaskBoardTests;

[TestClass]
public class BoardRows : Board
{
    /// <summary>
    /// True when the first button whose text contains this text carries a disabled attribute; the
    /// match is case-sensitive, so "Удалить" does not hit "удалить?".
    /// </summary>
    bool Disabled(IRenderedComponent<MainLayout> cut, string text) =>
        cut.FindAll("button").First(b => b.TextContent.Contains(text)).HasAttribute("disabled");

    [TestMethod] // Also the goal's child count
    public async Task DeleteTacticalGoalOnlyWithoutNodalTasks()
    {
        var t = await Tree();
        // A second goal with code 1 and no nodal tasks beneath it.
        await Add("TacticalTask", new { Aspect = t.aspect, SubAspect = t.sub, Code = 1, Article = "111", Name = "Пустая цель" });
        // The board opens on the job level; the wait only needs a text that the page always shows.
        var cut = RenderBoard("Рабочие задачи");
        await Chip(cut, "Тактические цели");
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Пустая цель"));
        RowAction(cut, "Цель продаж", 1);
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Найдено узловых задач: <strong>1</strong>"));
        // A goal that still has a nodal task keeps its delete button disabled.
        Assert.IsTrue(Disabled(cut, "Удалить"));
        await Click(cut, "Отменить");
        RowAction(cut, "Пустая цель", 1);
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Узловых задач в данной ТЦ не найдено"));
        await Click(cut, "Удалить");
        // Deleting takes a second click on the button that asks "удалить?".
        await Click(cut, "удалить?");
        cut.WaitForAssertion(() => Assert.IsFalse(cut.Markup.Contains("Пустая цель")));
        // Only Tree's goal remains in the API.
        Assert.AreEqual("Цель продаж", (await List<TacticalTask>("TacticalTask")).Single().Name);
    }

    [TestMethod] // Also the nodal task's child count
    public async Task DeleteNodalTaskOnlyWithoutJobTasks()
    {
        var t = await Tree();
        await Job(t, "Работа узла", 0);
        // A second nodal task with code 1 and no jobs beneath it.
        await Add("NodalTask", new { Aspect = t.aspect, SubAspect = t.sub, TacticalTask = t.goal, Code = 1, Article = "1101", Name = "Пустой узел" });
        var cut = RenderBoard("Работа узла");
        await Chip(cut, "Узловые задачи");
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Пустой узел"));
        RowAction(cut, "Узел продаж", 1);
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Найдено рабочих задач: <strong>1</strong>"));
        // A nodal task that still has a job keeps its delete button disabled.
        Assert.IsTrue(Disabled(cut, "Удалить"));
        await Click(cut, "Отменить");
        RowAction(cut, "Пустой узел", 1);
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Рабочих задач в данной УЗ не найдено"));
        await Click(cut, "Удалить");
        await Click(cut, "удалить?");
        cut.WaitForAssertion(() => Assert.IsFalse(cut.Markup.Contains("Пустой узел")));
        // Only Tree's nodal task remains in the API.
        Assert.AreEqual("Узел продаж", (await List<NodalTask>("NodalTask")).Single().Name);
    }

    [TestMethod] // Also the progress limits
    public async Task AddProgressToJobTask()
    {
        var t = await Tree();
        // 30 of 100 on the percentage type.
        var id = await Job(t, "Работа с прогрессом", 30);
        // 5 of 5 units (type 1) with code 1, so this job is already complete.
        await Job(t, "Готовая работа", 5, 5, 1, 1);
        var emp = await Add("Employees", new { ShortName = "Иванов И.", JobTitle = "Менеджер", HiringStatus = 1 });
        var cut = RenderBoard("Работа с прогрессом");
        RowAction(cut, "Готовая работа", 3);
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Задача выполнена на 100%"));
        // A complete job leaves a remaining maximum of 5 - 5 = 0, shown in units.
        StringAssert.Contains(cut.Markup, "Макс. значение: 0 (Ед.)");
        Assert.IsTrue(Disabled(cut, "Изменить"));
        await Click(cut, "Отменить");
        RowAction(cut, "Работа с прогрессом", 3);
        // The remaining maximum is 100 - 30 = 70, shown in percent.
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Макс. значение: 70 (%)"));
        // The first click has no progress set yet, which gives the first of the three messages.
        await Click(cut, "Изменить");
        var field = cut.FindComponent<MudNumericField<int>>();
        await field.InvokeAsync(() => field.Instance.ValueChanged.InvokeAsync(25));
        await Click(cut, "Изменить");
        await Pick(cut, "Работник", emp, "Иванов И.");
        await Click(cut, "Изменить");
        // Three failed clicks give one message each, in this order: progress, employee, comment
        // length.
        CollectionAssert.AreEqual(new[] { "Укажите прогресс задачи", "Выберите работника!", "Исправьте длину комментария" }, Messages().ToArray());
        await Type(cut, "Комментарий", "Подготовлен договор найма сотрудника");
        await Click(cut, "Изменить");
        // The saved progress is 30 + 25 = 55%.
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "55%"));
        Assert.AreEqual(55, (await List<JobTask>("JobTask")).Single(x => x.ID == id).Progress);
        var comment = (await List<JobComments>("JobComments")).Single();
        // The comment stores the 25 added in this step, not the 55 total.
        Assert.AreEqual((id, emp, 25), (comment.JobTaskID, comment.EmployeeID, comment.EmployeeProgress));
    }

    [TestMethod] // Also the comment/employee join
    public async Task HistoryListsCommentsWithEmployees()
    {
        var t = await Tree();
        var id = await Job(t, "Работа с историей", 40, 80, 1);
        var emp = await Add("Employees", new { ShortName = "Петров П.", Color = "3366ff" });
        await Add("JobComments", new { JobTaskID = id, EmployeeID = emp, EmployeeProgress = 40, ProgressType = 1, Comment = "Сделано сорок единиц" });
        // This comment points at an ID one past the only employee, so no employee matches it.
        await Add("JobComments", new { JobTaskID = id, EmployeeID = emp + 1, EmployeeProgress = 5, ProgressType = 1, Comment = "Без работника" });
        var cut = RenderBoard("Работа с историей");
        RowAction(cut, "Работа с историей", 2);
        cut.WaitForAssertion(() => StringAssert.Contains(cut.Markup, "Сделано сорок единиц"));
        // Type 1 shows the 40 in units, "Ед.".
        StringAssert.Contains(cut.Markup, "40 Ед.");
        StringAssert.Contains(cut.Markup, "Петров П.");
        // The comment without a matching employee is left out of the history.
        Assert.IsFalse(cut.Markup.Contains("Без работника"));
    }

    [TestMethod]
    public async Task DeleteJobTaskOnSecondClick()
    {
        var t = await Tree();
        await Job(t, "Лишняя работа", 0);
        var cut = RenderBoard("Лишняя работа");
        RowAction(cut, "Лишняя работа", 1);
        // Cancelling the first dialog leaves the job in place.
        await Click(cut, "Отменить");
        RowAction(cut, "Лишняя работа", 1);
        await Click(cut, "Удалить");
        // The first delete click leaves the record in place.
        Assert.AreEqual(1, (await List<JobTask>("JobTask")).Count);
        await Click(cut, "удалить?");
        cut.WaitForAssertion(() => Assert.IsFalse(cut.Markup.Contains("Лишняя работа")));
        // The second click removes the record from the API as well as from the table.
        Assert.AreEqual(0, (await List<JobTask>("JobTask")).Count);
    }

    [TestMethod]
    public void ExitIconLeadsToStartPage()
    {
        var cut = RenderBoard("Рабочие задачи");
        // The header's icon link points to the start page "/".
        Assert.AreEqual("/", cut.Find("header a.mud-icon-button").GetAttribute("href"));
    }
}
