Module DoWhile
    Sub Main()
        Dim Num As Integer

        Num = 3
        'Print powers of 3 up to 100
        Do While Num <= 100
            Console.Write(CStr(Num) + "  ")

            'Next value power of 3
            Num = Num * 3
        Loop

        Console.WriteLine() 'empty line between output and next message

        ' The loop exits holding the first value past 100: 81 * 3 = 243.
        Console.WriteLine("First power of 3 larger than 100 is " & Num)
    End Sub
End Module
