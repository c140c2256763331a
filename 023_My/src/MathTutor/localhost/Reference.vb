Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MathTutor.localhost
    
    ''' <summary>
    ''' Client proxy for the equation web service, built on SoapHttpClientProtocol: GenerateEquation
    ''' sends the call and waits, while GenerateEquationAsync starts it and later raises
    ''' GenerateEquationCompleted. The Url and UseDefaultCredentials wrappers share one flag, which
    ''' decides whether changing the URL may switch off default credentials.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="EquationGeneratorWebServiceSoap", [Namespace]:="http://www.textbook.example/")>  _
    Public Class EquationGeneratorWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Built on the first asynchronous call and reused by every later one.
        ''' </summary>
        Private GenerateEquationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself switched credentials on for a local URL. In that
        ''' state, a later move to a non-local URL switches them off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This goes through the shadowed Url setter, so its credential check runs first. That
            ' check can only switch credentials off, and none are on yet.
            Me.Url = My.MySettings.Default.MathTutor_localhost_EquationGeneratorWebService
            ' Only the constructor may turn on credentials for a local server. The flag stays
            ' false so a later Url change can undo this.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting through the shadowed property marks the flag true, so the next line must
                ' reset it. Reversing the two lines would leave the flag true.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With the flag true, later Url changes never alter the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides without overriding: code that holds this object as a
        ''' SoapHttpClientProtocol reaches the base Url and skips the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are turned off only when all three hold: the old URL was a
                ' local test server, the constructor turned them on, and the new URL is not local.
                ' This must run before the assignment below, because it tests the old URL.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with Url, only callers that use this class's type reach this setter and its flag
        ''' update.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once the caller sets this, Url changes no longer touch the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from OnGenerateEquationOperationCompleted for calls started by either
        ''' GenerateEquationAsync overload.
        ''' </summary>
        Public Event GenerateEquationCompleted As GenerateEquationCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.textbook.example/GenerateEquation", RequestNamespace:="http://www.textbook.example/", ResponseNamespace:="http://www.textbook.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateEquation(ByVal operation As String, ByVal level As Integer) As Equation
            ' The arguments are sent in this order, so they must match the service's parameter
            ' order. Element 0 holds the return value.
            Dim results() As Object = Me.Invoke("GenerateEquation", New Object() {operation, level})
            Return CType(results(0),Equation)
        End Function
        
        Public Overloads Sub GenerateEquationAsync(ByVal operation As String, ByVal level As Integer)
            ' With Nothing as userState, the call can only be cancelled with CancelAsync(Nothing).
            Me.GenerateEquationAsync(operation, level, Nothing)
        End Sub
        
        Public Overloads Sub GenerateEquationAsync(ByVal operation As String, ByVal level As Integer, ByVal userState As Object)
            ' The callback is built once and reused for every later asynchronous call.
            If (Me.GenerateEquationOperationCompleted Is Nothing) Then
                Me.GenerateEquationOperationCompleted = AddressOf Me.OnGenerateEquationOperationCompleted
            End If
            ' Returns without waiting. The base class later passes the completion data to the
            ' cached callback.
            Me.InvokeAsync("GenerateEquation", New Object() {operation, level}, Me.GenerateEquationOperationCompleted, userState)
        End Sub
        
        Private Sub OnGenerateEquationOperationCompleted(ByVal arg As Object)
            ' GenerateEquationCompletedEvent is the event's hidden backing field. When no handler
            ' is attached, the result is dropped with no error.
            If (Not (Me.GenerateEquationCompletedEvent) Is Nothing) Then
                ' The base class delivers InvokeCompletedEventArgs here, and its Results array
                ' goes unchanged into the typed event args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GenerateEquationCompleted(Me, New GenerateEquationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call started with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Data object that XmlSerializer fills from the service's response in the given XML namespace.
    ''' Each property only stores its value, with no checks, so nothing on the client ties the
    ''' numbers to each other or to the strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.textbook.example/")>  _
    Public Class Equation
        
        Private leftHandSideField As String
        
        Private rightHandSideField As String
        
        ''' <summary>
        ''' Written and read through Left, with no range check.
        ''' </summary>
        Private leftField As Integer
        
        Private rightField As Integer
        
        ''' <summary>
        ''' Holds whatever the service sent, with no check against Left, Right or Operation.
        ''' </summary>
        Private resultField As Integer
        
        Private operationField As String
        
        Public Property LeftHandSide() As String
            Get
                Return Me.leftHandSideField
            End Get
            Set
                Me.leftHandSideField = value
            End Set
        End Property
        
        Public Property RightHandSide() As String
            Get
                Return Me.rightHandSideField
            End Get
            Set
                Me.rightHandSideField = value
            End Set
        End Property
        
        Public Property Left() As Integer
            Get
                Return Me.leftField
            End Get
            Set
                Me.leftField = value
            End Set
        End Property
        
        Public Property Right() As Integer
            Get
                Return Me.rightField
            End Get
            Set
                Me.rightField = value
            End Set
        End Property
        
        Public Property Result() As Integer
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property Operation() As String
            Get
                Return Me.operationField
            End Get
            Set
                Me.operationField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Event data for GenerateEquationCompleted. It carries the error, cancel flag and userState of
    ''' the asynchronous call, along with the raw result array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GenerateEquationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array from InvokeCompletedEventArgs.Results. Element 0 holds the Equation.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the completion handler above, creates
        ''' these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Equation
            Get
                ' Throws if the call failed or was cancelled, so the result is read only after a
                ' successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Equation)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handlers get the proxy as sender and should check e.Error and e.Cancelled before reading
    ''' e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub GenerateEquationCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateEquationCompletedEventArgs)
End Namespace
