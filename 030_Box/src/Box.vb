''' <summary>
''' Reads a fill character and a side length from the console into a Box, then prints a square grid
''' of that character, or prints a message instead when the side exceeds 20.
''' </summary>
Public Class Box
    Private sideValue As Integer
    Private fillCharacterValue As String

    Public Property Side() As Integer
        Get
            Return sideValue
        End Get
        Set(ByVal value As Integer)
            sideValue = value
        End Set
    End Property

    Public Property FillCharacter() As String
        Get
            Return fillCharacterValue
        End Get
        Set(ByVal value As String)
            fillCharacterValue = value
        End Set
    End Property

    Public Sub Display()
        ' A zero or negative side passes this check but prints nothing, because both loops run
        ' from 1 and never start.
        If Side <= 20 Then
            For i As Integer = 1 To Side
                For j As Integer = 1 To Side
                    ' Each cell is the character plus a space, so side 3 with "x" prints three
                    ' lines of "x x x ".
                    Console.Write(FillCharacter & " ")
                Next ' inner loop ends here

                Console.WriteLine()
            Next ' outer loop ends here
        Else
            Console.WriteLine("Side too large")
        End If
    End Sub
End Class

Module BoxTest
    Sub Main()
        Dim theBox As New Box()

        Console.Write("Enter fill character: ")
        theBox.FillCharacter = Console.ReadLine()

        Console.Write("Enter side length (must be 20 or less): ")
        ' CInt raises an exception on non-numeric text, so Display is never reached.
        theBox.Side = CInt(Console.ReadLine())

        theBox.Display()
    End Sub
End Module
