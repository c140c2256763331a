' Shows how Visual Basic argument passing affects the caller's variable by printing each value
' before, inside and after a call. Main sets each variable to 2 and calls one helper:
' SquareByValue and SquareByReference square their parameter, and Test adds 5. Only the ByRef call
' without extra parentheses changes the caller's variable.
Imports System.Console

Module ByRefTest

   Public Sub Main()
      Dim number1 As Integer
      Dim cheryl As Object
      Dim number2 As Integer
      Dim number3 As Integer

      ' demonstrate passing arguments by value and by reference
      number1 = 2
      WriteLine("Passing a value-type argument by value:")
      WriteLine("Before calling SquareByValue, number1 is {0}", _
         number1)
      ' number1 is copied, so the helper prints 4 but number1 is still 2 afterwards.
      SquareByValue(number1)
      WriteLine("After returning from SquareByValue, " & _
         "number1 is {0}" & vbCrLf, number1)

      cheryl = 2
      WriteLine("Passing a value-type argument by value:")
      WriteLine("Before calling test, cheryl is {0}", _
         cheryl)
      ' Test gets its own copy of the reference, so cheryl still holds 2 after Test prints 7.
      Test(cheryl)
      WriteLine("After returning from Test, " & _
         "cheryl is {0}" & vbCrLf, cheryl)

      number2 = 2
      WriteLine("Passing a value-type argument by reference:")
      WriteLine("Before calling SquareByReference, " & _
         "number2 is {0}", number2)
      ' number2 itself is squared, so it prints 4 afterwards.
      SquareByReference(number2)
      WriteLine("After returning from SquareByReference, " & _
         "number2 is {0}" & vbCrLf, number2)

      number3 = 2
      WriteLine("Passing a value-type argument by " & _
         "reference, but in parentheses:")
      WriteLine("Before calling SquareByReference using " & _
         "parentheses, number3 is {0}", number3)
      ' The extra parentheses make the argument an expression, so a temporary copy is squared and
      ' number3 stays 2.
      SquareByReference((number3))
      WriteLine("After returning from SquareByReference, " & _
         "number3 is {0}", number3)

   End Sub

   Public Sub SquareByValue(ByVal number As Integer)
      WriteLine("After entering SquareByValue, number is {0}", _
         number)
      number *= number
      WriteLine("Before exiting SquareByValue, number is {0}", _
         number)
   End Sub

   Public Sub SquareByReference(ByRef number As Integer)
      WriteLine("After entering SquareByReference, number " & _
         "is {0}", number)
      number *= number
      WriteLine("Before exiting SquareByReference, number " & _
         "is {0}", number)
   End Sub

   ''' <summary>
   ''' number has no As clause, so it is typed Object.
   ''' </summary>
   Public Sub Test(ByVal number)
      WriteLine("After entering Test, number is {0}", number)
      ' CInt(2) + 5 gives 7, which replaces only the local reference.
      number = CInt(number) + 5
      WriteLine("Before exiting Test, number is {0}", number)
   End Sub

End Module
