''' <summary>
''' Checks the polling path from the service to the window: each timer tick asks the local service
''' for the current song and its poll delay, and the window shows artist and title in its label and,
''' while minimized, in its tray tooltip. The service reads NowPlaying afresh at each request, so
''' rewriting the file changes the next answer.
''' </summary>
Public Class NowPlayingTests
    Inherits WindowTest

    <Fact>
    Sub TimerTickShowsTheServiceSongAndTakesItsFrequency()
        IO.File.WriteAllText(NowPlaying, "Aurelia Quay,Harbour Lights,Night Shift,2026")
        Dim form = MainWindow()
        ' Raising OnTick runs the tick handler at once instead of waiting out the timer's
        ' interval.
        Raise(form.updateTimer1, "OnTick", EventArgs.Empty)
        ' Only the first two comma-separated fields appear, joined by " - "; the album and year
        ' are dropped.
        Assert.Equal("Aurelia Quay - Harbour Lights", form.LinkLabel1.Text)
        ' The interval is expected to take the service's Frequency answer, 7000 ms.
        Assert.Equal(Frequency, form.updateTimer1.Interval)
        ' The tray tooltip follows only while minimized; the answer's text arrives unescaped.
        Assert.Equal("TaldeRo", form.NotifyIcon1.Text)
        IO.File.WriteAllText(NowPlaying, "Tom & Jo <Live>,Fast & Slow")
        form.WindowState = FormWindowState.Minimized
        WaitFor(Function() form.WindowState = FormWindowState.Minimized)
        Raise(form.updateTimer1, "OnTick", EventArgs.Empty)
        Assert.Equal("Tom & Jo <Live> - Fast & Slow", form.LinkLabel1.Text)
        Assert.Equal("CaldeLix Tom & Jo <Live> - Fast & Slow", form.NotifyIcon1.Text)
        ' The tooltip holds 63 characters; the label takes the whole song.
        IO.File.WriteAllText(NowPlaying, "The Extraordinarily Long Named Orchestra,A Very Long Song Title")
        Raise(form.updateTimer1, "OnTick", EventArgs.Empty)
        Assert.Equal("The Extraordinarily Long Named Orchestra - A Very Long Song Title", form.LinkLabel1.Text)
        ' The 9-character prefix and the 65-character song make 74, so only the first 63 are kept,
        ' ending at "A Very Long".
        Assert.Equal("CaldeLix The Extraordinarily Long Named Orchestra - A Very Long", form.NotifyIcon1.Text)
        ' Out of the service's reach, a tick changes nothing and raises nothing.
        form.Close()
        ' Closing first lets My.Forms make a new window, whose service setting now names a port
        ' nothing listens on.
        form = MainWindow(Unreachable)
        Raise(form.updateTimer1, "OnTick", EventArgs.Empty)
        Assert.Equal("Currently Playing", form.LinkLabel1.Text)
    End Sub

    <Fact>
    Sub SongInformationWindowListsEveryField()
        IO.File.WriteAllText(NowPlaying, "Aurelia Quay,Harbour Lights,Night Shift,2026")
        Dim form = MainWindow()
        form.CurrentlyPlayingSongInformationToolStripMenuItem.PerformClick()
        Dim information = Global.TaldeRo.My.MyProject.Forms.frmWhatsPlaying
        Assert.True(information.Visible)
        Assert.Equal({"Aurelia Quay", "Harbour Lights", "Night Shift", "2026"}, information.ListBox1.Items.Cast(Of String)())
    End Sub
End Class
