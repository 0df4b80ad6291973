namespace Tracker.Layout
{
    /// <summary>
    /// Colours of the app bar in MainLayout.
    /// </summary>
    public static class ProjectConfig
    {
        public const string AppBarColor = "#424242";
        public const string AppBarBackground = "#ffffff";
    }
}
