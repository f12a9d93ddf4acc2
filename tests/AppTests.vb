''' <summary>
''' Invokes protected WindowsFormsApplicationBase hooks on the My application by reflection, then
''' checks that the created main form shows My.Settings and that in-memory setting changes survive
''' OnShutdown followed by Reload.
''' </summary>
Public Class AppTests
    
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
    
    Private Shared Sub CallProtected(name As String)
        ' Flags restricts the lookup to instance non-public members, which is how the protected
        ' hook is found; Nothing passes no arguments.
        GetType(WindowsFormsApplicationBase).GetMethod(name, Flags).Invoke(Global.My.MyProject.Application, Nothing)
    End Sub
    
    <Fact>
    Public Sub MainWindowShowsTheSettings()
        CallProtected("OnCreateMainForm")
        Dim form = CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Flags).GetValue(Global.My.MyProject.Application), Form)
        Assert.Same(Global.My.Settings, CType(form.Controls(0), PropertyGrid).SelectedObject)
    End Sub
    
    <Fact>
    Public Sub NewUserGetsDefaultsAndChangesAreKeptAtShutdown()
        Dim settings = Global.My.Settings
        Assert.Equal({"", "", "", ""}, {settings.cc_directory, settings.sp_directory, settings.df_directory, settings.rc_directory})
        Assert.Equal({False, False, True}, {settings.cc_schedule, settings.cc_startup, settings.remove_sc})
        settings.sp_directory = "/tmp/sp"
        settings.cc_startup = True
        settings.remove_sc = False
        CallProtected("OnShutdown")
        ' Reload drops the in-memory values and rereads the stored ones, so the asserts below pass
        ' only if OnShutdown saved them.
        settings.Reload()
        Assert.Equal("/tmp/sp", settings.sp_directory)
        Assert.Equal({True, False}, {settings.cc_startup, settings.remove_sc})
    End Sub
End Class
