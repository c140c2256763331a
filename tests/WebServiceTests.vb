Imports System.Threading
Imports System.Web.Services.Protocols
Imports MathTutor.localhost
Imports UsingHugeIntegerWebService.localhost
Imports Xunit

''' <summary>023's two SOAP proxies against the web services' stand-in that ./test starts.</summary>
Public Class WebServiceTests

    ''' <summary>
    ''' Big has 33 digits and Other has 30, so adding them pads Other with zeros:
    ''' 123456789012345678901234567890123 + 000987654321098765432109876543210 =
    ''' 124444443333444444333344444433333.
    ''' </summary>
    Private Const Big As String = "123456789012345678901234567890123"
    Private Const Other As String = "987654321098765432109876543210"

    Public Sub New()
        ' The proxy's settings class gets the tests' App.config values, and Helpers skips the
        ' repeat calls made because xUnit creates a new instance for every test.
        UseTestSettings(GetType(HugeInteger).Assembly.GetType("My.MySettings"))
    End Sub

    <Fact>
    Public Sub Example_CallsBothServicesBlockingAndAsync()
        Dim output As String = RunMain("WebServiceClients")
        Assert.Contains(Big & " + " & Other & " = 124444443333444444333344444433333", output)
        Assert.Contains("Bigger: True, Smaller: False, EqualTo: False", output)
        ' The async add doubles Other: 987654321098765432109876543210 × 2 =
        ' 1975308642197530864219753086420.
        Assert.Contains("Async Add: 1975308642197530864219753086420", output)
        ' Each operand has three digits, so the product is left unchecked.
        Assert.Matches("Async equation: \d{3} \* \d{3} = \d+", output)
    End Sub

    <Fact>
    Public Sub HugeInteger_ComputesOnNumbersOfAnyLength()
        Dim huge As New HugeInteger()
        Assert.Equal("124444443333444444333344444433333", huge.Add(Big, Other))
        ' Other minus Big is negative: 123456789012345678901234567890123 −
        ' 987654321098765432109876543210 = 122469134691246913469124691346913, with the sign
        ' flipped.
        Assert.Equal("-122469134691246913469124691346913", huge.Subtract(Other, Big))
        Assert.False(huge.Bigger(Other, Big))
        Assert.True(huge.Smaller(Other, Big))
        ' Leading zeros do not change the value, so the two are equal.
        Assert.True(huge.EqualTo(Big, "000" & Big))
        ' Bigger is strict, so a number is not bigger than itself.
        Assert.False(huge.Bigger(Big, Big))
    End Sub

    <Fact>
    Public Sub HugeInteger_TextThatIsNoIntegerIsAFault()
        Dim huge As New HugeInteger()
        ' A blocking call rejects the input with a SoapException whose message names the bad
        ' operand.
        Assert.Contains("12a", Assert.Throws(Of SoapException)(Function() huge.Add("12a", "1")).Message)
        ' An async call does not throw; its error arrives in the completed event's arguments, and
        ' the test waits up to 10 seconds for it.
        Dim done As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        AddHandler huge.SubtractCompleted, Sub(sender As Object, e As SubtractCompletedEventArgs)
                                               failure = e.Error
                                               done.Set()
                                           End Sub
        huge.SubtractAsync("1", "x")
        Assert.True(done.WaitOne(10000))
        Assert.IsType(Of SoapException)(failure)
    End Sub

    <Fact>
    Public Sub HugeInteger_AsyncCallRaisesCompletedWithTheResult()
        Dim huge As New HugeInteger()
        Dim done As New ManualResetEvent(False)
        ' The value is nullable, so a handler that never runs leaves Nothing and Assert.True
        ' fails.
        Dim result As Boolean? = Nothing
        AddHandler huge.BiggerCompleted, Sub(sender As Object, e As BiggerCompletedEventArgs)
                                             result = e.Result
                                             done.Set()
                                         End Sub
        huge.BiggerAsync(Big, Other)
        Assert.True(done.WaitOne(10000))
        ' Big has more digits than Other, so it is bigger.
        Assert.True(result)
    End Sub

    <Theory>
    <InlineData("+", 2)>
    <InlineData("-", 3)>
    <InlineData("*", 1)>
    Public Sub EquationGenerator_FieldsAgree(ByVal operation As String, ByVal level As Integer)
        Dim equation As Equation = New EquationGeneratorWebService().GenerateEquation(operation, level)
        Assert.Equal(operation, equation.Operation)
        ' The level gives the digit count, so level 2 allows 10 through 99.
        Assert.InRange(equation.Left, CInt(10 ^ (level - 1)), CInt(10 ^ level) - 1)
        Assert.InRange(equation.Right, CInt(10 ^ (level - 1)), CInt(10 ^ level) - 1)
        Dim expected As Integer = If(operation = "+", equation.Left + equation.Right,
                                  If(operation = "-", equation.Left - equation.Right, equation.Left * equation.Right))
        Assert.Equal(expected, equation.Result)
        ' The left-hand side is written as "left operator right" and the right-hand side is the
        ' result as text.
        Assert.Equal(equation.Left & " " & operation & " " & equation.Right, equation.LeftHandSide)
        Assert.Equal(CStr(expected), equation.RightHandSide)
    End Sub

End Class
