''' <summary>
''' Prints truth tables for six logical operators, with one Console.WriteLine per operator covering
''' every combination of Boolean operands.
''' </summary>
Module LogicalOperators

    ' Demonstrates the logical operators
    Sub Main()

        ' The parentheses are needed because & binds tighter than the logical operators; each
        ' Boolean result then concatenates as "True" or "False".
        Console.WriteLine( _
           "And" & vbCrLf & "False And False: " & (False And False) & _
           vbCrLf & "False And True: " & (False And True) & _
           vbCrLf & "True And False: " & (True And False) & _
           vbCrLf & "True And True: " & (True And True) & vbCrLf)

        ' The trailing vbCrLf plus WriteLine's own line break leaves a blank line after each
        ' table.
        Console.WriteLine( _
            "Or" & vbCrLf & "False Or False: " & (False Or False) & _
            vbCrLf & "False Or True: " & (False Or True) & _
            vbCrLf & "True Or False: " & (True Or False) & vbCrLf & _
            "True Or True: " & (True Or True) & vbCrLf)

        ' AndAlso skips its right operand when the left is False, so with these constants it
        ' prints the same results as And.
        Console.WriteLine( _
            "AndAlso" & vbCrLf & "False AndAlso False: " & (False _
            AndAlso False) & vbCrLf & "False AndAlso True: " & _
            (False AndAlso True) & vbCrLf & "True AndAlso False: " & _
            (True AndAlso False) & vbCrLf & "True AndAlso True: " & _
            (True AndAlso True) & vbCrLf)

        ' OrElse skips its right operand when the left is True.
        Console.WriteLine( _
            "OrElse" & vbCrLf & "False OrElse False: " & (False _
            OrElse False) & vbCrLf & "False OrElse True: " & _
            (False OrElse True) & vbCrLf & "True OrElse False: " & _
            (True OrElse False) & vbCrLf & "True OrElse True: " & _
            (True OrElse True) & vbCrLf)

        ' Xor gives True only when the operands differ.
        Console.WriteLine( _
            "Xor" & vbCrLf & "False Xor False: " & (False Xor False) & _
            vbCrLf & "False Xor True: " & (False Xor True) & vbCrLf & _
            "True Xor False: " & (True Xor False) & vbCrLf & _
            "True Xor True: " & (True Xor True) & vbCrLf)

        ' Not takes one operand, so its table has two rows.
        Console.WriteLine("Not" & vbCrLf & _
            "Not False: " & (Not False) & vbCrLf & _
            "Not True: " & (Not True) & vbCrLf)

    End Sub

End Module
