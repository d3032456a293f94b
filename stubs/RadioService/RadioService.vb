' Stand-in for the station's SOAP web service (CaldeLixRadioIRService.asmx), which can't be had
' here. It serves SOAP 1.1 over HttpListener on localhost and answers the two calls TaldeRo makes:
' Frequency gives the poll delay in ms from the command line, ReturnCurrentSong the first line of
' the now-playing file, read afresh at each request.
' Usage: mono RadioService.exe <port> <frequency in ms> <now-playing file>
Public Module RadioService

    Private Const Soap As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const Station As String = "http://www.caldelix.example/"

    Sub Main(ByVal args() As String)
        Start(CInt(args(0)), CInt(args(1)), args(2))
        Console.WriteLine("RadioService on http://localhost:" & args(0) & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Serves on a background thread until the process ends.
    Public Sub Start(ByVal port As Integer, ByVal frequency As Integer, ByVal nowPlayingFile As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Start()
        Dim serve As New Threading.Thread(Sub()
                                              While True
                                                  Answer(listener.GetContext(), frequency, nowPlayingFile)
                                              End While
                                          End Sub)
        serve.IsBackground = True
        serve.Start()
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal frequency As Integer, ByVal nowPlayingFile As String)
        Dim method As String = XDocument.Load(context.Request.InputStream).Root.Element(XName.Get("Body", Soap)).Elements().First().Name.LocalName
        Dim result As String
        Select Case method
            Case "Frequency"
                result = frequency.ToString
            Case "ReturnCurrentSong"
                result = IO.File.ReadLines(nowPlayingFile).First()
            Case Else
                context.Response.StatusCode = HttpStatusCode.BadRequest
                context.Response.Close()
                Return
        End Select
        ' XElement escapes the text of the answer.
        Dim reply As New XElement(XName.Get("Envelope", Soap),
            New XElement(XName.Get("Body", Soap),
                New XElement(XName.Get(method & "Response", Station),
                    New XElement(XName.Get(method & "Result", Station), result))))
        context.Response.ContentType = "text/xml; charset=utf-8"
        reply.Save(context.Response.OutputStream)
        context.Response.Close()
    End Sub

End Module
