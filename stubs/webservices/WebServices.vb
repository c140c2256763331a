' Stand-in for the HugeInteger and EquationGeneratorWebService web services that 023's proxies call:
' a small SOAP 1.1 server (document/literal, wrapped parameters) on System.Net.HttpListener.
' Usage: WebServices.exe http://127.0.0.1:PORT/
Imports System.IO
Imports System.Net
Imports System.Numerics
Imports System.Xml.Linq

Module WebServices

    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly HugeIntegerNs As XNamespace = "http://www.brirador.example/"
    Private ReadOnly EquationNs As XNamespace = "http://www.textbook.example/"
    Private ReadOnly Generator As New Random()

    Sub Main(ByVal args() As String)
        Dim listener As New HttpListener()
        listener.Prefixes.Add(args(0))
        listener.Start()
        Console.WriteLine("SOAP stand-in listening on " & args(0))
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(context))
        Loop
    End Sub

    ' Reads the wrapped request, computes the answer, and writes it back, or a SOAP fault.
    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim status As Integer = 200
        Dim body As XElement
        Try
            ' The SOAPAction header is never read. The method comes from the body's first element
            ' and the service from the URL path, whereas ASP.NET web services dispatch on
            ' SOAPAction by default.
            Dim request As XElement = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
            Dim method As String = request.Name.LocalName
            Dim ns As XNamespace = If(context.Request.Url.AbsolutePath.EndsWith("/HugeInteger/HugeInteger.asmx", StringComparison.OrdinalIgnoreCase), HugeIntegerNs, EquationNs)
            If request.Name.Namespace <> ns Then Throw New ArgumentException("No method " & request.Name.ToString() & " at " & context.Request.Url.AbsolutePath)
            Dim arg = Function(name As String) CStr(request.Element(ns + name))
            Dim result As Object
            If ns = HugeIntegerNs Then
                result = HugeInteger(method, ParseInteger(arg("first")), ParseInteger(arg("second")))
            ElseIf method = "GenerateEquation" Then
                result = GenerateEquation(arg("operation"), CInt(arg("level")))
            Else
                Throw New ArgumentException("No method " & method)
            End If
            body = New XElement(ns + (method & "Response"), New XElement(ns + (method & "Result"), result))
        Catch ex As Exception
            status = 500
            body = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message), New XElement("detail"))
        End Try
        Dim envelope As New XDocument(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", body)))
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        Using writer As New StreamWriter(context.Response.OutputStream, New Text.UTF8Encoding(False))
            envelope.Save(writer)
        End Using
    End Sub

    Private Function ParseInteger(ByVal text As String) As BigInteger
        Dim value As BigInteger = BigInteger.Zero
        If text Is Nothing OrElse Not BigInteger.TryParse(text.Trim(), Globalization.NumberStyles.AllowLeadingSign, Globalization.CultureInfo.InvariantCulture, value) Then
            Throw New FormatException("'" & text & "' is not an integer.")
        End If
        Return value
    End Function

    Private Function HugeInteger(ByVal method As String, ByVal first As BigInteger, ByVal second As BigInteger) As Object
        Select Case method
            Case "Add" : Return (first + second).ToString()
            Case "Subtract" : Return (first - second).ToString()
            Case "Bigger" : Return XmlConvert(first > second)
            Case "Smaller" : Return XmlConvert(first < second)
            Case "EqualTo" : Return XmlConvert(first = second)
        End Select
        Throw New ArgumentException("No method " & method)
    End Function

    Private Function XmlConvert(ByVal value As Boolean) As String
        Return If(value, "true", "false")
    End Function

    ' Two random numbers of level digits joined by the operation asked for, and its result.
    Private Function GenerateEquation(ByVal operation As String, ByVal level As Integer) As XElement()
        Dim low As Integer = CInt(10 ^ (level - 1)), high As Integer = CInt(10 ^ level)
        Dim left As Integer, right As Integer, result As Integer
        SyncLock Generator
            left = Generator.Next(low, high)
            right = Generator.Next(low, high)
        End SyncLock
        Select Case operation
            Case "+" : result = left + right
            Case "-" : result = left - right
            Case "*" : result = left * right
            Case Else : Throw New ArgumentException("Unknown operation '" & operation & "'")
        End Select
        Return {New XElement(EquationNs + "LeftHandSide", left & " " & operation & " " & right),
                New XElement(EquationNs + "RightHandSide", result.ToString()),
                New XElement(EquationNs + "Left", left),
                New XElement(EquationNs + "Right", right),
                New XElement(EquationNs + "Result", result),
                New XElement(EquationNs + "Operation", operation)}
    End Function

End Module
