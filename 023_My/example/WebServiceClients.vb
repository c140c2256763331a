Imports System.Threading
Imports MathTutor.localhost
Imports UsingHugeIntegerWebService.localhost

' Calls the HugeInteger and equation generator web services through 023's proxies, blocking and async.
Module WebServiceClients

    Sub Main()
        ' Both operands have more digits than a Long can hold (33 and 30), and the proxy passes
        ' them as strings.
        Dim first As String = "123456789012345678901234567890123"
        Dim second As String = "987654321098765432109876543210"
        Dim huge As New HugeInteger()
        Console.WriteLine(first & " + " & second & " = " & huge.Add(first, second))
        Console.WriteLine(first & " - " & second & " = " & huge.Subtract(first, second))
        Console.WriteLine("Bigger: " & huge.Bigger(first, second) & ", Smaller: " & huge.Smaller(first, second) &
                          ", EqualTo: " & huge.EqualTo(first, second))

        ' One AutoResetEvent serves both async calls. Each completion handler sets it, and each
        ' WaitOne resets it as it returns, so the second wait blocks again until the second call
        ' finishes. Without the waits, Main could return before either callback ran.
        Dim done As New AutoResetEvent(False)
        AddHandler huge.AddCompleted, Sub(sender As Object, e As AddCompletedEventArgs)
                                          ' If evaluates only the branch it picks, so Result is
                                          ' read only when Error is Nothing; reading Result of a
                                          ' failed call throws.
                                          Console.WriteLine("Async Add: " & If(e.Error Is Nothing, e.Result, e.Error.Message))
                                          done.Set()
                                      End Sub
        ' The handler is attached before the call starts, so the completion cannot be missed.
        huge.AddAsync(second, second)
        done.WaitOne()

        Dim tutor As New EquationGeneratorWebService()
        Dim equation As Equation = tutor.GenerateEquation("+", 2)
        Console.WriteLine("Equation: " & equation.LeftHandSide & " = " & equation.RightHandSide)
        ' This handler belongs to the second proxy; the first proxy's handler stays attached but
        ' is not raised by this call.
        AddHandler tutor.GenerateEquationCompleted, Sub(sender As Object, e As GenerateEquationCompletedEventArgs)
                                                        Console.WriteLine("Async equation: " & If(e.Error Is Nothing, e.Result.LeftHandSide & " = " & e.Result.RightHandSide, e.Error.Message))
                                                        done.Set()
                                                    End Sub
        tutor.GenerateEquationAsync("*", 3)
        done.WaitOne()
    End Sub

End Module
