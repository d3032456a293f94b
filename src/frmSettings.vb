''' <summary>
''' A property grid edits My.Settings in place, and the button saves every setting to storage, then
''' closes the window.
''' </summary>
Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PropertyGrid1.SelectedObject = My.Settings
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.Save()
        Me.Close()
    End Sub

End Class
