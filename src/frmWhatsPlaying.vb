Public Class frmWhatsPlaying

    Private Sub frmWhatsPlaying_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every comma-separated field of the reply, one a line; the main window shows only the
        ' first two.
        Dim ws As New com.caldelix.www.CaldeLixRadioIRService
        ListBox1.Items.AddRange(ws.ReturnCurrentSong.Split(","c))
    End Sub

End Class
