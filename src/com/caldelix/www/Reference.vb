Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.caldelix.www
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CaldeLixRadioIRServiceSoap", [Namespace]:="http://www.caldelix.example/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Partial Public Class CaldeLixRadioIRService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The endpoint address is read from the application's settings when the proxy is built, so
        ''' pointing the client at another server means changing that setting rather than this code;
        ''' Url can still be reassigned on the instance before any call.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.TaldeRo.My.MySettings.Default.TaldeRo_com_caldelix_www_CaldeLixRadioIRService
        End Sub
        
        ''' <summary>
        ''' The SOAP action and namespaces must match the service's description, because the server
        ''' uses them to dispatch the request. Wrapped literal style puts the return value inside a
        ''' single response element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.caldelix.example/Frequency", RequestNamespace:="http://www.caldelix.example/", ResponseNamespace:="http://www.caldelix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Frequency() As Integer
            ' The operation takes no parameters, hence the empty argument array. Invoke sends the
            ' request synchronously, blocks until the reply arrives and returns the deserialized
            ' response values in order, throwing if the server returns a SOAP fault.
            Dim results() As Object = Me.Invoke("Frequency", New Object(-1) {})
            ' The return value is the first element of the response array. With Option Strict Off,
            ' a missing value (Nothing) converts to 0, so an absent answer reads as frequency 0.
            Return CType(results(0),Integer)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.caldelix.example/ReturnCurrentSong", RequestNamespace:="http://www.caldelix.example/", ResponseNamespace:="http://www.caldelix.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnCurrentSong() As String
            ' This is the same synchronous, parameterless pattern as Frequency, but the first
            ' response value is read as text.
            Dim results() As Object = Me.Invoke("ReturnCurrentSong", New Object(-1) {})
            ' Converting Nothing to String yields Nothing, so callers must handle a null song
            ' title separately from an empty one.
            Return CType(results(0),String)
        End Function
    End Class
    
    ''' <summary>
    ''' A handler with this signature receives the proxy as sender and reads the outcome from the
    ''' typed arguments, checking Error and Cancelled first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub FrequencyCompletedEventHandler(ByVal sender As Object, ByVal e As FrequencyCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ReturnCurrentSongCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnCurrentSongCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SendFeedbackCompletedEventHandler(ByVal sender As Object, ByVal e As SendFeedbackCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub getLastSongsCompletedEventHandler(ByVal sender As Object, ByVal e As getLastSongsCompletedEventArgs)
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Class FrequencyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the deserialized response values for one completed call. Only the first
        ''' element is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base constructor stores the exception, cancellation flag and user state that
        ''' RaiseExceptionIfNecessary later inspects, so those values decide whether Result throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result on a failed or cancelled call throws rather than returning a number.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing first element converts to 0 here, the same as in the synchronous
                ' Frequency method.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Class SendFeedbackCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array is the raw response of a feedback call, with the success flag expected at
        ''' index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these arguments; results is kept as
        ''' passed, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws instead of returning a value when the call failed (Error set, wrapped in
                ' TargetInvocationException) or was cancelled (InvalidOperationException), so
                ' handlers should check Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' The answer is expected in the first element of results; if it is Nothing, CType
                ' yields False, so a missing answer looks like rejected feedback.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Class ReturnCurrentSongCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array is the raw response of a current-song call, with the title expected at index
        ''' 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array is stored by reference, so changes made to it after construction show through
        ''' Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' As with the other completion arguments, this property throws on error or cancellation
        ''' before reaching the array.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A missing answer comes back as Nothing, not an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getLastSongsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array is the raw response of a last-songs call, with a byte array expected at index
        ''' 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base constructor records the error and cancellation state that Result checks. The
        ''' array is kept as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The result is an undecoded byte array, and this class does not interpret its contents.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The bytes are returned as received and may be Nothing; callers must check before
                ' reading the length.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
End Namespace
