''' <summary>
''' Checks the two secondary windows opened from the main window: the settings window edits and
''' saves My.Settings, and the about window shows name and version and closes from its button.
''' </summary>
Public Class WindowsTests
    Inherits WindowTest

    <Fact>
    Sub SettingsWindowShowsMySettingsAndOkSavesThem()
        Dim form = MainWindow()
        form.Button1.PerformClick()
        Dim settings = Global.TaldeRo.My.MyProject.Forms.frmSettings
        Assert.True(settings.Visible)
        Assert.Same(Global.TaldeRo.My.Settings, settings.PropertyGrid1.SelectedObject)
        ' The grid holds this very object, so setting curVolume here acts as an edit made in the
        ' grid.
        Global.TaldeRo.My.Settings.curVolume = 33
        settings.Button1.PerformClick()
        Assert.True(settings.IsDisposed)
        ' Reload drops in-memory values and rereads stored ones, so 33 proves the button's Save
        ' wrote it.
        Global.TaldeRo.My.Settings.Reload()
        Assert.Equal(33, Global.TaldeRo.My.Settings.curVolume)
    End Sub

    <Fact>
    Sub AboutWindowShowsNameAndVersion()
        Dim form = MainWindow()
        form.AboutTaldeRoToolStripMenuItem.PerformClick()
        Dim about = Global.TaldeRo.My.MyProject.Forms.frmAbout
        Assert.True(about.Visible)
        Assert.Equal("TaldeRo v1.0.0", about.Label1.Text)
        about.Button1.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub
End Class
