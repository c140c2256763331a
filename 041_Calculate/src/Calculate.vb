''' <summary>
''' Adds the integers 1 through 10 and prints their total, 55.
''' </summary>
Module Calculate

    Sub Main()
        Dim x As Integer
        Dim sum As Integer = 0

        For x = 1 To 10
            sum += x
        Next

        Console.WriteLine("The sum is: " & sum)

    End Sub

End Module
