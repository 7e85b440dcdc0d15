Public Class SettingsTests

    <Fact>
    Public Sub FreshLoadReadsDeclaredDefaults()
        Global.My.Settings.Reload()
        Assert.Equal("yahoo.com", Global.My.Settings.Server1)
        Assert.Equal(Global.System.Drawing.Color.FromArgb(64, 64, 64), Global.My.Settings.BackColor)
        Assert.Equal(Global.System.Drawing.Color.LightGray, Global.My.Settings.LLabelsColor)
    End Sub
End Class
