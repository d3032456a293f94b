<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test class here drives TaldeRo's windows. RadioService answers for the station on a free
' port, and the windows a test opens are closed after it.
Public MustInherit Class WindowTest
    Implements IDisposable

    Protected Const Frequency As Integer = 7000
    Protected Shared ReadOnly NowPlaying As String = IO.Path.GetTempFileName()
    Private Shared ReadOnly ServiceUrl As String = "http://localhost:" & FreePort() & "/CaldeLixRadioIRService.asmx"
    ' Where no service answers.
    Protected Shared ReadOnly Unreachable As String = "http://localhost:" & FreePort() & "/CaldeLixRadioIRService.asmx"

    Shared Sub New()
        IO.File.WriteAllText(NowPlaying, "Aurelia Quay,Harbour Lights,Night Shift,2026")
        RadioService.RadioService.Start(New Uri(ServiceUrl).Port, Frequency, NowPlaying)
    End Sub

    Private Shared Function FreePort() As Integer
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        FreePort = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
    End Function

    ' The main window as My.Application makes it, My.Forms' Form1, shown; its service is the
    ' one the URL setting names.
    Protected Shared Function MainWindow(Optional ByVal url As String = Nothing) As Global.TaldeRo.Form1
        Global.TaldeRo.My.MySettings.Default("TaldeRo_com_caldelix_www_CaldeLixRadioIRService") = If(url, ServiceUrl)
        Dim form As Global.TaldeRo.Form1 = Global.TaldeRo.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    ' Lets the window manager answer, as it does in its own time, until done says so.
    Protected Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim waited As Stopwatch = Stopwatch.StartNew()
        While Not done() AndAlso waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
        End While
    End Sub

    ' Calls a component's On... method, as a click or the timer does.
    Protected Shared Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        Try
            target.GetType().GetMethod(onMethod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {e})
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
    End Sub
End Class
