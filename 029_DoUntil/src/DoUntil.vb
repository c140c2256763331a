''' <summary>
''' Prints successive powers of 3 until one exceeds 100, then reports that first larger value.
''' </summary>
Module DoUntil

   Public Sub Main()
      Dim NextPowerOf3 As Integer

      NextPowerOf3 = 3

      ' The test runs before each pass, so 3, 9, 27 and 81 print, and 243 ends the loop unprinted.
      Do Until (NextPowerOf3 > 100)
         Console.Write(NextPowerOf3 & "  ")
         NextPowerOf3 = NextPowerOf3 * 3
      Loop

      Console.WriteLine()
      Console.WriteLine("First power of 3 larger than 100 is " & NextPowerOf3)

   End Sub ' Main 

End Module ' DoUntil
