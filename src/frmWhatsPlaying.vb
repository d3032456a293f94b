Public Class frmWhatsPlaying

    Private Sub frmWhatsPlaying_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every comma-separated field of the reply, one a line; the main window shows only the
        ' first two.
        Dim ws As New com.caldelix.www.CaldeLixRadioIRService
        Try
            ListBox1.Items.AddRange(ws.ReturnCurrentSong.Split(","c))
        Catch ex As Exception
            ' The service can't be reached or fails: the list stays empty.
        End Try
    End Sub

End Class
