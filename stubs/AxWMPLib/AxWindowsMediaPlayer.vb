' Stand-in for Windows Media Player's ActiveX control, which can't run under Mono. It plays no
' sound: it keeps what TaldeRo sets (URL, volume, mute), and play() and stop() set the status,
' raising StatusChange, as the player does when the stream starts or stops.
Public Class AxWindowsMediaPlayer
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize

    Public Event CurrentItemChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentItemChangeEvent)
    Public Event ModeChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_ModeChangeEvent)
    Public Event StatusChange As EventHandler

    Public Property OcxState As System.Windows.Forms.AxHost.State
    Public Property URL As String = ""
    Public ReadOnly Property settings As New PlayerSettings
    Public ReadOnly Property Ctlcontrols As PlayerControls
    Public ReadOnly Property status As String = ""

    Public Sub New()
        Ctlcontrols = New PlayerControls(Me)
    End Sub

    Friend Sub SetStatus(ByVal value As String)
        _status = value
        RaiseEvent StatusChange(Me, EventArgs.Empty)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

Public Class PlayerControls
    Private ReadOnly player As AxWindowsMediaPlayer

    Friend Sub New(ByVal player As AxWindowsMediaPlayer)
        Me.player = player
    End Sub

    Public Sub play()
        player.SetStatus("Playing")
    End Sub

    Public Sub [stop]()
        player.SetStatus("Stopped")
    End Sub
End Class

Public Class PlayerSettings
    Public Property volume As Integer
    Public Property mute As Boolean
End Class

Public Class _WMPOCXEvents_CurrentItemChangeEvent
End Class

Public Class _WMPOCXEvents_ModeChangeEvent
End Class
