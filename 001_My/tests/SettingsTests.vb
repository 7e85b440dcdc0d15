Public Class SettingsTests

    <Fact>
    Public Sub FreshLoadReadsDeclaredDefaults()
        Global.My.Settings.Reload()
        Assert.Equal("c:\temp\pg_agent.txt", Global.My.Settings.AgentFile)
        Assert.Equal(6000, Global.My.Settings.AgentWriteInterval)
        Assert.Equal(30000L, Global.My.Settings.RefreshInterval)
    End Sub
End Class
