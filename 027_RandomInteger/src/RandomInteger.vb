Module RandomInteger

    Sub Main()

        Dim face As Integer
        ' One generator serves all rolls; Next(1, 7) excludes 7, so faces run 1 to 6.
        Dim generator As System.Random = New System.Random()


        'the loop will create 20 random integers in the range 1 - 6.
        For Counter = 1 To 20

            'pick random number 1-6
            face = generator.Next(1, 7)

            'display number generated
            Console.Write(face & " ")

            'if counter is divisible by 5, start a new line of output
            If (Counter Mod 5 = 0) Then
                ' Rolls 5, 10, 15 and 20 end lines: four rows of five.
                Console.WriteLine() 'end this line

            End If

        Next

    End Sub

End Module
