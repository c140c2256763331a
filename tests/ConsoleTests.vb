Imports Xunit

''' <summary>The console parts: each Main runs with the console redirected.</summary>
Public Class ConsoleTests

    <Fact>
    Public Sub SquareInteger_PrintsOneToTenAndSquares()
        ' TrimEnd drops the final line feed, so no empty element remains. That leaves the header
        ' plus ten rows, 11 lines in all.
        Dim lines() As String = RunMain("SquareInteger").TrimEnd().Split(CChar(vbLf))
        Assert.Equal("Number" & vbTab & "Square", lines(0))
        Assert.Equal(11, lines.Length)
        Assert.Equal("10" & vbTab & "100", lines(10))
    End Sub

    <Fact>
    Public Sub ByRefTest_OnlyTheReferenceWithoutParenthesesIsSquared()
        ' Per these lines, number1 stays 2 when passed by value and number2 goes from 2 to 4 by
        ' reference. number3 stays 2 because an argument in parentheses is an expression, so a
        ' copy is passed even to a ByRef parameter.
        Dim output As String = RunMain("ByRefTest")
        Assert.Contains("After returning from SquareByValue, number1 is 2", output)
        Assert.Contains("After returning from Test, cheryl is 2", output)
        Assert.Contains("Before exiting Test, number is 7", output)
        Assert.Contains("After returning from SquareByReference, number2 is 4", output)
        Assert.Contains("After returning from SquareByReference, number3 is 2", output)
    End Sub

    <Fact>
    Public Sub ParamArrayTest_PrintsTotalsOfZeroTwoAndSixArguments()
        ' The expected totals are 2+3=5 and 7+8+9+10+11+12=57. With no arguments only the count
        ' line is printed.
        Assert.Equal("Method AnyNumberOfArguments received 0 arguments." & vbLf &
                     "The total of 2 3 is 5." & vbLf &
                     "The total of 7 8 9 10 11 12 is 57." & vbLf, RunMain("ParamArrayTest"))
    End Sub

    ''' <summary>
    ''' All three parts must print identical output: the powers 3, 9, 27 and 81 are at most 100, and
    ''' the next one, 243, is the first above it.
    ''' </summary>
    <Theory>
    <InlineData("DoWhile")>
    <InlineData("DoUntil")>
    <InlineData("PowersOfThree")>
    Public Sub PowersOfThree_PrintsThemUpToOneHundredThenTheFirstLarger(ByVal part As String)
        Assert.Equal("3  9  27  81  " & vbLf & "First power of 3 larger than 100 is 243" & vbLf, RunMain(part))
    End Sub

    <Fact>
    Public Sub Interest_ShowsTenYearsOfCompoundInterest()
        ' CloseMessageBoxes runs the part and returns the texts of the message boxes it closed.
        ' Exactly one box is expected.
        Dim texts = CloseMessageBoxes(Sub() RunMain("Interest"))
        Dim table As String = Assert.Single(texts)
        Assert.Contains("Compound Interest", table)
        Assert.Contains("Year" & vbTab & "Amount on deposit", table)
        ' For year 2, 1000 × 1.05² = 1102.50, formatted as currency in the current culture.
        Assert.Contains("2" & vbTab & String.Format("{0:C}", 1102.5D), table)
        ' For year 10, 1000 × 1.05^10 ≈ 1628.89. The value is rounded by CDec and then formatted
        ' the same way.
        Assert.Contains("10" & vbTab & String.Format("{0:C}", CDec(1000 * 1.05 ^ 10)), table)
    End Sub

    <Fact>
    Public Sub Account_WithdrawsThenCredits()
        ' The input lines are the amount to debit (20) and then the amount to credit (5).
        Dim output As String = RunMain("Account", "20" & vbLf & "5" & vbLf)
        Assert.Contains("account1 balance: 50", output)
        Assert.Contains("Subtracting 20 from account1 balance" & vbLf & "account1 balance: 30", output)
        Assert.Contains("Adding 5 to account1 balance" & vbLf & "account1 balance: 35", output)
    End Sub

    <Fact>
    Public Sub Account_DebitAboveTheBalanceIsRefusedAndTheBalanceStays()
        ' A debit of 60 is more than the balance of 50, so it is refused. The credit of 0 then
        ' leaves 50.
        Dim output As String = RunMain("Account", "60" & vbLf & "0" & vbLf)
        Assert.Contains("Debit amount exceeded account balance." & vbLf & "account1 balance: 50", output)
        Dim account As New Account.Account(50)
        ' A debit equal to the balance is allowed and leaves exactly 0.
        account.Debit(50)
        Assert.Equal(0, account.Balance)
        ' A negative starting balance is not kept; the balance reads 0.
        Assert.Equal(0, New Account.Account(-5).Balance)
    End Sub

    <Fact>
    Public Sub RandomInteger_PrintsTwentyRollsInRowsOfFive()
        ' Twenty rolls at five per line give four lines. TrimEnd(vbLf) removes only the final
        ' break, and each row's trailing space is trimmed below.
        Dim rows() As String = RunMain("RandomInteger").TrimEnd(CChar(vbLf)).Split(CChar(vbLf))
        Assert.Equal(4, rows.Length)
        For Each row As String In rows
            Dim faces() As String = row.TrimEnd().Split(" "c)
            Assert.Equal(5, faces.Length)
            Assert.All(faces, Sub(face) Assert.InRange(CInt(face), 1, 6))
        Next
    End Sub

    <Fact>
    Public Sub Box_PrintsTheSquareOfTheFillCharacter()
        ' With fill "#" and side 3 the output ends with three rows of "# # # " right after the
        ' side prompt.
        Dim output As String = RunMain("Box", "#" & vbLf & "3" & vbLf)
        Assert.EndsWith("(must be 20 or less): # # # " & vbLf & "# # # " & vbLf & "# # # " & vbLf, output)
    End Sub

    <Fact>
    Public Sub Box_SideAboveTwentyIsTooLarge()
        Assert.EndsWith("Side too large" & vbLf, RunMain("Box", "*" & vbLf & "21" & vbLf))
        ' Side 20 is accepted. Split yields one more piece than there are line feeds, so
        ' subtracting 1 counts the 20 line feeds in the output.
        Assert.Equal(20, RunMain("Box", "*" & vbLf & "20" & vbLf).Split(CChar(vbLf)).Length - 1)
    End Sub

    <Fact>
    Public Sub SumMy_ShowsTheSumOfEvenIntegersToOneHundred()
        Dim text As String = Assert.Single(CloseMessageBoxes(Sub() RunMain("SumMy")))
        ' The sum 2+4+…+100 has 50 terms averaging 51, which is 2550.
        Assert.Contains("The sum is 2550", text)
        Assert.Contains("Sum even integers from 2 to 100", text)
    End Sub

    <Fact>
    Public Sub LogicalOperators_PrintsTheTruthTables()
        Dim output As String = RunMain("LogicalOperators")
        ' Each row only has to appear somewhere in the output; the order is not checked.
        For Each row As String In {"False And True: False", "True And True: True", "False Or True: True",
                                   "False Or False: False", "True AndAlso False: False", "True OrElse False: True",
                                   "True Xor True: False", "False Xor True: True", "Not False: True", "Not True: False"}
            Assert.Contains(row, output)
        Next
    End Sub

    <Fact>
    Public Sub Calculate_PrintsTheSum55()
        Assert.Equal("The sum is: 55" & vbLf, RunMain("Calculate"))
    End Sub

End Class
