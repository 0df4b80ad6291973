' The start of Tracker.exe: sets up the mappings and the container, registers the forms and the
' presenters, and runs the tracker presenter's view as the main window.
Imports Tracker.Helper
Imports Tracker.Presenters
Imports Tracker.Views

Module Startup
    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Tracker.Helper.Mapper.AutoMapperConfiguration.Configure()
        CastleWindsor.Configure()
        CastleWindsor.Register(Of ITrackerView, TrackerForm)()
        CastleWindsor.Register(Of IOptionView, OptionForm)()
        CastleWindsor.Register(Of OptionPresenter)()
        CastleWindsor.Register(Of ITrackerPresenter, TrackerPresenter)()
        Dim presenter = CastleWindsor.Resolve(Of ITrackerPresenter)()
        Application.Run(CType(presenter.TrackerView, Form))
    End Sub
End Module
