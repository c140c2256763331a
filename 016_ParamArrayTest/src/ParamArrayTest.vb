Imports System.Console

Module ParamArrayTest

    ' iterate through arbitrary-length sequence of integers,
    ' displaying each value and accumulating total
    Sub AnyNumberOfArguments(ByVal ParamArray array1() As Integer)
        Dim total As Integer = 0
        Dim element As Integer

        ' exit if sequence contains no arguments
        If array1.Length = 0 Then
            WriteLine("Method AnyNumberOfArguments received 0 arguments.")
            Return
        End If

        Write("The total of ")

        ' calculate total, print values
        For element = 0 To array1.GetUpperBound(0)
            Write(array1(element) & " ")
            total += array1(element)

        Next element

        WriteLine("is {0}.", total)

    End Sub ' AnyNumberOfArguments

    Sub Main()
        Dim array1() As Integer = {2, 3}     ' array of 2 integers
        Dim array2() As Integer = {7, 8, 9, 10, 11, 12}   ' array of 6 integers

        ' With no arguments the ParamArray arrives as an empty array, not Nothing, so the Length
        ' check handles it.
        AnyNumberOfArguments()            ' 0 arguments
        ' An Integer array fills the ParamArray directly, printing "The total of 2 3 is 5."
        AnyNumberOfArguments(array1)      ' 2 arguments
        AnyNumberOfArguments(array2)      ' 6 arguments

    End Sub ' Main

End Module ' ParamArrayTest
