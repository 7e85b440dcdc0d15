Public Class SettingsTests
    Implements Global.System.IDisposable

    'Each test run saves its settings under a folder of its own, removed after each test, so that no saved user.config changes another test's result.
    Private Shared ReadOnly SettingsFolder As String = Global.System.IO.Path.Combine(Global.System.IO.Path.GetTempPath(), Global.System.IO.Path.GetRandomFileName())

    Shared Sub New()
        Global.System.Environment.SetEnvironmentVariable("XDG_DATA_HOME", SettingsFolder)
    End Sub

    Public Sub Dispose() Implements Global.System.IDisposable.Dispose
        If Global.System.IO.Directory.Exists(SettingsFolder) Then Global.System.IO.Directory.Delete(SettingsFolder, True)
    End Sub

    <Fact>
    Public Sub FreshLoadReadsDeclaredDefaults()
        Global.My.Settings.Reload()
        Assert.Equal("c:\temp\pg_agent.txt", Global.My.Settings.AgentFile)
        Assert.Equal(6000, Global.My.Settings.AgentWriteInterval)
        Assert.Equal(30000L, Global.My.Settings.RefreshInterval)
    End Sub

    <Fact>
    Public Sub ChangeSavedAtShutdownComesBackWithTheUntouchedDefaults()
        'My.Application is one for each thread: have My.Settings hand its Auto-Save handler to this thread's, which the shutdown below raises.
        GetType(Global.My.MySettings).GetField("addedHandler", Global.System.Reflection.BindingFlags.NonPublic Or Global.System.Reflection.BindingFlags.Static).SetValue(Nothing, False)
        Global.My.Settings.Server3 = "hello"
        GetType(Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", Global.System.Reflection.BindingFlags.NonPublic Or Global.System.Reflection.BindingFlags.Instance).Invoke(Global.My.Application, Nothing)
        Global.My.Settings.Reload()
        Assert.Equal("hello", Global.My.Settings.Server3)
        Assert.Equal("yahoo.com", Global.My.Settings.Server1)
        Assert.Equal(30000L, Global.My.Settings.RefreshInterval)
    End Sub
End Class
