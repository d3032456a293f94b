' Plays a fixed internet radio stream in an embedded media player control and keeps the window in
' step with it. On load it starts playback, sets the volume from the saved setting and starts a
' polling timer. Each tick asks a web service for the next poll interval and the current song,
' shown in a link label and, while minimized, in the tray tooltip. Minimizing hides the window to
' the tray, and double-clicking the icon brings it back. The volume slider drives both the player
' and the saved setting, and muting disables the slider.
Imports System.Net.WebRequestMethods

Public Class Form1

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        System.Diagnostics.Process.Start("http://www.caldelix.example")
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "CaldeLix Internet Radio v" + Application.ProductVersion
        ' The first poll comes after five seconds; each tick then replaces this interval with the
        ' one the service returns.
        updateTimer1.Interval = 5000
        updateTimer1.Enabled = True


        Try
            ' If setting the stream or starting playback throws, End closes the whole application,
            ' so the volume code below never runs.
            Me.AxWindowsMediaPlayer1.URL = "http://192kstream.caldelix.example:8000"
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        Catch ex As Exception
            MessageBox.Show("Some error occur so can't play media", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try

        ' Either branch sets the player volume first and then copies the player's value back to
        ' the slider; a failure in either step is ignored and leaves the slider as it was.
        If My.Settings.curVolume.ToString Is Nothing Then
            Try
                AxWindowsMediaPlayer1.settings.volume = 50
                TrackBar1.Value = AxWindowsMediaPlayer1.settings.volume
            Catch ex As Exception

            End Try
        Else
            Try
                AxWindowsMediaPlayer1.settings.volume = My.Settings.curVolume
                TrackBar1.Value = AxWindowsMediaPlayer1.settings.volume
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Each scroll step stores the new value, so the next load starts at the last chosen
        ' volume.
        My.Settings.curVolume = TrackBar1.Value
        AxWindowsMediaPlayer1.settings.volume = TrackBar1.Value
    End Sub

    Private Sub AxWindowsMediaPlayer1_CurrentItemChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_CurrentItemChangeEvent) Handles AxWindowsMediaPlayer1.CurrentItemChange

    End Sub

    Private Sub AxWindowsMediaPlayer1_ModeChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_ModeChangeEvent) Handles AxWindowsMediaPlayer1.ModeChange
        ' The mode and status events both write the player's status text, so the label follows
        ' whichever change fires.
        Label2.Text = AxWindowsMediaPlayer1.status
    End Sub


    Private Sub AxWindowsMediaPlayer1_StatusChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.StatusChange
        Label2.Text = AxWindowsMediaPlayer1.status
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmSettings.Show()
    End Sub

    Private WithEvents ws As New com.caldelix.www.CaldeLixRadioIRService

    Private Sub updateTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateTimer1.Tick
        Try
            ' The interval is read before the song, so a failing song call still keeps the new
            ' interval. A value of zero or less makes the timer throw, and the Catch below leaves
            ' the old interval.
            updateTimer1.Interval = ws.Frequency
            Dim currentlyPlayingSong As String = ws.ReturnCurrentSong
            Dim myArray As String()
            ' The reply is split on commas, and only the first two parts are shown: "Artist,Title"
            ' becomes "Artist - Title". With no comma, the second part is missing, the Catch
            ' swallows the error and both texts keep their last values.
            myArray = currentlyPlayingSong.Split(","c)
            ' The tray tooltip is refreshed only while minimized, cut to the 63 characters it holds.
            ' Otherwise it keeps the last text set here, or the designer's text.
            If Me.WindowState = FormWindowState.Minimized Then
                NotifyIcon1.Text = Strings.Left("CaldeLix " + myArray(0) + " - " + myArray(1), 63)
            End If
            LinkLabel1.Text = myArray(0) + " - " + myArray(1)
        Catch ex As Exception
            ' The service can't be reached or fails: the next tick asks again.
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' While the label still has this text, no song has been shown yet, so no search is opened.
        If LinkLabel1.Text = "Currently Playing" Then
            Exit Sub
        Else
            System.Diagnostics.Process.Start("http://www.amazon.com/gp/redirect.html?link_code=ur2&tag=YOUR_ASSOCIATE_TAG&camp=1789&creative=9325&location=/gp/search%3F%26index=music%26keywords=" + LinkLabel1.Text + "%26_encoding=UTF8")
        End If
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            ' Hiding leaves only the tray icon as a way back to the window.
            Me.Hide()
        End If
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        ' The window is shown before its state is set back to Normal, so it comes back visible and
        ' restored.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub VisitCaldeLixcomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitCaldeLixcomToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.caldelix.example")
    End Sub

    Private Sub VisitMelreViocomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitMelreViocomToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.melrevio.example")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, MuteToolStripMenuItem.Click
        ' Both the button and the tray menu item toggle mute here. The labels below read the
        ' player's mute state back, so the button and the menu stay in step with the player.
        If AxWindowsMediaPlayer1.settings.mute = True Then
            AxWindowsMediaPlayer1.settings.mute = False
        Else
            AxWindowsMediaPlayer1.settings.mute = True
        End If

        If AxWindowsMediaPlayer1.settings.mute = True Then
            TrackBar1.Enabled = False
            Button2.Text = "Unmute"
            MuteToolStripMenuItem.Text = "Unmute"
        Else
            TrackBar1.Enabled = True
            Button2.Text = "Mute"
            MuteToolStripMenuItem.Text = "Mute"
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ' End exits without the usual form close, so the tray icon is hidden here first.
        NotifyIcon1.Visible = False
        End
    End Sub

    Private Sub CurrentlyPlayingSongInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentlyPlayingSongInformationToolStripMenuItem.Click
        frmWhatsPlaying.Show()
    End Sub

    Private Sub AboutTaldeRoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTaldeRoToolStripMenuItem.Click
        frmAbout.Show()
    End Sub

End Class
