' Wraps a remote SOAP service with five operations, each taking two strings. Add and Subtract
' return a string; Bigger, Smaller and EqualTo return a Boolean. Each operation has a blocking
' method that calls Invoke and reads element 0 of the reply. Its Async overloads call InvokeAsync
' with a per-operation callback, and that callback turns the framework's InvokeCompletedEventArgs
' into an operation-specific args class and raises the matching Completed event. Url and
' UseDefaultCredentials share one flag, so default credentials switched on for a localhost
' endpoint on a high port are switched off when the address moves elsewhere, unless the caller set
' them.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace UsingHugeIntegerWebService.localhost
    
    ''' <summary>
    ''' The binding attribute ties every SoapDocumentMethod below to one named SOAP binding and XML
    ''' namespace. DebuggerStepThrough makes the debugger step over these members instead of into
    ''' them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="HugeIntegerSoap", [Namespace]:="http://www.brirador.example/")>  _
    Public Class HugeInteger
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callbacks passed to InvokeAsync, one per operation. Each is created on the first async
        ''' call of its operation and then reused, so later calls pass the same delegate instance.
        ''' </summary>
        Private AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubtractOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BiggerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SmallerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EqualToOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen the credential setting, or when the initial endpoint was
        ''' not local. While False, the Url setter may turn default credentials off by itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint comes from the application settings, so changing that setting changes where
        ''' every call goes without touching this class.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.UsingHugeIntegerWebService_localhost_HugeInteger
            ' A local endpoint gets the current Windows credentials automatically. The flag stays
            ' False to mark that choice as automatic, so a later Url change can undo it.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting endpoint counts as explicit, which stops the Url setter
                ' from ever changing credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the address can also adjust credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are cleared only when all three hold. Example: the current address
                ' is localhost on port 8080 (local), the flag is False, and the new address is a
                ' remote host on port 80 (not local). Default credentials then go False before the
                ' switch. Any caller-set value is left alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by the caller is recorded as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From now on the Url setter never changes credentials, whatever addresses follow.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from the completion callbacks when the matching Async call finishes, fails or is
        ''' cancelled.
        ''' </summary>
        Public Event AddCompleted As AddCompletedEventHandler
        
        Public Event SubtractCompleted As SubtractCompletedEventHandler
        
        Public Event BiggerCompleted As BiggerCompletedEventHandler
        
        Public Event SmallerCompleted As SmallerCompletedEventHandler
        
        Public Event EqualToCompleted As EqualToCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped style: the request is one element that wraps first and second,
        ''' and the SOAP action is taken from the first argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.brirador.example/Add",  _
         RequestNamespace:="http://www.brirador.example/", ResponseNamespace:="http://www.brirador.example/",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Add(ByVal first As String, ByVal second As String) As String
            ' Invoke sends the request synchronously and returns the reply's values as an array.
            ' The operation's return value is at index 0.
            Dim results() As Object = Me.Invoke("Add", New Object() {first, second})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call can't be singled out later through
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub AddAsync(ByVal first As String, ByVal second As String)
            Me.AddAsync(first, second, Nothing)
        End Sub
        
        Public Overloads Sub AddAsync(ByVal first As String, ByVal second As String, ByVal userState As Object)
            ' Lazy creation of the shared callback. The delegate targets this instance, so
            ' completions are routed back here.
            If (Me.AddOperationCompleted Is Nothing) Then
                Me.AddOperationCompleted = AddressOf Me.OnAddOperationCompleted
            End If
            ' Returns at once. The reply, error or cancellation later reaches
            ' OnAddOperationCompleted.
            Me.InvokeAsync("Add", New Object() {first, second}, Me.AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion data for an Add call and re-raises it with a typed
        ''' result.
        ''' </summary>
        Private Sub OnAddOperationCompleted(ByVal arg As Object)
            ' Reads the event's hidden backing field, so no args object is built when nobody has
            ' subscribed.
            If (Not (Me.AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. Errors are
                ' not thrown here; they surface when a handler reads Result.
                RaiseEvent AddCompleted(Me, New AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.brirador.example/Subtract",  _
         RequestNamespace:="http://www.brirador.example/", ResponseNamespace:="http://www.brirador.example/",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Subtract(ByVal first As String, ByVal second As String) As String
            ' Same Invoke pattern as Add, with index 0 holding the difference as a string.
            Dim results() As Object = Me.Invoke("Subtract", New Object() {first, second})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SubtractAsync(ByVal first As String, ByVal second As String)
            Me.SubtractAsync(first, second, Nothing)
        End Sub
        
        Public Overloads Sub SubtractAsync(ByVal first As String, ByVal second As String, ByVal userState As Object)
            If (Me.SubtractOperationCompleted Is Nothing) Then
                Me.SubtractOperationCompleted = AddressOf Me.OnSubtractOperationCompleted
            End If
            ' The operation name must match the method Subtract, since it selects the SOAP
            ' attributes for the request.
            Me.InvokeAsync("Subtract", New Object() {first, second}, Me.SubtractOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubtractOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubtractCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object carries the raw results array; Result casts it when read.
                RaiseEvent SubtractCompleted(Me, New SubtractCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.brirador.example/Bigger",  _
         RequestNamespace:="http://www.brirador.example/", ResponseNamespace:="http://www.brirador.example/",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Bigger(ByVal first As String, ByVal second As String) As Boolean
            Dim results() As Object = Me.Invoke("Bigger", New Object() {first, second})
            ' The reply value is cast to Boolean. For Bigger, Smaller and EqualTo the comparison
            ' itself is done by the service, not here.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BiggerAsync(ByVal first As String, ByVal second As String)
            Me.BiggerAsync(first, second, Nothing)
        End Sub
        
        Public Overloads Sub BiggerAsync(ByVal first As String, ByVal second As String, ByVal userState As Object)
            If (Me.BiggerOperationCompleted Is Nothing) Then
                Me.BiggerOperationCompleted = AddressOf Me.OnBiggerOperationCompleted
            End If
            ' Completion is routed to OnBiggerOperationCompleted through the cached callback.
            Me.InvokeAsync("Bigger", New Object() {first, second}, Me.BiggerOperationCompleted, userState)
        End Sub
        
        Private Sub OnBiggerOperationCompleted(ByVal arg As Object)
            If (Not (Me.BiggerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get a BiggerCompletedEventArgs whose Result is Boolean.
                RaiseEvent BiggerCompleted(Me, New BiggerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.brirador.example/Smaller",  _
         RequestNamespace:="http://www.brirador.example/", ResponseNamespace:="http://www.brirador.example/",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Smaller(ByVal first As String, ByVal second As String) As Boolean
            Dim results() As Object = Me.Invoke("Smaller", New Object() {first, second})
            ' Same pattern as Bigger, returning the service's Boolean answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SmallerAsync(ByVal first As String, ByVal second As String)
            Me.SmallerAsync(first, second, Nothing)
        End Sub
        
        Public Overloads Sub SmallerAsync(ByVal first As String, ByVal second As String, ByVal userState As Object)
            If (Me.SmallerOperationCompleted Is Nothing) Then
                Me.SmallerOperationCompleted = AddressOf Me.OnSmallerOperationCompleted
            End If
            ' Several calls can be in flight at once; userState is what tells their completions
            ' apart.
            Me.InvokeAsync("Smaller", New Object() {first, second}, Me.SmallerOperationCompleted, userState)
        End Sub
        
        Private Sub OnSmallerOperationCompleted(ByVal arg As Object)
            If (Not (Me.SmallerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached, like the other completion callbacks.
                RaiseEvent SmallerCompleted(Me, New SmallerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.brirador.example/EqualTo",  _
         RequestNamespace:="http://www.brirador.example/", ResponseNamespace:="http://www.brirador.example/",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EqualTo(ByVal first As String, ByVal second As String) As Boolean
            Dim results() As Object = Me.Invoke("EqualTo", New Object() {first, second})
            ' EqualTo also returns element 0 cast to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub EqualToAsync(ByVal first As String, ByVal second As String)
            Me.EqualToAsync(first, second, Nothing)
        End Sub
        
        Public Overloads Sub EqualToAsync(ByVal first As String, ByVal second As String, ByVal userState As Object)
            If (Me.EqualToOperationCompleted Is Nothing) Then
                Me.EqualToOperationCompleted = AddressOf Me.OnEqualToOperationCompleted
            End If
            ' Completion goes to OnEqualToOperationCompleted.
            Me.InvokeAsync("EqualTo", New Object() {first, second}, Me.EqualToOperationCompleted, userState)
        End Sub
        
        Private Sub OnEqualToOperationCompleted(ByVal arg As Object)
            If (Not (Me.EqualToCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EqualToCompleted(Me, New EqualToCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call started with this same userState object. Its Completed
        ''' event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a development server on this machine. It is true only
        ''' for host localhost, compared without case, with a port of 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' No address means not local, so the Uri constructor is never reached with Nothing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw. That exception
            ' reaches the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: localhost on port 1234 returns True. Plain localhost uses the default port
            ' 80, which is below 1024, so it returns False. A remote host on port 5000 returns
            ' False because of the host.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Signature that handlers of AddCompleted must match. The sender is the client instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub AddCompletedEventHandler(ByVal sender As Object, ByVal e As AddCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for Add. The base class holds the error, the cancelled flag and userState;
    ''' this class adds the typed result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values array from the framework, kept as given. Index 0 is the return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Read this only inside the handler after completion. If the call failed or was cancelled,
        ''' reading it throws instead of returning a value.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' The base class check throws a TargetInvocationException wrapping Error when the
                ' call failed. It throws InvalidOperationException when the call was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Only reached on success, when results holds the service's reply.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SubtractCompletedEventHandler(ByVal sender As Object, ByVal e As SubtractCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubtractCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same guarded access as AddCompletedEventArgs.Result, for the Subtract reply.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub BiggerCompletedEventHandler(ByVal sender As Object, ByVal e As BiggerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BiggerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Boolean result of Bigger. It throws on error or cancellation, so check e.Error and
        ''' e.Cancelled first when failures are expected.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Cast from the first reply value. Reaching this line implies no error and no
                ' cancellation.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SmallerCompletedEventHandler(ByVal sender As Object, ByVal e As SmallerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SmallerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Boolean result of Smaller, guarded the same way.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub EqualToCompletedEventHandler(ByVal sender As Object, ByVal e As EqualToCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EqualToCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Boolean result of EqualTo. Like every Result property here, it rethrows a stored failure
        ''' on each read.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
