''' <summary>
''' Checks that the invariant-culture resource set loads without falling back to parent cultures,
''' and that looking up a name the resources lack gives Nothing instead of throwing.
''' </summary>
Public Class ResourcesTests

    <Fact>
    Public Sub ResourcesAreFoundAndAnUnknownNameReadsNothing()
        Global.My.Resources.Culture = Global.System.Globalization.CultureInfo.InvariantCulture
        Assert.NotNull(Global.My.Resources.ResourceManager.GetResourceSet(Global.My.Resources.Culture, True, False))
        Assert.Null(Global.My.Resources.ResourceManager.GetString("NoSuchName", Global.My.Resources.Culture))
    End Sub
End Class
