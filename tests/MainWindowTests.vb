''' <summary>
''' Drives the main window through its controls and checks what it shows and what it sets on the
''' player: start-up status and volume, volume kept across restarts, muting from the button and the
''' tray menu, status display, link handling and hiding to the tray. Each test gets the shown window
''' from MainWindow and leaves closing it to the base class's Dispose.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Sub StartPlaysTheStreamAtTheSavedVolume()
        ' Reset puts every setting back to its default, so the volume read at start is the default
        ' one, expected here to be 50.
        Global.TaldeRo.My.Settings.Reset()
        Dim form = MainWindow()
        Assert.Equal("CaldeLix Internet Radio v1.0.0", form.Text)
        Assert.Equal("http://192kstream.caldelix.example:8000", form.AxWindowsMediaPlayer1.URL)
        Assert.Equal("Playing", form.Label2.Text)
        Assert.Equal(50, form.TrackBar1.Value)
        Assert.Equal(50, form.AxWindowsMediaPlayer1.settings.volume)
    End Sub

    <Fact>
    Sub VolumeFollowsTheTrackBarAndIsRestoredAtTheNextStart()
        Dim form = MainWindow()
        form.TrackBar1.Value = 80
        ' Setting Value from code raises no Scroll event, so OnScroll is called directly to run
        ' the window's scroll handler as a drag of the bar would.
        Raise(form.TrackBar1, "OnScroll", EventArgs.Empty)
        Assert.Equal(80, form.AxWindowsMediaPlayer1.settings.volume)
        Assert.Equal(80, Global.TaldeRo.My.Settings.curVolume)
        ' Closing disposes the window, so the next My.Forms access builds a new Form1, whose
        ' start-up must read the saved 80 back into the bar.
        form.Close()
        Assert.Equal(80, MainWindow().TrackBar1.Value)
    End Sub

    <Fact>
    Sub MuteButtonTogglesBothWays()
        Dim form = MainWindow()
        form.Button2.PerformClick()
        Assert.True(form.AxWindowsMediaPlayer1.settings.mute)
        Assert.False(form.TrackBar1.Enabled)
        Assert.Equal("Unmute", form.Button2.Text)
        form.Button2.PerformClick()
        Assert.False(form.AxWindowsMediaPlayer1.settings.mute)
        Assert.True(form.TrackBar1.Enabled)
        Assert.Equal("Mute", form.Button2.Text)
    End Sub

    <Fact>
    Sub TrayMuteTogglesBothWaysAndRenamesItself()
        Dim form = MainWindow()
        ' The tray item is expected to share Button2's mute state, so both captions flip together
        ' while the item also renames itself.
        form.MuteToolStripMenuItem.PerformClick()
        Assert.True(form.AxWindowsMediaPlayer1.settings.mute)
        Assert.False(form.TrackBar1.Enabled)
        Assert.Equal("Unmute", form.Button2.Text)
        Assert.Equal("Unmute", form.MuteToolStripMenuItem.Text)
        form.MuteToolStripMenuItem.PerformClick()
        Assert.False(form.AxWindowsMediaPlayer1.settings.mute)
        Assert.True(form.TrackBar1.Enabled)
        Assert.Equal("Mute", form.MuteToolStripMenuItem.Text)
    End Sub

    <Fact>
    Sub Label2ShowsThePlayerStatus()
        Dim form = MainWindow()
        ' stop() sets the player status to Stopped and raises StatusChange, which the window is
        ' expected to copy into Label2.
        form.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Assert.Equal("Stopped", form.Label2.Text)
        ' ModeChange shows the status too.
        form.Label2.Text = ""
        ' ModeChange has no On... method to call, so its handlers are read from the private field
        ' VB keeps for the event, ModeChangeEvent; if the window attached none it is Nothing and
        ' DynamicInvoke fails.
        Dim modeChange = CType(GetType(AxWMPLib.AxWindowsMediaPlayer).GetField("ModeChangeEvent", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form.AxWindowsMediaPlayer1), [Delegate])
        modeChange.DynamicInvoke(form.AxWindowsMediaPlayer1, New AxWMPLib._WMPOCXEvents_ModeChangeEvent)
        ' Label2 was cleared just before, so Stopped here can only come from the ModeChange
        ' handler reading the status again.
        Assert.Equal("Stopped", form.Label2.Text)
    End Sub

    ' Under this Mono, Process.Start of a web address always throws Win32Exception: that it does
    ' shows the link's handler ran and asked for the page.
    <Fact>
    Sub SongSearchWaitsForASong()
        Dim form = MainWindow()
        Dim click As New LinkLabelLinkClickedEventArgs(New LinkLabel.Link)
        ' With the label's start-up text this raises nothing, which shows the handler opens no
        ' page until a song is shown.
        Raise(form.LinkLabel1, "OnLinkClicked", click)
        form.LinkLabel1.Text = "Aurelia Quay - Harbour Lights"
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() Raise(form.LinkLabel1, "OnLinkClicked", click))
    End Sub

    <Fact>
    Sub WebLinksOpenPages()
        Dim form = MainWindow()
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() Raise(form.PictureBox1, "OnClick", EventArgs.Empty))
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() form.VisitCaldeLixcomToolStripMenuItem.PerformClick())
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() form.VisitMelreViocomToolStripMenuItem.PerformClick())
    End Sub

    <Fact>
    Sub MinimizingHidesAndTrayDoubleClickRestores()
        Dim form = MainWindow()
        form.WindowState = FormWindowState.Minimized
        ' The window manager applies the minimize in its own time, so the test waits before
        ' checking that the window hid itself.
        WaitFor(Function() form.WindowState = FormWindowState.Minimized)
        Assert.False(form.Visible)
        ' The window shows again, though this Mono's Visible stays False after a Show() while
        ' minimized.
        Raise(form.NotifyIcon1, "OnDoubleClick", EventArgs.Empty)
        WaitFor(Function() form.WindowState = FormWindowState.Normal)
        Assert.Equal(FormWindowState.Normal, form.WindowState)
    End Sub
End Class
